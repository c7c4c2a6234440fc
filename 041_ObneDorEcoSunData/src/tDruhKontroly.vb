' Maps one row of the tDruhKontroly code list through XPO: an EnumDruhVTZ value, references to a
' tCisKategoriaReviznejSpravy row and a tSkupinaKontrol row, a code, an unlimited description and
' two result enums. Every setter routes through SetPropertyValue, and an instance can only be
' built with a UnitOfWorkEcoSun session. The nested FieldsClass, reached through the shared Fields
' property, turns member names into OperandProperty objects for criteria, so queries can name
' these members without typing the strings by hand.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Druh kontroly
''' </summary>
<Aplikacia(eAplikaciaTyp.ppASR_Reviznaspr), NazovTabulky("Druh kontroly", "Druhy kontrol"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhKontroly
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared across all instances; NonPersistent keeps them from being mapped as columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _druhVtz As EnumDruhVTZ
    Private _kategReviznejSpravy As tCisKategoriaReviznejSpravy
    Private _kodKontroly As String
    Private _skupinaKontrol As tSkupinaKontrol
    Private _popisKontroly As String
    Private _pozitivnyVysledok As EnumKontrolaPozitivna
    Private _negativnyVysledok As EnumKontrolaNegativna
    ''' <summary>
    ''' Backing store for Fields; it is filled on first read and then reused by every caller.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Druh VTZ
    ''' </summary>
    <Persistent, ShowInGrid(InGrid.Vzdy), DXDisplayName(GetType(tDruhKontroly), "EcoSunDataRes", "DruhVtz", "Druh Vtz")>
    Public Property DruhVtz As EnumDruhVTZ
        Get
            Return _druhVtz
        End Get
        Set(value As EnumDruhVTZ)
            ' The name string must match the property name, because XPO raises the change
            ' notification under that name.
            SetPropertyValue(Of EnumDruhVTZ)("DruhVtz", _druhVtz, value)
        End Set
    End Property

    ''' <summary>
    ''' Kategória revíznej správy
    ''' </summary>
    <DXDisplayName(GetType(tDruhKontroly), "EcoSunDataRes", "KategReviznejSpravy", "Kategória revíznej správy")>
    Public Property KategReviznejSpravy As tCisKategoriaReviznejSpravy
        Get
            Return _kategReviznejSpravy
        End Get
        Set(value As tCisKategoriaReviznejSpravy)
            ' Stores an object reference rather than a code; assigning Nothing clears the link.
            SetPropertyValue(Of tCisKategoriaReviznejSpravy)("KategReviznejSpravy", _kategReviznejSpravy, value)
        End Set
    End Property

    ''' <summary>
    ''' Kód Kontroly
    ''' </summary>
    <Size(100), ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhKontroly), "EcoSunDataRes", "KodKontroly", "Kód Kontroly")>
    Public Property KodKontroly As String
        Get
            Return _kodKontroly
        End Get
        Set(value As String)
            ' Size(100) caps the stored code at 100 characters.
            SetPropertyValue(Of String)("KodKontroly", _kodKontroly, value)
        End Set
    End Property

    ''' <summary>
    ''' Skupina kontrol
    ''' </summary>
    <DXDisplayName(GetType(tDruhKontroly), "EcoSunDataRes", "SkupinaKontrol", "Skupina kontrol")>
    Public Property SkupinaKontrol As tSkupinaKontrol
        Get
            Return _skupinaKontrol
        End Get
        Set(value As tSkupinaKontrol)
            SetPropertyValue(Of tSkupinaKontrol)("SkupinaKontrol", _skupinaKontrol, value)
        End Set
    End Property

    ''' <summary>
    ''' Popis Kontroly
    ''' </summary>
    <Size(-1), ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhKontroly), "EcoSunDataRes", "PopisKontroly", "Popis Kontroly")>
    Public Property PopisKontroly As String
        Get
            Return _popisKontroly
        End Get
        Set(value As String)
            ' Size(-1) maps the column as unlimited text in XPO.
            SetPropertyValue(Of String)("PopisKontroly", _popisKontroly, value)
        End Set
    End Property

    ''' <summary>
    ''' Carries no display or grid attribute and has no FieldName constant; its operand below uses a
    ''' literal name instead.
    ''' </summary>
    Public Property PozitivnyVysledok As EnumKontrolaPozitivna
        Get
            Return _pozitivnyVysledok
        End Get
        Set(value As EnumKontrolaPozitivna)
            SetPropertyValue(Of EnumKontrolaPozitivna)("PozitivnyVysledok", _pozitivnyVysledok, value)
        End Set
    End Property
    Public Property NegativnyVysledok As EnumKontrolaNegativna
        Get
            Return _negativnyVysledok
        End Get
        Set(value As EnumKontrolaNegativna)
            SetPropertyValue(Of EnumKontrolaNegativna)("NegativnyVysledok", _negativnyVysledok, value)
        End Set
    End Property

    Sub New(session As UnitOfWorkEcoSun)
        ' The session argument is passed straight to the base, which ties this row to that unit of
        ' work.
        MyBase.New(session)
    End Sub


    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string regardless of the fields.
            Return String.Empty
        End Get
    End Property


    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created lazily on first access; later calls return the same instance.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Each getter builds a new OperandProperty from a name passed through the inherited
    ''' GetNestedName, giving typed operands for CriteriaOperator filters over this class.
    ''' </summary>
    Public Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass
        Public Const DruhVtzFieldName As String = "DruhVtz"
        Public Const KategReviznejSpravyFieldName As String = "KategReviznejSpravy"
        Public Const SkupinaKontrolFieldName As String = "SkupinaKontrol"
        Public Const KodKontrolyFieldName As String = "KodKontroly"
        Public Const PopisKontrolyFieldName As String = "PopisKontroly"
        ''' <summary>
        ''' Names the read-only LogString property, which in this class always returns an empty
        ''' string.
        ''' </summary>
        Public Const LogStringFieldName As String = "LogString"

        ''' <summary>
        ''' Used by the shared Fields property.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Passes a property name to the base FieldsClass, from which the getters inherit
        ''' GetNestedName.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property DruhVtz As DevExpress.Data.Filtering.OperandProperty
            Get
                ' A fresh operand is built on each call, so callers can combine it freely.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(DruhVtzFieldName))
            End Get
        End Property
        Public ReadOnly Property KategReviznejSpravy As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(KategReviznejSpravyFieldName))
            End Get
        End Property
        Public ReadOnly Property SkupinaKontrol As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(SkupinaKontrolFieldName))
            End Get
        End Property
        Public ReadOnly Property KodKontroly As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(KodKontrolyFieldName))
            End Get
        End Property
        Public ReadOnly Property PopisKontroly As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PopisKontrolyFieldName))
            End Get
        End Property
        Public ReadOnly Property PozitivnyVysledok As DevExpress.Data.Filtering.OperandProperty
            Get
                ' PozitivnyVysledok and NegativnyVysledok use literal names; a rename of either
                ' property must be copied here by hand.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PozitivnyVysledok"))
            End Get
        End Property
        Public ReadOnly Property NegativnyVysledok As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("NegativnyVysledok"))
            End Get
        End Property
        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
