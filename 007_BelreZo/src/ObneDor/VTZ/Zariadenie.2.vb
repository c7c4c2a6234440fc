' Defines two persisted device classes built on the shared Zariadenie base: ZariadenieDraha, with
' integer inspection fields, decimal dimension and load fields and a link to one
' ZariadenieElektricke, and ZariadenieElektricke, with electrical ratings and environment data.
' Each class has its own generated key and four aggregated collections of inspections, pictures,
' attachments and inspection definitions, reached through XPO's GetCollection. Both compute
' TrebaPrehliadku the same way, by scanning their own Prehliadky for an overdue inspection that
' has not been carried out.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class ZariadenieDraha
    Inherits Zariadenie

    <KeyAttribute(AutoGenerate:=True)> Public Oid As Guid

    <ShowInGrid, DisplayName("TI Odborná prehl.")> Public TechInspOdbornaPreh As Integer = 0
    <ShowInGrid, DisplayName("TI Odborná skúška")> Public TechInspOdbornaSkuska As Integer = 0
    <ShowInGrid, DisplayName("TI Úradná skúška")> Public TechInspUradnaSkuska As Integer = 0
    <ShowInGrid, DisplayName("OP Odborna prehl.")> Public OdbPracOdbornaPreh As Integer = 0
    <ShowInGrid, DisplayName("OP Odborná skúška")> Public OdbPracOdbornaSkuska As Integer = 0
    <ShowInGrid, DisplayName("OP Úradná skúška")> Public OdbPracUradnaSkuska As Integer = 0

    <ShowInGrid, DisplayName("Dovolené zaťaženie")> Public DrahaZatazenie As Decimal = 0
    <ShowInGrid, DisplayName("Dĺžka")> Public DrahaDlzka As Decimal = 0
    <ShowInGrid, DisplayName("Rozchod")> Public DrahaRozchod As Decimal = 0
    <ShowInGrid, DisplayName("Výšková úroveň")> Public DrahaVyskovaUroven As Decimal = 0
    <ShowInGrid, DisplayName("Popis zariadenia"), Size(30), Persistent> Public PopisZariadenia As String = ""

    ''' <summary>
    ''' Computed on every read and not stored. It walks Prehliadky and returns True at the first
    ''' inspection whose DatumPlan is earlier than now and whose DatumSkut equals Nothing. Example:
    ''' an inspection planned yesterday with no actual date gives True, while one planned tomorrow,
    ''' or one planned yesterday and already done, does not match and gives False if no other
    ''' inspection matches.
    ''' </summary>
    <ShowInGrid, DisplayName("Nutná prehliadka")> Public ReadOnly Property TrebaPrehliadku() As Boolean
        Get
            Dim Pom As Boolean = False
            For Each FPrehliadka As Prehliadka In Prehliadky
                If FPrehliadka.DatumPlan < Now And FPrehliadka.DatumSkut = Nothing Then
                    Pom = True
                    Exit For
                End If
            Next
            Return Pom
        End Get
    End Property

    ''' <summary>
    ''' This is a plain reference with no Association, so ZariadenieElektricke has no back
    ''' collection of the tracks that point to it.
    ''' </summary>
    <Size(15), DisplayName("Zariadenie elektrické"), Persistent, ShowInGrid> Public ZariadenieElektricke As ZariadenieElektricke

    ''' <summary>
    ''' The association name must match the one on the Prehliadka side, and the string passed to
    ''' GetCollection must equal this property name. Aggregated makes the inspections part of the
    ''' device, so XPO deletes them with it.
    ''' </summary>
    <Association("ZariadenieDraha-Prehliadka", GetType(Prehliadka)), Aggregated> Public ReadOnly Property Prehliadky() As XPCollectionSun
        Get
            Return CType(GetCollection("Prehliadky"), XPCollectionSun)
        End Get
    End Property

    <Association("ZariadenieDraha-Obrazky", GetType(Obrazok)), Aggregated> Public ReadOnly Property Obrazky() As XPCollectionSun
        Get
            Return CType(GetCollection("Obrazky"), XPCollectionSun)
        End Get
    End Property
    <Association("ZariadenieDraha-Prilohy", GetType(Priloha)), Aggregated> Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property
    ''' <summary>
    ''' The association name ends in Periodicita while the property is DefiniciePrehliadok, so
    ''' GetCollection must be given the property name, not the association name.
    ''' </summary>
    <Association("ZariadenieDraha-Periodicita", GetType(DefiniciaPrehliadky)), Aggregated> Public ReadOnly Property DefiniciePrehliadok() As XPCollectionSun
        Get
            Return CType(GetCollection("DefiniciePrehliadok"), XPCollectionSun)
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

