' Shows a map with one pushpin for each organization that has documents with a responsible user
' and the FA flag set, and when a pin is clicked it fills a grid with item totals per goods group
' for up to three accounting years. Load restores the window position, sets the year column
' captions from Roky, builds the grid fade animation and then draws the pins. The click handler
' reads the organization Oid stored in the pin, and OrganizaciaZobraz sums each year in its own
' unit of work through VratSkupinyRok before merging the sums into Vysledok. Option Compare Text
' makes VB string comparisons in this file case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Base

Public Class MapaBingOrganizacieMatSkup
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents AWE As AplikaciaWinEcoSun
    Private WithEvents ADE As EcoSun.Data.AplikaciaDataEcosun
    ''' <summary>
    ''' Restored on Load and saved on FormClosing, so the window keeps its size and place between
    ''' openings.
    ''' </summary>
    Private ReadOnly Pozicia As Fw.Win.LayFormulara.LayoutFormOknoPoziciaBase
    ''' <summary>
    ''' Serves the pins, the year list and the result rows, while the per-year sums come from
    ''' separate units of work.
    ''' </summary>
    Private ReadOnly Uow As Data.UnitOfWorkEcoSun
    Private Vysledok As Fw.Data.XPCollectionSun(Of Data.tOrganizacieMatSkup)
    ''' <summary>
    ''' Created during Load by InicializaciaDesign_Anime, which must run before any pin click uses
    ''' it.
    ''' </summary>
    Private AnimaciaGrid As DevExpress.Utils.Animation.TransitionManager

    ''' <summary>
    ''' Sets none of the fields, yet Load calls Pozicia and Uow, which only the other constructor
    ''' assigns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(pAplikaciaWin As AplikaciaWinEcoSun, Optional pParentForm As Form = Nothing)
        InitializeComponent()

        If pParentForm IsNot Nothing Then Icon = pParentForm.Icon

        Me.AWE = pAplikaciaWin
        ' ADE must be assigned before Uow and Pozicia, because both are built from it.
        Me.ADE = AWE.AplikaciaDataEcoSun

        Uow = New Data.UnitOfWorkEcoSun(ADE)
        Pozicia = New Fw.Win.LayFormulara.LayoutFormOknoPoziciaBase(Me, ADE)
    End Sub

#Region "Event handler"

    Private Sub MapaBingOrganizacieMatSkup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Pozicia.NacitajAplikuj()

        Me.PanelMapaBing.InitAsPreview()
        ' Runs before the pins exist, so AnimaciaGrid is ready by the time a click can arrive.
        Me.InicializaciaDesign()
        Me.GenerujPushPiny()
    End Sub

    Private Sub MapaBingOrganizacieMatSkup_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Pozicia.Uloz()
    End Sub

    Private Sub PanelMapaBing_KlikNaPushPin(PushPin As DevExpress.XtraMap.MapPointer) Handles PanelMapaBing.KlikNaPushPin
        Dim pCustomMapa As DevExpress.XtraMap.MapCustomElement = Nothing
        ' Any other pin type leaves pCustomMapa as Nothing, and the null-conditional chain below
        ' then skips the whole lookup.
        If TypeOf PushPin Is DevExpress.XtraMap.MapCustomElement Then pCustomMapa = CType(PushPin, DevExpress.XtraMap.MapCustomElement)

        Dim polohaGUID As Guid
        If pCustomMapa?.Attributes("Information")?.Value IsNot Nothing Then
            If TypeOf pCustomMapa.Attributes("Information").Value Is Fw.Base.MapaAzureBase.PrechodovyBod Then
                If TypeOf CType(pCustomMapa.Attributes("Information").Value, Fw.Base.MapaAzureBase.PrechodovyBod).Poloha Is Fw.Base.LocationInformationSun Then
                    polohaGUID = CType(CType(pCustomMapa.Attributes("Information").Value, Fw.Base.MapaAzureBase.PrechodovyBod).Poloha, Fw.Base.LocationInformationSun).OrganizaciaOid
                End If
            End If
        End If

        ' If any type check above fails, polohaGUID keeps its default value and nothing is shown.
        If polohaGUID.IsEmpty Then Exit Sub

        Fw.Win.SpolFun.WaitForStartApp(True, My.Resources.Pro_MapaBingOrganizacieMatSkup_PrebiehaVypocet, "ČP", Nothing, Nothing, False)
        ' StartTransition captures the grid before the data changes, and EndTransition fades it to
        ' the new state after OrganizaciaZobraz.
        AnimaciaGrid.StartTransition(BGridControlVysledok)

        OrganizaciaZobraz(polohaGUID)

        AnimaciaGrid.EndTransition()
        Fw.Win.SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
    End Sub

#End Region

    Private Sub GenerujPushPiny()
        Dim qZakaznici As DevExpress.Xpo.XPQuery(Of Data.tDokladVE) = New DevExpress.Xpo.XPQuery(Of Data.tDokladVE)(Uow)
        ' Loads all matching documents into memory before they are grouped.
        Dim pDoklady = (From d In qZakaznici Where d.Zodpovedny IsNot Nothing AndAlso d.FA).ToList

        ' Groups distinct responsible users by organization. For example, documents of
        ' organization A by users X, X and Y give A with the list X, Y.
        Dim pOrganizacia As New Dictionary(Of Data.tOrganizacia, List(Of Fw.Data.tUzivatel))
        For Each i In pDoklady
            If pOrganizacia.ContainsKey(i.Organizacia) = False Then pOrganizacia.Add(i.Organizacia, New List(Of Fw.Data.tUzivatel))
            If pOrganizacia(i.Organizacia).Contains(i.Zodpovedny) Then Continue For
            pOrganizacia(i.Organizacia).Add(i.Zodpovedny)
        Next

        Dim pPoloha As Fw.Base.LocationInformationSun
        For Each i In pOrganizacia
            pPoloha = Data.tTrasa.VratPolohuOrganizacia(i.Key)
            ' Organizations without a location get no pin.
            If pPoloha Is Nothing Then Continue For

            ' The login names are sorted for the label, while the colors keep the order in which
            ' the users were first met.
            Me.PanelMapaBing.FarebnyPushPinNakreslit(pPoloha, i.Key.Nazov, String.Format(My.Resources.Pro_MapaBingOrganizacieMatSkup_Zodpovedny0, String.Join(", ", From x In i.Value Order By x.LoginMeno Select x.LoginMeno)), (From x In i.Value Select x.Farba).ToList)
        Next

        Me.PanelMapaBing.MapaFitZoom(0, False)
    End Sub

    Private Sub OrganizaciaZobraz(pOid As Guid)
        Dim pOrganizacia As Data.tOrganizacia = Uow.FindObjectByOid(Of Data.tOrganizacia)(pOid, False)
        ' An unknown Oid leaves both the label and the grid as they were.
        If pOrganizacia Is Nothing Then Exit Sub

        Me.SimpleLabelItemOrganizacia.Text = pOrganizacia.Nazov

        Dim pVysledok As New Dictionary(Of clsRok, Dictionary(Of Data.tKartaSkupina, Decimal))
        For Each pRok In Roky()
            ' Each year is read through its own unit of work, which is disposed after that year's
            ' sums are taken.
            Using pUow As Data.UnitOfWorkEcoSun = Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaDataEcoSun, pRok.Rok, Fw.Base.eAplikaciaTyp.EcoSun, "1")
                If pVysledok.ContainsKey(pRok) = False Then pVysledok.Add(pRok, Nothing)
                pVysledok(pRok) = VratSkupinyRok(pUow, pOrganizacia)
            End Using
        Next

        Me.Vysledok = New Fw.Data.XPCollectionSun(Of Data.tOrganizacieMatSkup)(Uow, False)
        Me.Vysledok.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("Skupina", DevExpress.Xpo.DB.SortingDirection.Ascending))

        Dim pVys As EcoSun.Data.tOrganizacieMatSkup
        For Each p In pVysledok
            For Each s In p.Value
                ' Rows are matched by Skupina and Nazov rather than by object, because each year's
                ' groups come from a different unit of work. For example, group A with 100 this
                ' year and 80 last year becomes one row with Rok 100 and RokPredosly 80.
                pVys = (From v In Me.Vysledok Where v.Skupina = s.Key.Skupina AndAlso v.Nazov = s.Key.Nazov).FirstOrDefault
                If pVys Is Nothing Then
                    pVys = New EcoSun.Data.tOrganizacieMatSkup(Uow)
                    pVys.Skupina = s.Key.Skupina
                    pVys.Nazov = s.Key.Nazov
                    Me.Vysledok.Add(pVys)
                End If

                ' A year in which a group had no sales leaves that column at its default value.
                Select Case p.Key.Typ
                    Case eTypRoku.Aktualny : pVys.Rok = s.Value
                    Case eTypRoku.Predosly : pVys.RokPredosly = s.Value
                    Case eTypRoku.PredoslyPredosly : pVys.RokPredoslyPredosly = s.Value
                End Select
            Next
        Next

        Me.BGridControlVysledok.DataSource = Me.Vysledok
    End Sub

    Private Function VratSkupinyRok(pUow As Data.UnitOfWorkEcoSun, pOrganizacia As Data.tOrganizacia) As Dictionary(Of Data.tKartaSkupina, Decimal)
        Dim pVysledok As New Dictionary(Of Data.tKartaSkupina, Decimal)

        Dim pVE As List(Of Data.tDokladVE)
        Dim pNeviazaneTovaroveSkupiny As Boolean = ADE.Nastavenia.GlobalOasis.NeviazaneTovaroveSkupiny

        Dim pSkupina As Data.tKartaSkupina

        Dim qDoklady As DevExpress.Xpo.XPQuery(Of Data.tDokladVE) = New DevExpress.Xpo.XPQuery(Of Data.tDokladVE)(pUow)
        ' The filter compares Oid values because pOrganizacia belongs to Uow, while this query
        ' runs in pUow.
        pVE = (From d As Data.tDokladVE In qDoklady Where d.Organizacia.Oid = pOrganizacia.Oid AndAlso d.FA).ToList
        For Each DokladVE In pVE
            ' Each document found is cast to tDokladFS to reach its items, so a document of any
            ' other type would throw here.
            For Each Pol As Data.tPolFS In CType(DokladVE, Data.tDokladFS).Polozky
                If Pol.SkladKarta?.Sklad Is Nothing OrElse Pol.SkladKarta?.Katalog Is Nothing Then Continue For

                ' When the setting is on and the warehouse is marked Neviazany, the group comes
                ' from the warehouse card; otherwise it comes from the catalog. For example, with
                ' the setting off, the catalog group is always used.
                pSkupina = If(pNeviazaneTovaroveSkupiny AndAlso Pol.SkladKarta.Sklad.Neviazany, Pol.SkladKarta.KartaSkupina, Pol.SkladKarta.Katalog.KartaSkupina)
                If pSkupina Is Nothing Then Continue For

                If pVysledok.ContainsKey(pSkupina) = False Then pVysledok.Add(pSkupina, 0)
                ' Line totals add up across all documents, so a group appearing on several items
                ' gets their sum.
                pVysledok(pSkupina) += Pol.Spolu
            Next
        Next

        Return pVysledok
    End Function

    Private Sub InicializaciaDesign()
        ' Columns for years that Roky does not yield keep their design captions.
        For Each pRok In Roky()
            Select Case pRok.Typ
                Case eTypRoku.Aktualny : GridColumnRok.Caption = pRok.Rok.ToString
                Case eTypRoku.Predosly : GridColumnPredosly.Caption = pRok.Rok.ToString
                Case eTypRoku.PredoslyPredosly : GridColumnPredoslyPredosly.Caption = pRok.Rok.ToString
            End Select
        Next

        InicializaciaDesign_Anime()
    End Sub

    Private Sub InicializaciaDesign_Anime()
        Dim pTrasitionGrid As New DevExpress.Utils.Animation.Transition() With {.Control = BGridControlVysledok}
        pTrasitionGrid.TransitionType = New DevExpress.Utils.Animation.FadeTransition
        ' Only the fade is shown, because the wait form already tells the user that work is in
        ' progress.
        AnimaciaGrid = New DevExpress.Utils.Animation.TransitionManager With {.ShowWaitingIndicator = False}
        AnimaciaGrid.Transitions.Add(pTrasitionGrid)
    End Sub

#Region "Classes, Enums"

    Private Class clsRok
        ''' <summary>
        ''' Holds the year name, which is later passed to VytvorUOWPodlaRoka and also used as the
        ''' column caption.
        ''' </summary>
        Public Rok As String
        Public Typ As eTypRoku
    End Class

    Private Enum eTypRoku
        <Fw.Data.DescriptionEN("Current")> Aktualny
        <Fw.Data.DescriptionEN("Previous")> Predosly
        <Fw.Data.DescriptionEN("Before previous")> PredoslyPredosly
    End Enum

#End Region

    ''' <summary>
    ''' Iterator definuje rok (aktualny, predosly a prvy predosly, ak existuje).
    ''' Podla tohto sa naplna Grid
    ''' </summary>
    Private Iterator Function Roky() As IEnumerable(Of clsRok)
        Dim qRoky As New DevExpress.Xpo.XPQuery(Of Data.tUctovnyRok)(Me.Uow)
        ' Finds the current year by matching its name against ADE.Rok. If no year matches, the
        ' null-conditional checks below yield nothing at all.
        Dim pRok = (From r In qRoky Where r.Nazov = ADE.Rok Select r).FirstOrDefault
        If pRok IsNot Nothing Then
            Yield New clsRok With {.Rok = pRok.Nazov, .Typ = eTypRoku.Aktualny}
        End If

        ' Each earlier year is reached through the Predosly link of the year before it, so a gap
        ' in that chain ends the sequence.
        If pRok?.Predosly IsNot Nothing Then
            Yield New clsRok With {.Rok = pRok.Predosly.Nazov, .Typ = eTypRoku.Predosly}
        End If

        If pRok?.Predosly?.Predosly IsNot Nothing Then
            Yield New clsRok With {.Rok = pRok.Predosly.Predosly.Nazov, .Typ = eTypRoku.PredoslyPredosly}
        End If
    End Function

End Class
