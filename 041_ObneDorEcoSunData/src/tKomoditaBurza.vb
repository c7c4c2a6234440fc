' Persistent price record of a commodity on an exchange: the commodity reference, a date and time,
' a price and a description. LogText is a persistent alias that XPO evaluates from Cas and Popis,
' while LogString builds a similar text in code. The shared Fields object gives typed operands for
' criteria, including nested paths into tKategoriaKomodita through the Komodita reference.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
<ObneDor.Fw.Data.Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.eKalendar)>
<NazovTabulky("Komodita na burze", "Komodity na burze")>
<ObrazokTabulky("BO_Product_Group")>
Public Class tKomoditaBurza
    Inherits XpoEcoSun
    Public Sub New(session As Session)
        ' The session must be a UnitOfWorkEcoSun; otherwise DirectCast throws
        ' InvalidCastException.
        MyBase.New(DirectCast(session, UnitOfWorkEcoSun))
    End Sub
    ''' <summary>
    ''' These shared fields hold one form type for all instances and are assigned from outside this
    ''' class. NonPersistent keeps XPO from treating them as data.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Private _Komodita As tKategoriaKomodita
    ''' <summary>
    ''' Komodita is a plain reference without an Association, so tKategoriaKomodita gets no
    ''' collection of these prices.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tKomoditaBurza), "EcoSunDataRes", "Komodita", "Komodita")>
    Public Property Komodita As tKategoriaKomodita
        Get
            Return _Komodita
        End Get
        Set(value As tKategoriaKomodita)
            SetPropertyValue(NameOf(Komodita), _Komodita, value)
        End Set
    End Property

    Private _Cas As Date
    <ShowInGrid()>
    <DXDisplayNameAttribute(GetType(tKomoditaBurza), "EcoSunDataRes", "Cas", "Dátum a čas")>
    Public Property Cas As Date
        Get
            Return _Cas
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(Cas), _Cas, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal keeps the price exact, without binary floating-point rounding.
    ''' </summary>
    Private _Cena As Decimal
    <ShowInGrid()>
    <DXDisplayNameAttribute(GetType(tKomoditaBurza), "EcoSunDataRes", "Cena", "Cena")>
    Public Property Cena As Decimal
        Get
            Return _Cena
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Cena), _Cena, value)
        End Set
    End Property

    Private _Popis As String
    ''' <summary>
    ''' Size(-1) means unlimited length for the description.
    ''' </summary>
    <Size(-1)>
    <ShowInGrid()>
    <DXDisplayNameAttribute(GetType(tKomoditaBurza), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis), _Popis, value)
        End Set
    End Property

    <ShowInGrid>
    <PersistentAlias("Concat(ToStr(Cas),' ',Popis)")>
    <DXDisplayNameAttribute(GetType(tKomoditaBurza), "EcoSunDataRes", "LogText", "LogText")>
    Public ReadOnly Property LogText As String
        Get
            Return CStr(EvaluateAlias("LogText"))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The d.M.yyyy pattern drops leading zeros, so the fifth of March prints as 5.3.
            ' followed by the year, a space and Popis. A Popis of Nothing leaves only the date and
            ' the trailing space.
            Return $"{Cas:d.M.yyyy} {Popis}"
        End Get
    End Property


    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If _Fields Is Nothing Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' The operand path uses Komodita, the name of the reference property, not
        ''' KategoriaKomodita, so nested paths read "Komodita.&lt;member&gt;".
        ''' </summary>
        Public ReadOnly Property KategoriaKomodita As tKategoriaKomodita.FieldsClass
            Get
                Return New tKategoriaKomodita.FieldsClass(GetNestedName(NameOf(tKomoditaBurza.Komodita)))
            End Get
        End Property
        Public ReadOnly Property Datum As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Datum"))
            End Get
        End Property
        Public ReadOnly Property Cas As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tKomoditaBurza.Cas)))
            End Get
        End Property
        Public ReadOnly Property Cena As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tKomoditaBurza.Cena)))
            End Get
        End Property
        Public ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tKomoditaBurza.Popis)))
            End Get
        End Property
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tKomoditaBurza.LogString)))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Each value carries an English caption through DescriptionEN. By declaration order,
    ''' Jednoducha is 0 and Hromadna is 1.
    ''' </summary>
    Enum EnumKategoria
        <FW.Data.DescriptionEN("Simple")>
        Jednoducha
        <FW.Data.DescriptionEN("Bulk")>
        Hromadna
    End Enum

End Class
