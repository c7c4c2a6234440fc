' Defines the persistent XPO record for a single check made during an inspection: the device
' checked, the check kind, a free-text description, an integer result and two result flags. It
' implements iPoradie through an indexed decimal row order. It belongs to a tPrehliadka through
' the 'Prehliadka-Kontroly' association. The nested FieldsClass offers name constants and typed
' criteria operands, including a nested path into tZariadenie.
Option Strict On
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Tools
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Enums
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.PrehliadkovaKniha)>
<NazovTabulky("Kontrola", "Kontroly")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Obycajny)>
Public Class tKontrola
    Inherits XpoEcoSun
    Implements iPoradie
    ''' <summary>
    ''' Shared Type slot for all instances; NonPersistent excludes it from mapping.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' Persistent("Zariadenie") fixes the column name to 'Zariadenie' regardless of the property
    ''' name.
    ''' </summary>
    <Persistent("Zariadenie")>
    <DXDisplayName(GetType(tMeranieVelicina), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    Public Property Zariadenie() As tZariadenie
        Get
            Return _Zariadenie
        End Get
        Set(ByVal value As tZariadenie)
            SetPropertyValue("Zariadenie", _Zariadenie, value)
        End Set
    End Property
    Dim _Zariadenie As tZariadenie


    ''' <summary>
    ''' Indexed makes XPO create a database index on the row order; being Decimal, the order can
    ''' also hold fractional positions.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tKontrola), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <GroupField("Systémové polia")>
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            ' The change is reported under the name 'PoradieRiadku', which matches
            ' PoradieRiadkuFieldName below rather than the property name iPoradieRiadku.
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property
    Dim _PoradieRiadku As Decimal

    <ShowInGridAttribute(InGrid.Nepovinne)>
    <DXDisplayName(GetType(tKontrola), "EcoSunDataRes", "DruhKontroly", "Druh kontroly")>
    Public Property DruhKontroly() As tDruhKontroly
        Get
            Return _druhKontroly
        End Get
        Set(ByVal value As tDruhKontroly)
            SetPropertyValue("DruhKontroly", _druhKontroly, value)
        End Set
    End Property
    Dim _druhKontroly As tDruhKontroly


    <ShowInGridAttribute(InGrid.Nepovinne)>
    <DXDisplayName(GetType(tKontrola), "EcoSunDataRes", "PopisKontroly", "Popis Kontroly")>
    <Size(SizeAttribute.Unlimited)>
    Public Property PopisKontroly() As String
        Get
            Return _popisKontroly
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PopisKontroly", _popisKontroly, value)
        End Set
    End Property
    Dim _popisKontroly As String


    <ShowInGridAttribute(InGrid.Nepovinne)>
    <DXDisplayName(GetType(tKontrola), "EcoSunDataRes", "Vysledok", "Výsledok")>
    Public Property Vysledok() As Integer
        Get
            Return _vysledok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Vysledok", _vysledok, value)
        End Set
    End Property
    Dim _vysledok As Integer


    ''' <summary>
    ''' Stored independently of Vysledok and VysledokJeNegativny; nothing in this class keeps the
    ''' three consistent, so setting one leaves the others unchanged.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Nepovinne)>
    <DXDisplayName(GetType(tKontrola), "EcoSunDataRes", "VysledokJePozitivny", "Výsledok je pozitívny")>
    Public Property VysledokJePozitivny() As Boolean
        Get
            Return _vysledokJePozitivny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VysledokJePozitivny", _vysledokJePozitivny, value)
        End Set
    End Property
    Dim _vysledokJePozitivny As Boolean


    <ShowInGridAttribute(InGrid.Nepovinne)>
    <DXDisplayName(GetType(tKontrola), "EcoSunDataRes", "VysledokJeNegativny", "Výsledok je negatívny")>
    Public Property VysledokJeNegativny() As Boolean
        Get
            Return _vysledokJeNegativny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VysledokJeNegativny", _vysledokJeNegativny, value)
        End Set
    End Property
    Dim _vysledokJeNegativny As Boolean

    ''' <summary>
    ''' Every check contributes empty text for the base LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Reference side of the 'Prehliadka-Kontroly' association; assigning a tPrehliadka makes this
    ''' check one of that inspection's rows.
    ''' </summary>
    <Association("Prehliadka-Kontroly", GetType(tPrehliadka))>
    Public Property Prehliadka() As tPrehliadka
        Get
            Return _prehliadka
        End Get
        Set(ByVal value As tPrehliadka)
            SetPropertyValue("Prehliadka", _prehliadka, value)
        End Set
    End Property
    Dim _prehliadka As tPrehliadka
#Region "Fields"
    ''' <summary>
    ''' Created lazily on the first read of Fields and reused on every later read.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' The constants serve code that needs plain names; the properties wrap the same names in
    ''' operands prefixed by GetNestedName with any path passed to the constructor.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Const ZariadenieFieldName As String = "Zariadenie"
        Public Const PoradieRiadkuFieldName As String = "PoradieRiadku"
        Public Const DruhKontrolyFieldName As String = "DruhKontroly"
        Public Const PopisKontrolyFieldName As String = "PopisKontroly"
        Public Const VysledokFieldName As String = "Vysledok"
        Public Const VysledokJePozitivnyFieldName As String = "VysledokJePozitivny"
        Public Const VysledokJeNegativnyFieldName As String = "VysledokJeNegativny"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()

        End Sub
        ''' <summary>
        ''' Used when reached through another FieldsClass; propertyName becomes the prefix of every
        ''' generated name.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Returns tZariadenie's FieldsClass so criteria can address the device's own properties,
        ''' producing paths like 'Zariadenie.&lt;property&gt;'.
        ''' </summary>
        Public ReadOnly Property Zariadenie As tZariadenie.FieldsClass
            Get
                Return New tZariadenie.FieldsClass(GetNestedName(ZariadenieFieldName))
            End Get
        End Property

        Public ReadOnly Property PoradieRiadku As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoradieRiadkuFieldName))
            End Get
        End Property

        Public ReadOnly Property DruhKontroly As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhKontrolyFieldName))
            End Get
        End Property

        Public ReadOnly Property PopisKontroly As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisKontrolyFieldName))
            End Get
        End Property

        Public ReadOnly Property Vysledok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VysledokFieldName))
            End Get
        End Property

        Public ReadOnly Property VysledokJePozitivny As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VysledokJePozitivnyFieldName))
            End Get
        End Property

        Public ReadOnly Property VysledokJeNegativny As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VysledokJeNegativnyFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Operand for LogString, which here is a read-only override returning empty text.
        ''' </summary>
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

    End Class
#End Region
End Class
