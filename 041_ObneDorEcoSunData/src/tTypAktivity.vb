' Defines tTypAktivity, an XPO persistent record with name and description texts, a lazily loaded
' image, a link to another record of the same class, an interval, a colour and several Boolean
' flags. Every instance registers a tTypAktivityValidator when it is constructed. Ordinary
' properties write through SetPropertyValue for change tracking. The image goes through an
' XPDelayedProperty holder, so its bytes are read from the database only when asked for. The
' shared FieldsClass offers typed criteria operands for Nazov and LogString only.
Imports System.Drawing
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.EcoSun), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Systemova), NazovTabulky("Typ aktivity", "Typy aktivít")>
Public Class tTypAktivity
    Inherits XpoEcoSun
    Implements iPoradie


#Region " Atributy"

    ''' <summary>
    ''' Shared fields hold one value for the whole class and are not stored per record; they stay
    ''' Nothing until something outside this class assigns them.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type

    <NonPersistent()>
    Public Shared GridForm As Type

#End Region

    Private _PoradieRiadku As Decimal
    Private _Nazov As String
    Private _PopisUloha As String
    Private _rozsirenyPopis As String
    ''' <summary>
    ''' The holder is created together with the object and is named in the Delayed attribute on
    ''' ObrazokAktivity. The image bytes are fetched into it on the first read of Value, not when
    ''' the record loads.
    ''' </summary>
    Private _ObrazokAktivity As New XPDelayedProperty()
    Private _nasledujucaAktivita As tTypAktivity
    Private _ponuknutDatumZadania As Boolean
    Private _intervalAktivity As Integer
    Private _farba As Color
    Private _protokol As Boolean
    Private _filterProtokol As String
    Private _cmms As Boolean
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' A new validator is created for each instance and passed through
        ' ValidatorGlobal.PridajValidator, and InitValidator receives the result. Because this
        ' happens in the constructor, validation is in place before any property is assigned.
        InitValidator(ValidatorGlobal.PridajValidator(New tTypAktivityValidator()))
    End Sub

    <Indexed, DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    <Size(100), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "Pro_tTypAktivity_PopisUloha_PopisZadanie_Caption", "Popis (zadanie)")>
    Public Property PopisUloha As String
        Get
            Return _PopisUloha
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PopisUloha", _PopisUloha, value)
        End Set
    End Property

    ''' <summary>
    ''' Size Unlimited maps this column to an unbounded text type, whereas Nazov is capped at 100
    ''' characters and PopisUloha uses XPO's default length.
    ''' </summary>
    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "RozsirenyPopis", "Rozšírený popis"), Size(SizeAttribute.Unlimited)>
    Public Property RozsirenyPopis As String
        Get
            Return _rozsirenyPopis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("RozsirenyPopis", _rozsirenyPopis, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    <Delayed("_ObrazokAktivity"), DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "ObrazokAktivity", "Obrázok aktivity"), ShowInGrid(InGrid.Hidden)>
    Public Property ObrazokAktivity As Byte()
        Get
            ' DirectCast passes Nothing through for a record with no image, and throws if the
            ' holder contains anything other than a Byte array.
            Return DirectCast(_ObrazokAktivity.Value, Byte())
        End Get
        Set(ByVal value As Byte())
            _ObrazokAktivity.Value = value
        End Set
    End Property

    ''' <summary>
    ''' A reference to another record of this same class, which XPO stores as a foreign key into
    ''' this table.
    ''' </summary>
    <DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "NasledujucaAktivita", "Nasl.Aktivita")>
    Public Property NasledujucaAktivita As tTypAktivity
        Get
            Return _nasledujucaAktivita
        End Get
        Set(ByVal value As tTypAktivity)
            SetPropertyValue("NasledujucaAktivita", _nasledujucaAktivita, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "Pro_tTypAktivity_PonuknutDatumZadania_PonuknutDatumZadania_Caption", "Ponúknuť dátum zadania")>
    Public Property PonuknutDatumZadania As Boolean
        Get
            Return _ponuknutDatumZadania
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PonuknutDatumZadania", _ponuknutDatumZadania, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "IntervalAktivity", "Interval aktivity")>
    Public Property IntervalAktivity As Integer
        Get
            Return _intervalAktivity
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("IntervalAktivity", _intervalAktivity, value)
        End Set
    End Property

    ''' <summary>
    ''' The Color value is stored through ColorValueConverter, so the column holds the converted
    ''' form rather than the Color structure itself.
    ''' </summary>
    <ValueConverter(GetType(ColorValueConverter)), DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "Farba", "Farba"), GroupField("Doplnkové polia")>
    Public Property Farba As Color
        Get
            Return _farba
        End Get
        Set(ByVal value As Color)
            SetPropertyValue("Farba", _farba, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "Protokol", "Protokol")>
    Public Property Protokol As Boolean
        Get
            Return _protokol
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Protokol", _protokol, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "FilterProtokol", "Filter pre web. protokol")>
    Public Property FilterProtokol As String
        Get
            Return _filterProtokol
        End Get
        Set(ByVal value As String)
            SetPropertyValue("FilterProtokol", _filterProtokol, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTypAktivity), "EcoSunDataRes", "Cmms", "CMMS")>
    Public Property CMMS As Boolean
        Get
            Return _cmms
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("CMMS", _cmms, value)
        End Set
    End Property

    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
        Else
            MyBase.OnSaving()
        End If
    End Sub

    ''' <summary>
    ''' Created on the first call and reused afterwards; Shadows makes tTypAktivity.Fields return
    ''' this subclass instead of the base one.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Only Nazov and LogString have operands here, so criteria on the other columns of this class
    ''' must name them by string. Operands go through GetNestedName, so an instance built with a
    ''' path prefix produces prefixed names.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const NazovFieldName As String = "Nazov"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Nazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class

End Class
