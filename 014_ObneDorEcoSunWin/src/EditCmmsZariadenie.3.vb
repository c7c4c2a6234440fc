' Provides the edit form for a tZariadenie record. On load it sets the buttons and fills the
' location lookup, filtered by ParentKontakt. Each tab page builds its own grid or text panel in
' PageInit, bound to a child collection or property of EditObject. The warranty end date is
' recalculated whenever its start date or month count is validated. The generate button is enabled
' only while plan definitions exist, and it fills the collection shown on the planned-maintenance
' tab.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports Fw = ObneDor.Fw
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditCmmsZariadenie
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Builds the caption from STR_Zariadenie, adding " / " and a name for each lookup that has a
    ''' value, for example "base / OrgName / PrevName" when both are set.
    ''' </summary>
    Private Sub SetFormText()
        Text = STR_Zariadenie
        If MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            ' The lookup's EditValue is assigned straight to tOrganizacia, so it must hold the
            ' object itself, not a key.
            Dim lOrg As tOrganizacia = BGridLookUpEditXnoOrganizacia.EditValue
            Text &= " / " & lOrg.Nazov
        End If
        If MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim lPrev As tPrevadzka = BGridLookUpEditXnoPrevadzka.EditValue
            Text &= " / " & lPrev.Nazov
        End If
    End Sub

    Private Sub frmEditAktivita_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The DesignMode guard keeps the designer from creating data collections; the premises
        ' lookup is then hidden together with its layout item.
        If Not DesignMode Then
            LoadInitControls()

            SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItem22)
        End If
    End Sub

    Public Sub LoadInitControls()

        NastavTlacitka()

        ' With no ParentKontakt, the parameter is Nothing, so Organizacia is compared with a null
        ' value; otherwise only locations whose Organizacia Oid equals the parent's are listed.
        If ParentKontakt Is Nothing Then
            BLookUpEditXnoUmiestnenie.Properties.DataSource = New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie),
                                                                                  CriteriaOperator.Parse("Organizacia=?", Nothing))
        Else
            BLookUpEditXnoUmiestnenie.Properties.DataSource = New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie), CriteriaOperator.Parse("Organizacia.Oid=?", ParentKontakt.Oid))
        End If

        ' This runs after the caption is set, so the Brarotor text replaces it.
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Brarotor Then
            ' Runs only when SpolocneAppData.Brarotor is set. The DirectCast requires
            ' AplikaciaData to be an AplikaciaDataEcosun, or it throws InvalidCastException.
            Text = DirectCast(AplikaciaData, AplikaciaDataEcosun).DajTextBrarotor(Text, "Obrazovka")
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim currentVersion As String = DirectCast(sender, bLayoutControl).LayoutVersion
        ' A saved layout is discarded for the default only when its version differs and the
        ' current version is "2" or "3"; any other version keeps the upgraded layout.
        If e.PreviousVersion <> currentVersion Then
            Select Case currentVersion
                Case "2", "3"
                    BLayoutControl1.RestoreDefaultLayout()
            End Select
        End If
    End Sub

    Private Sub NastavZaruku()
        ' EndCurrentEdit pushes pending control values into EditObject first; without it the
        ' calculation would use the previous start date or month count.
        BindingContext(EditCollection).EndCurrentEdit()
        ' AddMonths clamps the day, so a start on the 31st plus one month ends on the last day of
        ' a shorter following month.
        BDateEditZarukaKoniec.EditValue = DirectCast(EditObject, tZariadenie).ZarukaZaciatok.AddMonths(DirectCast(EditObject, tZariadenie).Zaruka)
        BDateEditZarukaKoniec.Refresh()
    End Sub

    ''' <summary>
    ''' Both validated handlers recalculate, so the end date follows a change to either input.
    ''' </summary>
    Private Sub BDateEditZarukaZaciatok_Validated(sender As Object, e As EventArgs) Handles BDateEditZarukaZaciatok.Validated
        NastavZaruku()
    End Sub

    Private Sub BCalcEditZaruka_Validated(sender As Object, e As EventArgs) Handles BCalcEditZaruka.Validated
        NastavZaruku()
    End Sub

    ''' <summary>
    ''' Kept as a WithEvents field, unlike the other tab panels, so its row-count event can drive
    ''' the generate button.
    ''' </summary>
    Private WithEvents panelPlanUdrzby As New uPanelGridDefinicaPlanuUdrzby()

    Private Sub EditCmmsZariadenie_OnPlanUdrzbyChanged() Handles panelPlanUdrzby.GridRowCountChanged
        ' Reads the object's own DefiniciaPlanuUdrzby collection, not the grid rows.
        BSimpleButtonGenerujPU.Enabled = CType(EditObject, tZariadenie).DefiniciaPlanuUdrzby.Count > 0
    End Sub

    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If Me.DesignMode Or IsNothing(page) Then
            Return
        End If
        ' Content is chosen by page name, and a name with no matching case adds nothing. Each
        ' InitAsChildEdit gets the child collection property name and the editor form type; the
        ' material and attachment pages pass Nothing as the editor.
        Select Case page.Name
            Case BXtraTabPagePoruchy.Name
                Dim panel As uPanelGridPoruchy
                panel = New uPanelGridPoruchy
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(EditObject, "CmmsPoruchy", GetType(EditPoziadavka), AplikaciaWin, True, Nothing, True)
            Case BXtraTabPagePlanovanaUdrzba.Name
                Dim panel As uPanelGridPlanovanieUdrzby
                panel = New uPanelGridPlanovanieUdrzby
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(EditObject, "CmmsPlanyUdrzby", GetType(EditPlanovanieUdrzby), AplikaciaWin, True, Nothing, True)
            Case BXtraTabPageVykony.Name
                Dim panel As uPanelGridVykony
                panel = New uPanelGridVykony
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(EditObject, "CmmsVsetkyVykony", GetType(EditPlanovanieUdrzby), AplikaciaWin, True, Nothing, True)
            Case BXtraTabPagePoznamka.Name
                Dim panel As RTFpanel
                panel = New RTFpanel
                page.AddUserControl(panel, Nothing)
                ' The note is an RTF control bound to the Poznamka property rather than a grid
                ' panel.
                BindXpoRtfPanel(panel, "Poznamka")
            Case BXtraTabPageVykaz.Name
                Dim panel As uPanelGridPraca
                panel = New uPanelGridPraca
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(EditObject, "Prace", GetType(EditPracaVykaz), AplikaciaWin, True, Nothing, True)
            Case BXtraTabPagePrilohy.Name
                Dim panel As uPanelGridFileEcoSun
                panel = New uPanelGridFileEcoSun
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(EditObject, tZariadenie.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
            Case BXtraTabPagePlanUdrzby.Name
                page.AddPanel(panelPlanUdrzby, LayNew)
                panelPlanUdrzby.InitAsChildEdit(EditObject, "DefiniciaPlanuUdrzby", GetType(EditDefiniciaPlanuUdrzby), AplikaciaWin, True, Nothing, True)
            Case BXtraTabPageSmennost1.Name
                Dim panel As uPanelGridSmennost
                panel = New uPanelGridSmennost
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(EditObject, "Smennost", GetType(EditSmennost), AplikaciaWin, True, Nothing, True)
            Case BXtraTabPageMaterial1.Name
                Dim panel As uPanelGridMaterial
                panel = New uPanelGridMaterial
                ' These settings are applied before AddPanel and InitAsChildEdit run.
                panel.RokProperty = "RokPolFS"
                panel.ZakazEdit = True
                panel.DC_Postfix = "material"
                page.AddPanel(panel, LayNew)
                panel.InitAsChildEdit(EditObject, "PolFS", Nothing, AplikaciaWin, True, Nothing, True)
        End Select
    End Sub

    Private Sub BCheckEditVPoruche_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditVPoruche.CheckedChanged
        SetFormPodlaStavu(BCheckEditVPoruche.Checked)
    End Sub
    ''' <summary>
    ''' Checked shows the warning caption in red with an image; unchecked restores the plain black
    ''' caption.
    ''' </summary>
    Private Sub SetFormPodlaStavu(lVPoruche As Boolean)
        If lVPoruche Then
            GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky)"
            GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Red
            GroupPodrobnosti.CaptionImage = My.Resources.zmeskane
        Else
            GroupPodrobnosti.Text = "Podrobnosti"
            GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
            GroupPodrobnosti.CaptionImage = Nothing
        End If
    End Sub

    Private Sub BSimpleButtonGenerujPU_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerujPU.Click
        If Not Info.Yn("Vygenerovať plán údržby?") Then Return

        ' Selecting the tab first lets its PageInit build the panel and makes SelectedTabPageIndex
        ' point at it. Controls(0) must then be that uPanelGridPlanovanieUdrzby.
        BXtraTabControl1.SelectedTabPage = BXtraTabPagePlanovanaUdrzba

        Dim panel As uPanelGridPlanovanieUdrzby = BXtraTabControl1.TabPages(BXtraTabControl1.SelectedTabPageIndex).Controls(0)
        Dim colPlanUdrzby As XPCollectionSun(Of tUloha) = panel.DataSource
        Dim zariadenie As tZariadenie = CType(EditObject, tZariadenie)
        zariadenie.GenerujPlanovanieUdrzby(colPlanUdrzby)
        ' A positive Vygenerovane reports generated and expected counts, for example "(3/5)"; zero
        ' shows a warning instead.
        If zariadenie.Vygenerovane > 0 Then
            Info.Oznam($"Plán údržby bol úspešne vygenerovaný ({zariadenie.Vygenerovane}/{zariadenie.MaVygenerovat})")
        Else
            Info.Vystraha("Plán údržby nebol vygenerovaný")
        End If
    End Sub
End Class
