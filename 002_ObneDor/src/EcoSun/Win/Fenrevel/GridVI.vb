' Shows internal-issue documents (tDokladVI) in a server-mode grid with detail tabs that follow
' the selected row. The constructor sets up the main panel, and Load builds a filter from the
' user's HS and allowed document types. Load then opens the collection and hands both the
' collection and the filter to UPanelGridVI, with EditVI as the editor. Tab pages build their
' panels on PageInit and bind them to UPanelGridVI, and text tabs also reuse the collection that
' Load created. InitVisibility switches tabs on or off from module settings, and closing the form
' closes windows kept under the VI keys.
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel

Namespace EcoSun.Win.Fenrevel
Public Class GridVI
    Inherits ObneDor.Fw.Win.bXtraForm
    ''' <summary>
    ''' Set only in Load; the Poznamka and Texty tabs pass it to their RTF panels, so they need Load
    ''' to have run first, otherwise they get Nothing.
    ''' </summary>
    Private VeCol As XPServerCollectionSourceSun
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.FENREVEL_VI

    ''' <summary>
    ''' Returns AplikaciaData as the EcoSun-specific type, so Nastavenia and Licencie can be reached
    ''' without a cast at each use.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.UPanelGridVI.UseQuickSearch = False
        Me.UPanelGridVI.RokVisible = True
        Me.UPanelGridVI.NedavatMesiacDoTextu = True
    End Sub

    Private Sub GridVI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrobNadpisRot("Interný výdaj", True)
        Dim Uow = New UnitOfWorkEcoSun(AplikaciaData)

        ' Stays Nothing, meaning no restriction, when the user has no HS or the setting turns HS
        ' filtering off.
        Dim lFiltr As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim nas = ADE.Nastavenia.UzivatelOasis
        If ADE.Nastavenia.Uzivatel.HS IsNot Nothing AndAlso nas.NefiltrovatDokladyPodlaHS = False Then
            ' For example, a user whose HS has Oid 7 gets "HS=?" with 7, which shows only that
            ' HS's documents.
            lFiltr = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "HS"), ADE.Nastavenia.Uzivatel.HS.Oid)
            ' With ElneNex, documents with no HS also pass, alongside those of the user's own HS.
            If Me.AplikaciaData.SpolocneAppData.ElneNex Then
                lFiltr = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? or isnull({1})", "HS", "HS"), ADE.Nastavenia.Uzivatel.HS.Oid)
            End If

        End If
        Dim lFiltrTypuDokl = nas.DajCriteriaPrePovoleneTypyDokladu(eTpoh.VI, "Typ.Oid")
        ' DevExpress CriteriaOperator.And skips Nothing operands, so if there is no HS filter the
        ' result is just the type filter.
        If lFiltrTypuDokl IsNot Nothing Then lFiltr = DevExpress.Data.Filtering.CriteriaOperator.And(lFiltr, lFiltrTypuDokl)

        ' Server-mode source for tDokladVI. The combined filter is passed here, so rows outside it
        ' are never loaded.
        VeCol = New XPServerCollectionSourceSun(Uow, GetType(tDokladVI), lFiltr, False)
        Me.UPanelGridVI.RokVisible = False
        Me.UPanelGridVI.GridID = "VI"
        Me.UPanelGridVI.defVolbaTlacak = 101

        ' The same criteria go to the panel, so what it shows matches the rows the source actually
        ' loads.
        UPanelGridVI.CriteriaViditelnost = lFiltr
        ' Registers EditVI as the editor type the panel opens for documents in this grid.
        Me.UPanelGridVI.InitAsParent(VeCol, GetType(EditVI), Me.AplikaciaWin, False, False)
    End Sub

    ''' <summary>
    ''' Each branch creates a panel for one tab and binds it to UPanelGridVI through a data member
    ''' name, such as "Polozky" or "Sarze". A page that matches no branch stays empty.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles XtraTabControl1.PageInit
        If page Is TabPagePolozky Then
            Dim panel As New uPanelGridPol
            page.AddPanel(panel, LayNew)
            panel.DC_Postfix = "VI"
            panel.ZakazEdit = True
            ' With Rallevik, item rows open in the supplementary-data editor and the toolbar is
            ' hidden. Otherwise the standard item editor is used with the toolbar shown.
            If AplikaciaData.SpolocneAppData.Rallevik Then
                panel.InitAsChildPanel(UPanelGridVI, "Polozky", GetType(EditPolDoplnujuceUdajeVI), AplikaciaWin, False, False)
                panel.SchovajToolbar(True)
            Else
                panel.InitAsChildPanel(UPanelGridVI, "Polozky", GetType(EditPolVI), AplikaciaWin, False, False)
                panel.SchovajToolbar(False)
            End If

        ElseIf page Is TabPageObjednavky Then
            Dim panel As New uPanelGridObjednavkyFS
            panel.DC_Postfix = "VI"
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(UPanelGridVI, "Objednavky", Nothing, AplikaciaWin, False, False)
            panel.SchovajToolbar(False)

        ElseIf page Is TabPagePrilohy Then
            Dim panel As New uPanelGridFileEcoSun
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(UPanelGridVI, "Prilohy", Nothing, AplikaciaWin, False, False)

        ElseIf page Is TabPagePoznamka Then
            Dim panel As New RTFpanel
            page.AddUserControl(panel, Nothing)
            ' Binds to the shared VeCol and the "Poznamka" field of the current row.
            panel.InitAsGridChild(UPanelGridVI, VeCol, "Poznamka", AplikaciaWin)
            panel.SablonaKluc = "Hlavicka"

        ElseIf page Is TabPageTexty Then
            Dim panel As New uPanelDvaTexty
            page.AddUserControl(panel, Nothing)
            ' The two RTF editors bind to different fields of the same row but use the same
            ' template key.
            panel.RtFpanelVrchny.InitAsGridChild(UPanelGridVI, VeCol, "TextVrchny", AplikaciaWin)
            panel.RtFpanelSpodny.InitAsGridChild(UPanelGridVI, VeCol, "TextSpodny", AplikaciaWin)
            panel.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            panel.RtFpanelSpodny.SablonaKluc = "Hlavicka"

        ElseIf page Is TabPageKontacia Then
            Dim lPanel = New uPanelGridKontacie
            lPanel.DC_Postfix = "SKL"
            page.AddPanel(lPanel, LayNew)
            ' This tab reads its data from the "GetKontacieSkl" member and uses the SKL postfix,
            ' unlike the other tabs, which use VI.
            lPanel.InitAsChildPanel(Me.UPanelGridVI, "GetKontacieSkl", Nothing, Me.AplikaciaWin, False, False)

        ElseIf page Is TabPageSarze Then
            Dim panel As New uPanelGridSarza
            panel.DC_Postfix = "VI"
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridVI, "Sarze", Nothing, Me.AplikaciaWin, False, False)
            panel.jePrezeraciMod = True

        ElseIf page Is TabPagePozicie Then
            Dim panel As New uPanelGridSkladovePozicie
            panel.DC_Postfix = "VI"
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridVI, "SkladovePozicie", Nothing, Me.AplikaciaWin, False, False)
            panel.jePrezeraciMod = True

        ElseIf page Is tabUdalostiDokladu Then
            Dim panel As New uPanelGridUdalostDokladu
            page.AddPanel(panel, LayNew)
            panel.ZakazEdit = True
            panel.InitAsChildPanel(Me.UPanelGridVI, "UdalostiDokladu", Nothing, Me.AplikaciaWin, False, False)
            panel.SchovajToolbar(False)
        End If
    End Sub

    ''' <summary>
    ''' Closes every window the application keeps under "VI" and "VI_X" when this grid closes.
    ''' </summary>
    Private Sub GridVE_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        AplikaciaWin.PozatvarajOkna("VI")
        AplikaciaWin.PozatvarajOkna("VI_X")
    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles XtraTabControl1.InitVisibility
        ' VB's And evaluates all three conditions every time. The tab shows only when the module
        ' is visible, the user has Writer access to FENREVEL_Uctovanie, and AppJU is off.
        TabPageKontacia.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyUctovanie") And AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.Writer And ADE.Licencie.AppJU = False
        ' Each of these tabs depends on a single module-visibility key, with no access check.
        TabPageSarze.Visibility = AplikaciaData.DajViditelnost("FenrevelModulySarze")
        TabPagePozicie.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyViacnasobnePozicie")
    End Sub

    ''' <summary>
    ''' Returns False for any name found in either array and True for anything else. For example,
    ''' "BarButtonItemNovy" gives False, while an unlisted name gives True. Matching is exact and
    ''' case-sensitive.
    ''' </summary>
    Private Function MozemSchovatItem(itemName As String) As Boolean
        Dim schovatItemNaTooBare() As String = {"BarButtonItemMenu", "BarButtonItemNovy", "BarButtonItemOprava", "BarButtonItemVymaz", "BarSubItemTlac",
                                                "BarButtonItemFind", "BarCheckItemFilter", "BarButtonItemMail", "BarButtonItemNastavenia",
                                                "BarSubItemDalsie", "BarSubItemFunkcieBase"}
        Dim schovatItemNaBarePrePostingAnd() As String = {"BarButtonItemDoplnujuceUdaje", "BarButtonItemNahratDoplnkoveUdaje", "BarButtonItemRozdelitPolozku"}

        If schovatItemNaTooBare.Contains(itemName) OrElse schovatItemNaBarePrePostingAnd.Contains(itemName) Then Return False
        Return True
    End Function


End Class
End Namespace
