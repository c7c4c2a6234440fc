' Persistent XPO entity for a hydrant, derived from tZariadenie, holding hose data, two state
' references, an image and three aggregated collections. The constructor registers a
' tVtzZariadenieHydrantValidator with ValidatorGlobal, attaches it, and sets VyhovujePrevadzke to
' True on new records. The shadowed Fields and FieldsClass pair supplies typed criteria operands
' for these members. Three read-only Booleans are persistent aliases over Prehliadky items: they
' compare each item's Termin with the current time and test its Datum for null. Unless application
' logic is switched off, OnSaving fills Vtz, DruhVtz, RokVyroby, Nazov and Umiestnenie before the
' base save.
Imports System
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(Fw.Base.eAplikaciaTyp.vrsEcoSunCiselniky)>
<NazovTabulky("Hydrant", "Hydranty")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<Persistent>
Public Class tVtzZariadenieHydrant
    Inherits tZariadenie
    Implements IVtzZariadenie

    ''' <summary>
    ''' These are Shared, so one form type serves all instances; NonPersistentAttribute keeps XPO
    ''' from treating them as mapped members.
    ''' </summary>
    <NonPersistentAttribute>
    Public Shared EditForm As System.Type
    <NonPersistentAttribute>
    Public Shared GridForm As System.Type

    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' The base constructor runs first, so the session is attached before the validator is built
    ''' from session.AplikaciaData. The value PridajValidator returns is the one passed to
    ''' InitValidator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim lValidator = ValidatorGlobal.PridajValidator(New tVtzZariadenieHydrantValidator(session.AplikaciaData))
        InitValidator(lValidator)
        If NovyZaznam Then
            VyhovujePrevadzke = True
        End If
    End Sub

    ''' <summary>
    ''' Shadows the base Fields, so code written against this type gets the hydrant FieldsClass,
    ''' which still exposes the inherited operands; the instance is created on first read and then
    ''' reused.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Each property returns a fresh operand built by GetNestedName, which combines the member name
    ''' with the path passed to the string constructor; the parameterless constructor is for the
    ''' root object. Reference members return a nested FieldsClass so criteria can walk into the
    ''' referenced object, for example Fields.StavHadica followed by a tStavZariadenia operand.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits tZariadenie.FieldsClass

        ''' <summary>
        ''' Only some members have a constant. The others, such as HadicaRokVyroby, use string
        ''' literals that must be kept equal to the property names by hand.
        ''' </summary>
        Public Const HadicaTypFieldName As String = "HadicaTyp"
        Public Const PopisStavuFieldName As String = "PopisStavu"
        Public Const DefiniciaPovinnejPrehliadkyFieldName As String = "DefiniciaPovinnejPrehliadky"
        Public Const PrehliadkyFieldName As String = "Prehliadky"
        Public Const ObrazkyFieldName As String = "Obrazky"
        Public Const DefiniciePrehliadokFieldName As String = "DefiniciePrehliadok"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property HadicaTyp() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(HadicaTypFieldName))
            End Get
        End Property

        Public ReadOnly Property HadicaRokVyroby() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("HadicaRokVyroby"))
            End Get
        End Property

        Public ReadOnly Property HadicaDlzka() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("HadicaDlzka"))
            End Get
        End Property

        Public ReadOnly Property PopisStavu() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisStavuFieldName))
            End Get
        End Property

        Public ReadOnly Property VyhovujePrevadzke() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VyhovujePrevadzke"))
            End Get
        End Property

        Public ReadOnly Property StavHadica() As tStavZariadenia.FieldsClass
            Get
                Return New tStavZariadenia.FieldsClass(GetNestedName("StavHadica"))
            End Get
        End Property

        Public ReadOnly Property StavPrudnica() As tStavZariadenia.FieldsClass
            Get
                Return New tStavZariadenia.FieldsClass(GetNestedName("StavPrudnica"))
            End Get
        End Property

        Public ReadOnly Property TrebaPrehliadku() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TrebaPrehliadku"))
            End Get
        End Property

        Public ReadOnly Property PrevadzkySchopne() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrevadzkySchopne"))
            End Get
        End Property

        Public ReadOnly Property BliziSaPrehliadka() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("BliziSaPrehliadka"))
            End Get
        End Property

        Public ReadOnly Property DefiniciaPovinnejPrehliadky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DefiniciaPovinnejPrehliadkyFieldName))
            End Get
        End Property

        Public ReadOnly Property DruhZariadeniaHydrant() As tDruhZariadeniaHydrant.FieldsClass
            Get
                Return New tDruhZariadeniaHydrant.FieldsClass(GetNestedName("DruhZariadeniaHydrant"))
            End Get
        End Property


        Public ReadOnly Property Prehliadky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PrehliadkyFieldName))
            End Get
        End Property

        Public ReadOnly Property Obrazky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ObrazkyFieldName))
            End Get
        End Property

        Public ReadOnly Property DefiniciePrehliadok() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DefiniciePrehliadokFieldName))
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Aggregated makes the image part of the hydrant in XPO, so it is saved and deleted together
    ''' with its owner.
    ''' </summary>
    Private _obrazokZariadenia As tObrazok
    <Aggregated>
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tVtzZariadenieHydrant), "EcoSunDataRes", NameOf(ObrazokZariadenia), "Obrázok zariadenia")>
    Public Property ObrazokZariadenia As tObrazok
        Get
            Return _obrazokZariadenia
        End Get
        Set(ByVal value As tObrazok)
            ' SetPropertyValue assigns the field and raises the XPO change notification, so the
            ' change is tracked for saving; the setters below follow the same pattern.
            SetPropertyValue(NameOf(ObrazokZariadenia), _obrazokZariadenia, value)
        End Set
    End Property

    Private _hadicaTyp As String
    <Persistent>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVtzZariadenieHydrant), "EcoSunDataRes", NameOf(HadicaTyp), "Typ hadice")>
    Public Property HadicaTyp As String
        Get
            Return _hadicaTyp
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(HadicaTyp), _hadicaTyp, value)
        End Set
    End Property

    Private _hadicaRokVyroby As Int32
    <Persistent>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVtzZariadenieHydrant), "EcoSunDataRes", NameOf(HadicaRokVyroby), "Rok výroby hadice")>
    Public Property HadicaRokVyroby As Int32
        Get
            Return _hadicaRokVyroby
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue(NameOf(HadicaRokVyroby), _hadicaRokVyroby, value)
        End Set
    End Property

    Private _hadicaDlzka As Decimal
    <Persistent>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVtzZariadenieHydrant), "EcoSunDataRes", NameOf(HadicaDlzka), "Dĺžka hadice")>
    Public Property HadicaDlzka As Decimal
        Get
            Return _hadicaDlzka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(HadicaDlzka), _hadicaDlzka, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike its neighbours, this property has no explicit Persistent attribute; XPO still maps
    ''' public writable properties of a persistent class by default.
    ''' </summary>
    Private _PopisStavu As String
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVtzZariadenieHydrant), "EcoSunDataRes", NameOf(PopisStavu), "Popis stavu")>
    Public Property PopisStavu As String
        Get
            Return _PopisStavu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(PopisStavu), _PopisStavu, value)
        End Set
    End Property

    Private _StavHadica As tStavZariadenia
    <Persistent>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVtzZariadenieHydrant), "EcoSunDataRes", NameOf(StavHadica), "Stav hadice")>
    Public Property StavHadica As tStavZariadenia
        Get
            Return _StavHadica
        End Get
        Set(ByVal value As tStavZariadenia)
            SetPropertyValue(NameOf(StavHadica), _StavHadica, value)
        End Set
    End Property

    Private _stavPrudnica As tStavZariadenia
    <Persistent>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVtzZariadenieHydrant), "EcoSunDataRes", NameOf(StavPrudnica), "Stav prúdnice")>
    Public Property StavPrudnica As tStavZariadenia
        Get
            Return _stavPrudnica
        End Get
        Set(ByVal value As tStavZariadenia)
            SetPropertyValue(NameOf(StavPrudnica), _stavPrudnica, value)
        End Set
    End Property

    ''' <summary>
    ''' True when at least one Prehliadky item has a Termin earlier than the current time and no
    ''' Datum. For example, an item due yesterday with an empty Datum makes it True; once that item
    ''' gets a Datum it no longer counts. The getter passes a literal name to EvaluateAlias, and
    ''' that name must match the property name.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tVtzZariadenieHydrant), "EcoSunDataRes", NameOf(TrebaPrehliadku), "Treba prehliadku")>
    Public ReadOnly Property TrebaPrehliadku As Boolean
        Get
            Return DirectCast(EvaluateAlias("TrebaPrehliadku"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Combines the same overdue test with VyhovujePrevadzke and is True only when no overdue item
    ''' exists and VyhovujePrevadzke is True. A hydrant with VyhovujePrevadzke True but one overdue
    ''' item yields False, as does one with no overdue items but VyhovujePrevadzke False.
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke ,true,false)")>
    <DXDisplayName(GetType(tVtzZariadenieHydrant), "EcoSunDataRes", NameOf(PrevadzkySchopne), "Prevádzky schopné")>
    Public ReadOnly Property PrevadzkySchopne As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(PrevadzkySchopne)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Moves the boundary forward by UpozornovatDni days, a member not declared in this class. With
    ''' UpozornovatDni at 14, an item due in ten days with no Datum makes this True while
    ''' TrebaPrehliadku stays False. An overdue item makes both True as long as UpozornovatDni is
    ''' not negative.
    ''' </summary>
    <ShowInGrid(InGrid.No)>
    <PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tVtzZariadenieHydrant), "EcoSunDataRes", NameOf(BliziSaPrehliadka), "Blíži sa prehliadka")>
    Public ReadOnly Property BliziSaPrehliadka As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(BliziSaPrehliadka)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Each read builds a new collection in the same Session, filtered only by DruhVtz equal to
    ''' EnumDruhVTZ.Hydrant. The filter does not refer to this object, so every hydrant returns the
    ''' same set of tCisDefiniciePrehliadky records.
    ''' </summary>
    Public ReadOnly Property DefiniciaPovinnejPrehliadky As XPCollectionSun(Of tCisDefiniciePrehliadky)
        Get
            Return New XPCollectionSun(Of tCisDefiniciePrehliadky)(Session, CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Hydrant))
        End Get
    End Property

    Protected Overrides Sub OnSaving()
        ' With application logic switched off, none of the derived fields below are touched and
        ' only the base saving logic runs.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If

        ' These two values are forced on every save, so anything set elsewhere is overwritten
        ' here.
        Vtz = True
        DruhVtz = EnumDruhVTZ.Hydrant
        ' RokVyroby is taken from DatumVyroby only when a date is set. Any date in 2019 gives
        ' 2019; without a date, the stored RokVyroby is kept.
        If DatumVyroby <> Nothing Then
            RokVyroby = DatumVyroby.Year
        End If

        ' Fills an empty Nazov from the Popis of DruhZariadeniaHydrant, so DruhZariadeniaHydrant
        ' must be set whenever Nazov is empty or Nothing.
        If String.IsNullOrEmpty(Nazov) Then
            Nazov = DruhZariadeniaHydrant.Popis
        End If

        ' Umiestnenie is overwritten only when UmiestnenieObjekt is set; Nothing here leaves the
        ' current Umiestnenie as it is.
        If Not UmiestnenieObjekt Is Nothing Then
            Umiestnenie = UmiestnenieObjekt
        End If


        ' The base call comes last so its own saving logic sees the values set above.
        MyBase.OnSaving()
    End Sub

    Private _druhZariadeniaHydrant As tDruhZariadeniaHydrant
    <Persistent>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVtzZariadenieHydrant), "EcoSunDataRes", NameOf(DruhZariadeniaHydrant), "Druh zariadenia")>
    Public Property DruhZariadeniaHydrant As tDruhZariadeniaHydrant
        Get
            Return _druhZariadeniaHydrant
        End Get
        Set(ByVal value As tDruhZariadeniaHydrant)
            SetPropertyValue(NameOf(DruhZariadeniaHydrant), _druhZariadeniaHydrant, value)
        End Set
    End Property

    ''' <summary>
    ''' Has no ShowInGrid or display-name attributes; OnSaving reads it to fill Umiestnenie.
    ''' </summary>
    Private _UmiestnenieObjekt As tUmiestnenie
    Public Property UmiestnenieObjekt As tUmiestnenie
        Get
            Return _UmiestnenieObjekt
        End Get
        Set(ByVal value As tUmiestnenie)
            SetPropertyValue(NameOf(UmiestnenieObjekt), _UmiestnenieObjekt, value)
        End Set
    End Property

    ''' <summary>
    ''' The constructor sets this to True on new records, and the PrevadzkySchopne alias reads it.
    ''' Its display name is looked up with tZariadenie, not this class, as the type argument.
    ''' </summary>
    Private _vyhovujePrevadzke As Boolean
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", NameOf(VyhovujePrevadzke), "Vyhovuje prevádzke")>
    <Persistent>
    Public Property VyhovujePrevadzke As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(VyhovujePrevadzke), _vyhovujePrevadzke, value)
        End Set
    End Property

    ''' <summary>
    ''' One-to-many link named ZariadenieHydrant-Prehliadka; the matching member on
    ''' tPrehliadkaHydrant must use the same association name. Aggregated ties the lifetime of the
    ''' items to the hydrant. Their Termin and Datum values drive the three alias properties above,
    ''' and this property also satisfies IVtzZariadenie.
    ''' </summary>
    <Association("ZariadenieHydrant-Prehliadka", GetType(tPrehliadkaHydrant))>
    <DevExpress.Xpo.Aggregated()>
    Public ReadOnly Property Prehliadky As XPCollectionSun Implements IVtzZariadenie.Prehliadky
        Get
            Return CType(GetCollection(NameOf(Prehliadky)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' The association name must match its counterpart on tObrazok; the images are aggregated just
    ''' like Prehliadky.
    ''' </summary>
    <Association("ZariadenieHydrant-Obrazky", GetType(tObrazok))>
    <DevExpress.Xpo.Aggregated()>
    Public ReadOnly Property Obrazky As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(Obrazky)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Holds tDefiniciaPrehliadky items tied to this hydrant, unlike DefiniciaPovinnejPrehliadky,
    ''' whose filter ignores the owner.
    ''' </summary>
    <Association("ZariadenieHydrant-Periodicita", GetType(tDefiniciaPrehliadky))>
    <Aggregated>
    Public ReadOnly Property DefiniciePrehliadok As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(DefiniciePrehliadok)), XPCollectionSun)
        End Get
    End Property

End Class