End Class

''' <summary>
''' Electrical device variant, which repeats ZariadenieDraha's overdue-inspection logic and
''' collection set under its own association names.
''' </summary>
Public Class ZariadenieElektricke
    Inherits Zariadenie
    <KeyAttribute(AutoGenerate:=True)> Public Oid As Guid
    <ShowInGrid, Size(13), DisplayName("Príkon (Výkon)")> Public PrikonVykon As Decimal = 0
    <ShowInGrid, Size(13), DisplayName("Menovité napätie")> Public MenoviteNapatie As Decimal = 0
    <ShowInGrid, Size(13), DisplayName("Prúd")> Public Prud As Decimal = 0
    <ShowInGrid, Size(13), DisplayName("Krytie")> Public Krytie As String = ""
    ''' <summary>
    ''' Size(-1) makes XPO create an unlimited-length column, unlike the capped text fields around
    ''' it.
    ''' </summary>
    <ShowInGrid, Size(-1), DisplayName("Bleskozvodná sústava")> Public BleskSustava As String = ""
    <ShowInGrid, Size(20), DisplayName("Prostredie")> Public Prostredie As CisProstredie
    <ShowInGrid, Size(20), DisplayName("Kód vplyvu prostredia")> Public KodVplyvuProstredia As String = ""
    <Size(5), ShowInGrid(InGrid.Hidden), DisplayName("Hladina ochrany")> Public HladinaOchrany As String = ""


    ''' <summary>
    ''' Same rule as ZariadenieDraha.TrebaPrehliadku, applied to this class's own Prehliadky, so a
    ''' change to one rule should be made to the other as well.
    ''' </summary>
    <ShowInGrid, DisplayName("Nutná prehliadka")> Public ReadOnly Property TrebaPrehliadku() As Boolean
        Get
            Dim Pom As Boolean = False
            For Each FPrehliadka As Prehliadka In Prehliadky
                If FPrehliadka.DatumPlan < Now And FPrehliadka.DatumSkut = Nothing Then
                    Pom = True
                    Exit For
                End If
            Next
            Return Pom
        End Get
    End Property

    ''' <summary>
    ''' The ZariadenieElektricke prefix keeps these association names distinct from the
    ''' ZariadenieDraha ones, so each owner type has its own link.
    ''' </summary>
    <Association("ZariadenieElektricke-Prehliadka", GetType(Prehliadka)), Aggregated> Public ReadOnly Property Prehliadky() As XPCollectionSun
        Get
            Return CType(GetCollection("Prehliadky"), XPCollectionSun)
        End Get
    End Property

    <Association("ZariadenieElektricke-Prilohy", GetType(Priloha)), Aggregated> Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property
    <Association("ZariadenieElektricke-Obrazky", GetType(Obrazok)), Aggregated> Public ReadOnly Property Obrazky() As XPCollectionSun
        Get
            Return CType(GetCollection("Obrazky"), XPCollectionSun)
        End Get
    End Property
    <Association("ZariadenieElektricke-Periodicita", GetType(DefiniciaPrehliadky)), Aggregated> Public ReadOnly Property DefiniciePrehliadok() As XPCollectionSun
        Get
            Return CType(GetCollection("DefiniciePrehliadok"), XPCollectionSun)
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

End Class
End Namespace
