' Drives the equipment edit form's behaviour. Tab pages are filled on their first init with grid
' panels, each bound to a named collection of the edited object. The service-plan and tasks panels
' are fields because other handlers reach them after their tab is built. Row-count changes in the
' plan grid re-evaluate the generate button, and a successful generation disables that button and
' refreshes the tasks grid. Two checkboxes restyle the details group and show or hide the
' technician field.
Option Compare Text

Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Partial Public Class EditZariadenie
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private Sub BTextEditEvidencneCislo_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditEvidencneCislo.EditValueChanged

    End Sub

    ' Declared here once (EditZariadenie.2.vb declared them again); field initializers run right after MyBase.New,
    ' so both panels exist before InitializeComponent and InitProperties.
    Private WithEvents panelPlanServisu As New uPanelGrid
    Private WithEvents panelGridUlohy As New uPanelGridUloha

    ''' <summary>
    ''' Fires on every change in the plan grid's row count. Adding the first plan row or deleting
    ''' the last one switches the generate button on or off, through the same rule used elsewhere.
    ''' </summary>
    Private Sub EditZariadenie_OnPlanServisuChanged() Handles panelPlanServisu.GridRowCountChanged
        BSimpleButtonGenerujPS.Enabled = NastavDostupnost()
    End Sub

    ''' <summary>
    ''' The DesignMode guard keeps the designer from building panels with no edit object. Every
    ''' other case binds a fresh or field panel to one property of EditObject.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If DesignMode Then Exit Sub
        Select Case page.Name
            Case BXtraTabPagePoznamka.Name
                Dim lPoznamka As New RTFpanel
                BindXpoRtfPanel(lPoznamka, NameOf(TZariadenie.Poznamka))
                page.AddUserControl(lPoznamka, Nothing)

            Case BXtraTabPagePripady.Name
                Dim lPanelGridPripady As New uPanelGridProjekt
                lPanelGridPripady.InitAsChildEdit(EditObject, TZariadenie.Fields.Pripady.PropertyName, Nothing, AplikaciaWin, True)
                page.AddPanel(lPanelGridPripady, LayNew)

            Case BXtraTabPageUlohy.Name
                ' This uses the field instance instead of a new one, so the generate handler can
                ' refresh it later. That refresh works even if this tab was never opened, because
                ' the field is created with the form.
                page.AddPanel(panelGridUlohy, LayNew)
                panelGridUlohy.InitAsChildEdit(EditObject, NameOf(TZariadenie.Ulohy), Nothing, AplikaciaWin, False)

            Case BXtraTabPageVykaz.Name
                Dim lPanelGridVykaz As New uPanelGridPraca
                lPanelGridVykaz.InitAsChildEdit(EditObject, NameOf(TZariadenie.Prace), Nothing, AplikaciaWin, True)
                page.AddPanel(lPanelGridVykaz, LayNew)

            Case BXtraTabPagePrilohy.Name
                Dim lPanelGridPrilohy As New uPanelGridFileEcoSun
                lPanelGridPrilohy.InitAsChildEdit(EditObject, TZariadenie.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin)
                page.AddPanel(lPanelGridPrilohy, LayNew)


            Case BXtraTabPagePlanServisu.Name
                panelPlanServisu.DC_Postfix = "PS"
                page.AddPanel(panelPlanServisu, LayNew)
                panelPlanServisu.InitAsChildEdit(EditObject, NameOf(TZariadenie.PlanServisu), GetType(EditPlanServisu), AplikaciaWin)

            Case BXtraTabPageMaterial.Name
                Dim lGridMaterial As New uPanelGridMaterial
                lGridMaterial.RokProperty = NameOf(TZariadenie.RokPolFS)
                lGridMaterial.ZakazEdit = True
                lGridMaterial.DC_Postfix = "material"
                page.AddPanel(lGridMaterial, LayNew)
                lGridMaterial.InitAsChildEdit(EditObject, NameOf(TZariadenie.PolFS), Nothing, AplikaciaWin)

            Case BXtraTabPagePocitadla.Name
                Dim p As New uPanelGrid
                page.AddPanel(p, LayNew)
                p.InitAsChildEdit(EditObject, NameOf(TZariadenie.Pocitadla), GetType(EditPocitadlo), AplikaciaWin, True)
        End Select
    End Sub

    ''' <summary>
    ''' Despite its name, this handler listens to BCheckEditVPoruche, so a checked box means the
    ''' equipment is in fault.
    ''' </summary>
    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditVPoruche.CheckedChanged
        SetFormPodlaStavu(BCheckEditVPoruche.Checked)
    End Sub

    ''' <summary>
    ''' Both branches set the caption, colour and image. Unchecking therefore fully undoes the fault
    ''' styling instead of leaving a red caption or a stale image.
    ''' </summary>
    Private Sub SetFormPodlaStavu(ByVal lVPoruche As Boolean)
        If lVPoruche Then
            GroupPodrobnosti.Text = My.Resources.Resources.Podrobnosti_neschopné_prevádzk
            GroupPodrobnosti.AppearanceGroup.ForeColor = System.Drawing.Color.Red
            GroupPodrobnosti.CaptionImage = My.Resources.Resources.zmeskane
        Else
            GroupPodrobnosti.Text = My.Resources.Resources.Podrobnosti
            GroupPodrobnosti.AppearanceGroup.ForeColor = System.Drawing.Color.Black
            GroupPodrobnosti.CaptionImage = Nothing
        End If
    End Sub

    Private Sub BSimpleButtonGenerujPS_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerujPS.Click
        DirectCast(EditObject, TZariadenie).GenerujPlanServisu()
        ' Vygenerovane is the only success test here, so zero generated items shows a warning and
        ' leaves the button enabled for another try.
        If DirectCast(EditObject, TZariadenie).Vygenerovane > 0 Then
            BSimpleButtonGenerujPS.Enabled = False
            ObneDor.Fw.Win.Info.Oznam(My.Resources.Resources.Plán_servisu_bol_vygenerovaný)
            ' This selects the page by position, not by name, so reordering the tab pages changes
            ' which page opens.
            BXtraTabControl1.SelectedTabPageIndex = 2
            panelGridUlohy.RefreshDataOdParenta()
        Else
            ObneDor.Fw.Win.Info.Vystraha(My.Resources.Resources.Nebol_vygenerovaný_žiadny_plán)
        End If
    End Sub

    ''' <summary>
    ''' True only while no plan tasks have been generated and the plan has rows. For example, 3 rows
    ''' and nothing generated gives True, while 0 rows or already generated tasks gives False.
    ''' </summary>
    Private Function NastavDostupnost() As Boolean
        Return CType(EditObject, TZariadenie).MaVygenerovaneUlohyServisnehoPlanu = False AndAlso CType(EditObject, TZariadenie).PlanServisu.Count > 0
    End Function

    Private Sub BCheckEditSledovatUdrzbu_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditSledovatUdrzbu.EditValueChanged
        NastavTechnikaCmms()
    End Sub
    ''' <summary>
    ''' The technician field's visibility follows the checkbox's current state, so calling this
    ''' again with the same state does nothing.
    ''' </summary>
    Private Sub NastavTechnikaCmms()
        If BCheckEditSledovatUdrzbu.Checked Then
            layTechnikCmms.ContentVisible = True
        Else
            layTechnikCmms.ContentVisible = False
        End If
    End Sub

End Class
