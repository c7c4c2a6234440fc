' Edits a case of the approval kind on a form derived from EditPripadBase. The constructor builds
' the designer controls, hands them to the base class through its p-prefixed fields, runs the base
' control setup and colours the bar. Tab pages get their child panels when the tab control raises
' PageInit for them, each bound to a named part of EditObject. Base permission setup runs only
' when the edited case has the approval type.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Extenders
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Partial Public Class EditPripadSchvalovanie
    Inherits EditPripadBase

    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Tento kód vyžaduje Návrhár Windows Form.
        InitializeComponent()
        ' The p-prefixed base fields are assigned here, before InitBaseControls runs and before
        ' the bar colour is set.
        InitProperties()
        InitBaseControls()
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadSchvalovanie
    End Sub

    Private Sub InitProperties()
        ' CStr(3) yields the string "3", since TypLayout is given a string here.
        TypLayout = CStr(3)

        pBGridLookUpEditOrganizacia = BGridLookUpEditOrganizacia
        pBTextEditCislo = BTextEditCislo
        pBTextEditPopis = BTextEditPopis
        pBGridLookUpEditNadProjekt = BGridLookUpEditNadProjekt
        pBLookUpKategoria = BLookUpKategoria
        pBDateEditTerminDokoncenia = BDateEditTerminDokoncenia
        pBLookUpZodpovedny = BLookUpZodpovedny
        pBLookUpStav = BLookUpStav

        pImageComboBoxEditPriorita = ImageComboBoxEditPriorita
        pBCalcEditPercenta = BCalcEditPercenta
        pBCheckDokonceny = BCheckDokonceny
        pBLookUpPodkategoria = BLookUpPodkategoria

        pBGridLookUpEditPrevadzka = BGridLookUpEditPrevadzka
        pBGridLookUpEditZariadenie = BGridLookUpEditZariadenie
        pBDateEditDatumVytvorenia = BDateEditDatumVytvorenia
        pBDateEditOtvorene = BDateEditOtvorene
        pBDateEditUzavrete = BDateEditUzavrete
        pBLookUpVytvoril = BLookUpVytvoril

        pBCalcEditVynosyPlan = BCalcEditVynosyPlan
        pBTextEditPopis2 = BTextEditPopis2
        pBCalcEditVynosy = BCalcEditVynosy

        pBCheckedComboBoxDalsiZodp = BCheckedComboBoxDalsiZodp
        pBCalcEditDobaSplatnosti = BCalcEditDobaSplatnosti

        'Schvalavanie
        BarButtonItemBilancia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never


    End Sub

    ''' <summary>
    ''' Each branch creates one panel, adds it to the page with LayNew and then binds it with
    ''' InitAsChildEdit to the EditObject collection named by the string; a page that matches no
    ''' branch gets no panel.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is tabPoznamka Then
            Dim RTFpanel As New RTFpanel
            page.AddUserControl(RTFpanel, Nothing)
            ' The RTF panel is bound to the Poznamka property, not to a child collection like the
            ' grid panels.
            BindXpoRtfPanel(RTFpanel, "Poznamka")
        ElseIf page Is tabUlohy Then
            Dim panel As New uPanelGridUloha
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "Ulohy", Nothing, AplikaciaWin, False, Nothing, True)
        ElseIf page Is tabPodpripady Then
            Dim panel As New uPanelGridProjekt
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "PodPripady", Nothing, AplikaciaWin, False, Nothing, True)
        ElseIf page Is tabPrilohy Then
            Dim panel As New uPanelGridFileEcoSun
            ' CType throws if AplikaciaData is not AplikaciaDataEcosun. With the Zaldera flag the
            ' panel gets its own name and DC_Postfix before AddPanel, so the customer-specific
            ' attachment layout is used.
            If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
                panel.Name = "PanelGridPrilohy_ZALDERA"
                panel.DC_Postfix = "ZALDERA"
            End If
            page.AddPanel(panel, LayNew)
            panel.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, False, Nothing, True)
        ElseIf page Is tabSpravy Then
            Dim panel As New uPanelGridSprava
            page.AddPanel(panel, LayNew)
            ' Unlike the other grid panels, the Spravy panel passes True as the fifth argument.
            panel.InitAsChildEdit(EditObject, "Spravy", Nothing, AplikaciaWin, True, Nothing, True)
        End If

    End Sub

    Public Overrides Sub NastavOpravneniaOpravaNovy()
        ' CType throws if EditObject is not a tPripad. For any other case type the base permission
        ' setup is skipped entirely, and this override sets no permissions of its own.
        If CType(EditObject, tPripad).Typ = eTypPripadu.Schvaľovanie Then
            MyBase.NastavOpravneniaOpravaNovy()
        End If
    End Sub

End Class
