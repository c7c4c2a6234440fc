' Edits a tDokladPDFD document on top of EditDokladExterny. The parameterized constructor points
' the base class's p-prefixed fields at this form's designer controls, binds a few extra document
' properties, and then filters the document-type lookup by a movement-type code taken from the
' document. Tab pages are filled lazily in PageInit, and each branch hosts a grid or text panel
' bound to a named member of EditObject. Load copies VAT dates from the first VAT line and may set
' Dobropis. Shown then sets captions, the window title and the display format of the invoice
' number.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty
Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPDFD

    Inherits EditDokladExterny

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Typed view of EditObject. The conversion is implicit, so a different object type fails only
    ''' when this property is read.
    ''' </summary>
    Public ReadOnly Property EditDokladPDFD() As tDokladPDFD
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Exposes the same edited object through its tDokladPDF base type, which is the form base code
    ''' works with.
    ''' </summary>
    Public Overrides Function EditDokladPDF() As tDokladPDF
        Return CType(EditDokladPDFD, tDokladPDF)
    End Function


    ''' <summary>
    ''' InitProperties runs before InitBaseControls, so the p-prefixed fields already refer to this
    ''' form's controls when the base initialization runs.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        Call InitializeComponent()

        InitProperties()

        Call InitBaseControls()
        BarBackgroundColor = Konstanty.BackColorPDFD

        ' Tdba stays 0 when the document has no Typ. It also stays 0 when DajKodPDFF returns 0,
        ' and both cases fall back to 300. For example, Typ Nothing gives Tdba 0, then 300, and
        ' the criteria match TypPohybu.Kod = 300.
        Dim Tdba As Integer
        If EditDokladPDFD.DokladPFD.Typ IsNot Nothing Then Tdba = CType(EditObject, tDokladPDF).DajKodPDFF(EditDokladPDFD.DokladPFD.Typ.TypPohybu.Kod)
        If Tdba = 0 Then Tdba = 300
        ' The ? placeholders are filled positionally, led.Tpoh first and Tdba second.
        CriteriaTypDokladu = DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Tpoh =? and TypPohybu.Kod =?", led.Tpoh, Tdba)
        pXPCollectioPreTypDokladu.Criteria = CriteriaTypDokladu
        ' Set only after the lookup criteria are in place, as the last step of construction.
        Nacitane = True
    End Sub

    ''' <summary>
    ''' Maps designer controls onto the base class fields and binds the remaining document
    ''' properties by name. The bound names are strings and must match the document's property names
    ''' exactly.
    ''' </summary>
    Private Sub InitProperties()
        pBImageComboDphVypocet = BImageComboDphVypocet
        pSplitterItemPolozky = SplitterItemPolozky
        pbLookUpTypDokladu = BLookUpTypDokladu
        pbTextEditPopis = BTextEditPopis
        pXtraTabControl = XtraTabControl1
        pTabPagePolozky = TabPagePolozky
        pBCheckEditDobropis = BCheckEditDobropis
        pBLookUpEditXpcHS = BLookUpEditXpcHS
        pBSearchLookUpEditOrganizacia = BSearchLookUpEditOrganizacia
        pBSearchLookUpEditZakazka = BSearchLookUpEditZakazka
        pBTextEditICO = BTextEditICO
        pBLookUpEditXpcMena = BLookUpEditMena
        pbButtonEditKurz = ButtonEditKurz
        pLayoutCMZaklad = LayoutCMZaklad
        pLayoutCMCelkom = LayoutCMCelkom
        pBTextEditZaklad = BTextEditZaklad
        pBTextEditCelkom = BTextEditCelkom
        pBTextEditCMZaklad = BTextEditCMZaklad
        pBTextEditCMCelkom = BTextEditCMCelkom
        pBLookUpEditBankovyUcet = BLookUpEditBankovyUcet
        pBLookUpEditUcet = BLookUpEditUcetFA
        ' BDateEditDatUctPln serves as both pBDateEditDatum and pBDateEditDatumKurzu below, while
        ' the VAT rate date comes from BDateEditDatDanPln.
        pBDateEditDatum = BDateEditDatUctPln
        pBLookUpEditICDPH = BLookUpEditICDPH
        pBTextEditVlICDPH = BTextEditVlICDPH
        pBTextEditCOP = BTextEditCOP
        pbSearchLookUpPartner = BSearchLookUpPartner
        pbLookUpEditVytvoril = BLookUpEditVytvoril
        pbLookUpEditZodpovedny = BLookUpEditZodpovedny
        pBDateEditDatumKurzu = BDateEditDatUctPln
        pBDateEditDatumKurzuDPH = BDateEditDatDanPln

        BindXpoTextEdit(BDateEditDatDanPln, "DatumDanPln")
        BindXpoTextEdit(BTextEditCisloFA, "CisloFa")
        BindXpoTextEdit(BDateEditDatumV, "DatumV")
        BindXpoTextEdit(BTextEditKV, "CisloKV")
        BindXpoTextEdit(BTextEditVS, "VS")
        pBDateEditDatumVykaz = BDateEditDphVykaz
        pBDateEditDatumKV = BDateEditDphKV

        InitPanels()
    End Sub

    ''' <summary>
    ''' Only delegates to the base. It is kept as an override point.
    ''' </summary>
    Public Overrides Sub InitPanels()
        mybase.InitPanels()
    End Sub


    Public Overrides Sub NastavDualneCheckBoxy()
        mybase.NastavDualneCheckBoxy()
    End Sub

    ''' <summary>
    ''' Builds a tab's contents when that page is initialized. Each panel gets its DC_Postfix before
    ''' InitAsChildEdit and is bound to the EditObject member named in that call.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles XtraTabControl1.PageInit
        If page Is TabPagePolozky Then
            puPanelGridPol = New uPanelGridPol()
            InitpuPanelGridPol()
            puPanelGridPol.DC_Postfix = "PDFD"
            ' Items come from elsewhere, so the items grid offers no New action.
            puPanelGridPol.NovyDisabled = True
            page.AddPanel(puPanelGridPol, LayNew)
            puPanelGridPol.InitAsChildEdit(EditObject, "PolozkyBase", GetType(EditPolPDFD), AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPageSumarDph Then
            puPanelVycislenieDPH = New uPanelVycislenieDPH
            page.AddUserControl(puPanelVycislenieDPH, Nothing)
            InitPanelSumarDph()
        ElseIf page Is TabPageDph Then
            Dim panel As New uPanelGridDPH
            panel.DC_Postfix = "PDFD"
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "DphPolozky", GetType(EditDph), AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabPageUhrady Then
            Dim upanelGrid As New uPanelGridVyuctovaniePreddavku
            ' Settlement rows are shown read-only: edit, new, delete and the double-click that
            ' would create a record are all turned off.
            upanelGrid.OpravaDisabled = True
            upanelGrid.NovyDisabled = True
            upanelGrid.DC_Postfix = "PDFD"

            upanelGrid.VymazDisabled = True
            upanelGrid.NechcemNovyDvojklik = True

            upanelGrid.InitAsChildEdit(EditObject, "Vysporiadanie", Nothing, AplikaciaWin, True, Nothing, True)
            page.AddPanel(upanelGrid, LayNew)
        ElseIf page Is TabPageKontacia Then
            Dim panel As New uPanelGrid
            ' This grid uses the "FA" postfix rather than "PDFD", unlike the other grids here.
            panel.DC_Postfix = "FA"
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "GetKontacieFA", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPageObjednavky Then
            ' Linked documents are shown read-only and open in EditOVPFD.
            Dim uPanelGridOvp As New uPanelGridOVPFD
            page.AddPanel(uPanelGridOvp, LayNew)

            uPanelGridOvp.OpravaDisabled = True
            uPanelGridOvp.NovyDisabled = True
            uPanelGridOvp.VymazDisabled = True
            uPanelGridOvp.NechcemNovyDvojklik = True

            uPanelGridOvp.InitAsChildEdit(EditObject, "Predfaktury", GetType(EditOVPFD), AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPagePrilohy Then
            Dim panel As New uPanelGridFileEcoSun
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPagePoznamka Then
            Dim RTFpanel13 As New RTFpanel()
            page.AddUserControl(RTFpanel13, Nothing)
            BindXpoRtfPanel(RTFpanel13, "Poznamka")
            ' Both RTF tabs use the "Hlavicka" template key.
            RTFpanel13.SablonaKluc = "Hlavicka"
        ElseIf page Is TabPageTexty Then
            Dim textTop As New uPanelDvaTexty()
            page.AddUserControl(textTop, Nothing)
            BindXpoRtfPanel(textTop.RtFpanelVrchny, "TextVrchny")
            BindXpoRtfPanel(textTop.RtFpanelSpodny, "TextSpodny")
            textTop.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            textTop.RtFpanelSpodny.SablonaKluc = "Hlavicka"
        End If
    End Sub

    Private Sub XtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles XtraTabControl1.InitVisibility
        ' The VAT tab is shown only when AplikaciaData.PlatcaDPH is set. VB identifiers ignore
        ' case, so TabPageDPH is the same page as TabPageDph above.
        TabPageDPH.Visibility = AplikaciaData.PlatcaDPH
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
    Private Sub EditPE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not DesignMode Then
            Text = CStr(LayoutControlGroupPDFP.Text & String.Format(" ({0})", AplikaciaData.ROT.AppRok.Rok))
            RokVisible = False
            ' NovaPDF acts as a one-shot flag: it is cleared and the form opens in view mode.
            If NovaPDF Then
                NovaPDF = False
                EditMod = EditMod.Prezeranie
            End If
        End If

        If EditMod <> EditMod.Prezeranie Then
            If Not EditDokladPDFD Is Nothing Then
                ' Only the first VAT line supplies DatumVykaz and DatumKV. When there are no VAT
                ' lines, the document's dates are left as they are.
                If EditDokladPDFD.DphPolozky.Count > 0 Then

                    EditDokladPDFD.DatumVykaz = CType(EditDokladPDFD.DphPolozky(0), tDph).DatumVykaz
                    EditDokladPDFD.DatumKV = CType(EditDokladPDFD.DphPolozky(0), tDph).DatumKV
                End If
            End If
        End If

        EnterKlavesControlsInicializacia(BLayoutControl1)

        Dim pDoklad = CType(EditObject, tDokladPDFD)

        ' When ZdrojovaUhrada is Nothing, the comparison yields Nothing and the If is skipped. An
        ' Uhrada of -50 sets Dobropis to True. Nothing here ever sets it back to False.
        If pDoklad.ZdrojovaUhrada?.Uhrada < 0 Then
            pDoklad.Dobropis = True
        End If
    End Sub
    Private Sub EditVE_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' In view and minimal edit modes the main group is expanded.
        If EditMod = EditMod.Prezeranie Or EditMod = EditMod.EditControlsMinimal Then LayoutControlGroupPDFP.Expanded = True

        ' When AplikaciaData is Nothing, the null-conditional result counts as False and the else
        ' branch runs.
        If AplikaciaData?.NastaveniaFw.Uzivatel.PruhNadpis Then
            LayoutControlGroupPDFP.Text = "Základné"
            LayoutControlGroupPDFP.CaptionImageVisible = False

            BarStaticItemNadpis.Caption = "Preddavková fatúra došlá " & BTextEditCisloFA.EditValue.ToString

        Else
            LayoutControlGroupPDFP.CaptionImageVisible = True
            LayoutControlGroupPDFP.Text = "Preddavková fatúra došlá"

        End If

        Me.Text = "Preddavková fatúra došlá " & BTextEditCisloFA.EditValue.ToString

        Dim skin = DevExpress.Skins.TabSkins.GetSkin(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel)
        If skin IsNot Nothing Then
            BTextEditCisloFA.Properties.AppearanceReadOnly.BackColor = skin.TranslateColor(SystemColors.Control)
            ' Custom numeric format with three sections. A value of 125 shows as "125", a negative
            ' value uses the first section with a minus sign, and 0 shows as a blank space. It is
            ' applied only when a tab skin was found.
            BTextEditCisloFA.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
            BTextEditCisloFA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        End If

        ' New records get the cmdDalsi button enabled.
        If EditObject.NovyZaznam Then UcStyriEditTlacitka1.cmdDalsi.Enabled = True
    End Sub


    Private Sub EditPE_AfterSave() Handles MyBase.AfterSave

    End Sub

    ''' <summary>
    ''' Repeats the objednavky tab initialization, which creates and adds another panel to that
    ''' page.
    ''' </summary>
    Private Sub BSimpleButtonObjednavky_Click(sender As Object, e As EventArgs)
        Call XtraTabControl1_PageInit(TabPageObjednavky)
    End Sub
End Class
End Namespace
