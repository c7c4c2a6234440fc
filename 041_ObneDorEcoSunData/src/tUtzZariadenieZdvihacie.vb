' Persistent XPO object for a lifting device in the UTZ application, built on tZariadenie. It
' stores the device's technical parameters and an operational flag, and owns two aggregated child
' collections: inspections and inspection definitions. Three read-only status properties are
' PersistentAlias criteria over the inspections, so XPO can evaluate them in memory or translate
' them into queries. Saving stamps the record as a lifting UTZ device unless application logic is
' switched off. The nested FieldsClass supplies criteria operands for building filters on the
' stored members.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.UTZ), NazovTabulky("Zdvíhacie zariadenie UTZ", "Zdvíhacie zariadenia UTZ"), TypTabulky(TypTabulkyAttribute.Ciselnik.ZaznamFunkcie)>
Public Class tUtzZariadenieZdvihacie
    Inherits tZariadenie


    ''' <summary>
    ''' Shadows gives this class its own shared slot, so assigning a form type here leaves
    ''' tZariadenie's EditForm unchanged, and the reverse.
    ''' </summary>
    <NonPersistent()>
    Public Shared Shadows EditForm As Type
    <NonPersistent()>
    Public Shared Shadows GridForm As Type


    Private _vyhovujePrevadzke As Boolean
    <DXDisplayName(GetType(tUtzZariadenieZdvihacie), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke"), ShowInGrid(InGrid.Rozbaleny), Persistent()>
    Public Property VyhovujePrevadzke As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set(ByVal value As Boolean)
            ' SetPropertyValue compares the old and new value, writes the backing field and raises
            ' XPO change notification, so the object is only marked modified on a real change.
            SetPropertyValue("VyhovujePrevadzke", _vyhovujePrevadzke, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUtzZariadenieZdvihacie), "EcoSunDataRes", "TrebaPrehliadku", "Treba prehliadku"), ShowInGrid(InGrid.Rozbaleny)>
    <PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")>
    Public ReadOnly Property TrebaPrehliadku As Boolean
        Get
            Return DirectCast(EvaluateAlias("TrebaPrehliadku"), Boolean)
        End Get
    End Property

    <DXDisplayName(GetType(tUtzZariadenieZdvihacie), "EcoSunDataRes", "PrevadzkySchopne", "Prevádzky schopné"), ShowInGrid(InGrid.Rozbaleny)>
    <PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke,True,False)")>
    Public ReadOnly Property PrevadzkySchopne As Boolean
        Get
            Return DirectCast(EvaluateAlias("PrevadzkySchopne"), Boolean)
        End Get
    End Property

    <DXDisplayName(GetType(tUtzZariadenieZdvihacie), "EcoSunDataRes", "BliziSaPrehliadka", "Blíži sa prehliadka"), ShowInGrid(InGrid.Rozbaleny_Skryty)>
    <PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()")>
    Public ReadOnly Property BliziSaPrehliadka As Boolean
        Get
            Return DirectCast(EvaluateAlias("BliziSaPrehliadka"), Boolean)
        End Get
    End Property

    Private _popisStavu As String
    <DXDisplayName(GetType(tUtzZariadenieZdvihacie), "EcoSunDataRes", "PopisStavu", "Popis stavu"), ShowInGrid(InGrid.Rozbaleny)>
    Public Property PopisStavu() As String
        Get
            Return _popisStavu
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PopisStavu", _popisStavu, value)
        End Set
    End Property

    Private _nosnost As Decimal
    <DXDisplayName(GetType(tUtzZariadenieZdvihacie), "EcoSunDataRes", "Nosnost", "Nosnosť (kg)"), ShowInGrid(InGrid.Rozbaleny)>
    Public Property Nosnost() As Decimal
        Get
            Return _nosnost
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Nosnost", _nosnost, value)
        End Set
    End Property

    Private _zdvih As Decimal
    <DXDisplayName(GetType(tUtzZariadenieZdvihacie), "EcoSunDataRes", "Zdvih", "Zdvih (m)"), ShowInGrid(InGrid.Rozbaleny)>
    Public Property Zdvih() As Decimal
        Get
            Return _zdvih
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Zdvih", _zdvih, value)
        End Set
    End Property


    Private _menovitaRychlost As Decimal
    <DXDisplayName(GetType(tUtzZariadenieZdvihacie), "EcoSunDataRes", "MenovitaRychlost", "Menovitá rýchlosť (m/s)"), ShowInGrid(InGrid.Rozbaleny)>
    Public Property MenovitaRychlost() As Decimal
        Get
            Return _menovitaRychlost
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("MenovitaRychlost", _menovitaRychlost, value)
        End Set
    End Property

    Private _rozpatieVylozenie As Decimal
    <DXDisplayName(GetType(tUtzZariadenieZdvihacie), "EcoSunDataRes", "RozpatieVylozenie", "Rozpätie/vyloženie (m)"), ShowInGrid(InGrid.Rozbaleny)>
    Public Property RozpatieVylozenie() As Decimal
        Get
            Return _rozpatieVylozenie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("RozpatieVylozenie", _rozpatieVylozenie, value)
        End Set
    End Property

    Private _ovladanie As String
    <DXDisplayName(GetType(tUtzZariadenieZdvihacie), "EcoSunDataRes", "Ovladanie", "Ovládanie"), ShowInGrid(InGrid.Rozbaleny), Size(150)>
    Public Property Ovladanie() As String
        Get
            Return _ovladanie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Ovladanie", _ovladanie, value)
        End Set
    End Property

    Private _druhPohonu As String
    <DXDisplayName(GetType(tUtzZariadenieZdvihacie), "EcoSunDataRes", "DruhPohonu", "Druh pohonu"), ShowInGrid(InGrid.Rozbaleny), Size(150)>
    Public Property DruhPohonu() As String
        Get
            Return _druhPohonu
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DruhPohonu", _druhPohonu, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated ties the inspections' lifetime to this device, so they are saved and deleted with
    ''' it. The association name must match the one declared on the tUtzPrehliadka side.
    ''' </summary>
    <DevExpress.Xpo.Aggregated, DevExpress.Xpo.Association("ZariadenieZdvihacie-UtzPrehliadky", GetType(tUtzPrehliadka))>
    Public ReadOnly Property Prehliadky() As XPCollectionSun
        Get
            ' DirectCast throws InvalidCastException if the session supplies a collection that is
            ' not an XPCollectionSun.
            Return DirectCast(GetCollection("Prehliadky"), XPCollectionSun)
        End Get
    End Property

    <DevExpress.Xpo.Aggregated, DevExpress.Xpo.Association("ZariadenieZdvihacie-UtzPeriodicita", GetType(tUtzDefiniciaPrehliadky))>
    Public ReadOnly Property DefiniciePrehliadok() As XPCollectionSun
        Get
            Return DirectCast(GetCollection("DefiniciePrehliadok"), XPCollectionSun)
        End Get
    End Property
    ''' <summary>
    ''' Has no Persistent attribute, but XPO maps public read-write properties by default, so the
    ''' location is stored as a reference.
    ''' </summary>
    Private _UmiestnenieObjekt As tUmiestnenie
    Public Property UmiestnenieObjekt() As tUmiestnenie
        Get
            Return _UmiestnenieObjekt
        End Get
        Set(ByVal value As tUmiestnenie)
            SetPropertyValue("UmiestnenieObjekt", _UmiestnenieObjekt, value)
        End Set
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Only newly created records get the default, so loaded records keep their stored value. A
        ' fresh device therefore starts operational as long as it has no overdue open inspection.
        If NovyZaznam Then
            VyhovujePrevadzke = True
        End If
    End Sub

    Protected Overrides Sub OnSaving()
        ' With application logic disabled, the save passes straight to the base class and the UTZ
        ' stamping is skipped.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If
        ' Utz and DruhUtz are set before MyBase.OnSaving, so the base save logic already sees the
        ' device as a lifting UTZ device.
        Utz = True
        DruhUtz = EnumDruhUTZ.Zdvíhacie
        MyBase.OnSaving()
    End Sub


    ' Field names for criteria, for the members the callers read through Fields.
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            ' A new FieldsClass is built on each access, so callers can compose criteria from it
            ' without sharing state.
            Return New FieldsClass()
        End Get
    End Property

    ''' <summary>
    ''' Inheriting the base FieldsClass keeps the tZariadenie operands available next to the ones
    ''' added here.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits tZariadenie.FieldsClass

        Public Sub New()
        End Sub
        ''' <summary>
        ''' The name given here goes to the base class, where GetNestedName uses it when forming
        ''' each operand's property path.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property DruhPohonu As DevExpress.Data.Filtering.OperandProperty
            Get
                ' Each operand wraps the nested name of the matching persistent property. The
                ' string has to match the property name exactly, or the criteria will fail when
                ' XPO evaluates them.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DruhPohonu"))
            End Get
        End Property

        Public ReadOnly Property MenovitaRychlost As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MenovitaRychlost"))
            End Get
        End Property

        Public ReadOnly Property Nosnost As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nosnost"))
            End Get
        End Property

        Public ReadOnly Property Ovladanie As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Ovladanie"))
            End Get
        End Property

        Public ReadOnly Property RozpatieVylozenie As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("RozpatieVylozenie"))
            End Get
        End Property

        Public ReadOnly Property VyhovujePrevadzke As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VyhovujePrevadzke"))
            End Get
        End Property

        Public ReadOnly Property Zdvih As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Zdvih"))
            End Get
        End Property
    End Class
End Class
