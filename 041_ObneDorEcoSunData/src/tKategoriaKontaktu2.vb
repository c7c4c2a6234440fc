' Holds one persistent record with a code, a name and a row-order number, bound to the session
' given to its constructor. Each setter goes through SetPropertyValue so the session tracks the
' change, and the name serves as the log text. A nested FieldsClass turns the member names into
' criteria operands. It is built on first use and cached in a shared field.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano), _
 NazovTabulky("Kategória org.2", "Kategórie org.2"), _
Aplikacia(eAplikaciaTyp.EcoSun)> _
Public Class tKategoriaKontaktu2
    Inherits Data.XpoEcoSun

    Implements iPoradie

    ''' <summary>
    ''' Decimal lets a value such as 4.5 be placed between rows 4 and 5.
    ''' </summary>
    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' Kod is initialised to an empty string, so it reads "" rather than Nothing before assignment;
    ''' Nazov has no such default.
    ''' </summary>
    Private _kod As String = String.Empty
    Private _Nazov As String

    ''' <summary>
    ''' Indexed asks XPO for a database index on the order column.
    ''' </summary>
    <DXDisplayName(GetType(tKategoriaKontaktu2), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), _
     GroupField("Systémové polia"), _
     Indexed()> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            ' Raises the change notification under the name PoradieRiadku given here.
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(20) sets the persisted code column length to 20 characters.
    ''' </summary>
    <ShowInGrid(InGrid.Skryte), _
     Size(20), _
     DXDisplayName(GetType(tKategoriaKontaktu2), "EcoSunDataRes", "Kod", "Kód")> _
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Kod", _kod, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Skryte), _
     Size(50), _
     DXDisplayName(GetType(tKategoriaKontaktu2), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tKategoriaKontaktu2), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Nothing until Nazov is assigned.
            Return Me.Nazov
        End Get
    End Property

    #Region "Local FieldsClass"
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on the first read; every later read returns the stored instance.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' The constants give the raw member names; each property wraps one in an OperandProperty.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const KodFieldName As String = "Kod"
        Public Const NazovFieldName As String = "Nazov"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Kod As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(KodFieldName))
            End Get
        End Property
        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                ' Each read returns a new OperandProperty.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property
        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
    #End Region

End Class
