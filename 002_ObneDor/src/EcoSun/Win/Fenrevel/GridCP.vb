' Lists tDokladCP documents under the title "Cenové ponuky". On load it builds a filter from the
' user's HS, the document types the user may see, and the template flag. It gives the resulting
' server collection to UPanelGridVE, which opens records in EditCP. Each tab page creates its
' child panel only when the page is first initialised, bound to the record selected in
' UPanelGridVE. Closing the form also closes the windows registered under "CP" and "CP_X".
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.ComponentModel
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Public Class GridCP
    Inherits Fw.Win.bXtraForm


    ''' <summary>
    ''' When True, only templates are loaded, whatever mode the form runs in. Subclasses can
    ''' override it to open a template-only list.
    ''' </summary>
    Protected Overridable Property Predlohy As Boolean = False

    ''' <summary>
    ''' Created in GridCP_Load and passed to the RTF panels on the Poznamka and Texty pages. It must
    ''' therefore exist before those pages are initialised.
    ''' </summary>
    Dim VeCol As XPServerCollectionSourceSun

    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.prevadzka

    '* Konstruktor formulara
    '****************************************
    Sub New(lAplikaciaWin As AplikaciaWin) ' konstruktor formulara

        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        ' Quick search is off. The month is kept out of the text, and the year selector is shown
        ' here but hidden again at the end of GridCP_Load.
        UPanelGridVE.UseQuickSearch = False
        UPanelGridVE.RokVisible = True
        UPanelGridVE.NedavatMesiacDoTextu = True
    End Sub

    Private Sub GridCP_Load(sender As Object, e As EventArgs) Handles Me.Load


        UrobNadpisRot("Cenové ponuky", True)

        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)


        Dim HS As CriteriaOperator = Nothing

        ' The HS condition applies only when the user has an HS and NefiltrovatDokladyPodlaHS is
        ' False. The permitted-type condition is then ANDed onto it.
        With CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis

            If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.HS IsNot Nothing AndAlso Not .NefiltrovatDokladyPodlaHS Then
                HS = CriteriaOperator.Parse($"{NameOf(tDokladCP.HS)}=?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.HS.Oid)
            End If

            Dim KriteriumTypDokladov As CriteriaOperator = .DajCriteriaPrePovoleneTypyDokladu(eTpoh.CP, NameOf(tDokladCP.Typ) + ".Oid")

            ' CriteriaOperator.And drops Nothing operands. If there is no HS condition, HS becomes
            ' just the type condition, and if neither applies it stays Nothing.
            If KriteriumTypDokladov IsNot Nothing Then HS = CriteriaOperator.And(HS, KriteriumTypDokladov)


        End With

        Dim Kriterium As CriteriaOperator

#Disable Warning BC42016 ' Nezhodné konverzia medzi  na Integer.
        ' And binds tighter than Or and neither short-circuits, so this reads (vyber And
        ' vPredlohy) Or Predlohy. For example, Predlohy = True in browse mode still selects
        ' templates, while vyber mode without vPredlohy and Predlohy = False does not.
        If RezimFormu = Fw.Win.eFormRezim.vyber And GridFormParam.TypZobrazenia = eTypZobrazenia.vPredlohy Or Predlohy Then
#Enable Warning BC42016 ' Nezhodné konverzia medzi  na Integer.

            ' Only records with Predloha = True. The grid panel is switched into template mode to
            ' match.
            Kriterium = CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladCP.Predloha)), True)

            UPanelGridVE.Predlohy = True

        Else

            ' Ordinary documents: Predloha is null or False, so records with no flag set are
            ' included as well.
            Kriterium = CriteriaOperator.Parse(String.Format("isnull({0}) or {1} = ?", NameOf(tDokladCP.Predloha), NameOf(tDokladCP.Predloha)), False)

        End If

        ' The collection filter is the permission part ANDed with the template part.
        VeCol = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(tDokladCP), CriteriaOperator.And(HS, Kriterium), False)

        ' Overrides the RokVisible = True set in the constructor, so the year selector ends up
        ' hidden once the form has loaded.
        UPanelGridVE.RokVisible = False

        ' UPanelGridVE becomes the parent that every tab panel below binds to. EditCP is the form
        ' type used for its records.
        UPanelGridVE.InitAsParent(VeCol, GetType(EditCP), AplikaciaWin, False, False)

    End Sub

    ''' <summary>
    ''' Runs when a page is first initialised. Each branch adds one panel to the page and binds it
    ''' to a member of the current UPanelGridVE record, such as "Polozky" or "Prilohy". In most
    ''' branches, configuration such as DC_Postfix, ZakazEdit or TpohPanelu is set before
    ''' InitAsChildPanel.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles BXtraTabCenovaPonuka.PageInit

        If page Is BXtraTabPolozky Then

            Dim uPanelGridPol As New uPanelGridPol()


            page.AddPanel(uPanelGridPol, LayNew)
            uPanelGridPol.DC_Postfix = "CP"

            uPanelGridPol.ZakazEdit = True

            uPanelGridPol.TpohPanelu = eTpoh.CP
            uPanelGridPol.InitAsChildPanel(UPanelGridVE, "Polozky", GetType(EditPolVE), AplikaciaWin, False, False)
            uPanelGridPol.SchovajToolbar(False)

        ElseIf page Is BXtraTabSumar Then

            Dim ListoveCislaKn As New uPanelDphZlavy()
            page.AddUserControl(ListoveCislaKn, Nothing)
            ListoveCislaKn.InitAsGridChild(UPanelGridVE)

        ElseIf page Is BXtraTabDPH Then

            Dim uPanelGridDPH As New uPanelGridDPH

            page.AddPanel(uPanelGridDPH, LayNew)

            uPanelGridDPH.InitAsChildPanel(UPanelGridVE, "DphPolozky", GetType(EditDph), AplikaciaWin, False, False)

        ElseIf page Is BXtraTabPrilohy Then

            Dim uPanelGridFileFinet As New uPanelGridFileEcoSun()
            page.AddPanel(uPanelGridFileFinet, LayNew)

            uPanelGridFileFinet.InitAsChildPanel(UPanelGridVE, "Prilohy", Nothing, AplikaciaWin, False, False)

        ElseIf page Is BXtraTabDokladyOPF Then

            Dim uPanelGridODPFV As New uPanelGridODPFV()

            uPanelGridODPFV.DC_Postfix = "OD"

            uPanelGridODPFV.SchovajToolbar(False)

            page.AddPanel(uPanelGridODPFV, LayNew)

            uPanelGridODPFV.InitAsChildPanel(UPanelGridVE, "DokladOD", Nothing, AplikaciaWin, False, False)

        ElseIf page Is BXtraTabPoznamka Then

            Dim RtfMemoEdit As New Fw.Win.RTFpanel
            page.AddUserControl(RtfMemoEdit, Nothing)
            ' Binds the RTF editor to the Poznamka field through VeCol rather than through a child
            ' path.
            RtfMemoEdit.InitAsGridChild(UPanelGridVE, VeCol, "Poznamka", AplikaciaWin)
            RtfMemoEdit.SablonaKluc = "Hlavicka"

        ElseIf page Is BXtraTabTexty Then

            Dim uPanelDvaTexty As New uPanelDvaTexty
            page.AddUserControl(uPanelDvaTexty, Nothing)
            ' Two editors on one page, for the TextVrchny and TextSpodny fields of the same
            ' record. Both use the "Hlavicka" template key.
            uPanelDvaTexty.RtFpanelVrchny.InitAsGridChild(UPanelGridVE, VeCol, "TextVrchny", AplikaciaWin)
            uPanelDvaTexty.RtFpanelSpodny.InitAsGridChild(UPanelGridVE, VeCol, "TextSpodny", AplikaciaWin)
            uPanelDvaTexty.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            uPanelDvaTexty.RtFpanelSpodny.SablonaKluc = "Hlavicka"

        ElseIf page Is TabPageUdalostiDokladu Then
            Dim uPanelGridUdalostDokladu As New uPanelGridUdalostDokladu

            page.AddPanel(uPanelGridUdalostDokladu, LayNew)

            uPanelGridUdalostDokladu.ZakazEdit = True
            uPanelGridUdalostDokladu.InitAsChildPanel(UPanelGridVE, "UdalostiDokladu", Nothing, AplikaciaWin, False, False)
            uPanelGridUdalostDokladu.SchovajToolbar(False)

        ElseIf page Is BXtraTabUlohy Then

            Dim uPanelGridUloha As New uPanelGridUloha

            page.AddPanel(uPanelGridUloha, LayNew)

            uPanelGridUloha.DC_Postfix = "CP"

            uPanelGridUloha.InitAsChildPanel(UPanelGridVE, "Ulohy", Nothing, AplikaciaWin, False, False)

        ElseIf page Is BXtraTabParametre Then


            Dim uPanelGridParameterPolozka As New uPanelGridParameterPolozka

            page.AddPanel(uPanelGridParameterPolozka, LayNew)
            uPanelGridParameterPolozka.InitAsChildPanel(UPanelGridVE, "Parametre", Nothing, AplikaciaWin, False, False)

            ' The double-click flags are set after binding, and InitColumns is called last.
            uPanelGridParameterPolozka.NechcemNovyDvojklik = True
            uPanelGridParameterPolozka.NieBaseGridDvojklik = True

            uPanelGridParameterPolozka.InitColumns()

        End If

    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabCenovaPonuka.InitVisibility
        ' The DPH tab is shown only when AplikaciaData.PlatcaDPH is True.
        BXtraTabDPH.Visibility = AplikaciaData.PlatcaDPH
    End Sub


    Private Sub uPanelGridVe_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Fw.Base.Systemove.IsDesignMode Then Return

    End Sub

    Private Sub GridVE_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

        ' Closes the windows registered under both the "CP" and "CP_X" keys when this list closes.
        AplikaciaWin.PozatvarajOkna("CP")
        AplikaciaWin.PozatvarajOkna("CP_X")

    End Sub

End Class
End Namespace
