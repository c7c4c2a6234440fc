' Edit form for a document whose captions read "Objednávka vystavená" or "Predfaktúra došlá",
' depending on lSomFA. Load sets the mode and a caption with the year. Shown then rewrites the
' captions, swaps the two number labels, applies field visibility from the FA or DL checkbox and
' finally applies access-based disabling. The checkbox handlers reapply visibility later through
' NastavPoliaPrePFaOBJ. Each tab page gets its grid or text panel in the PageInit handler, bound
' to a named property of EditObject.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports System.ComponentModel

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditOVPFD
    Inherits EditDokladExterny


    ''' <summary>
    ''' Only ever hides items. With Licencie.Mini the four items get Never. Without it they are not
    ''' touched at all, so the Always value is only a starting value and the designer visibility
    ''' stays.
    ''' </summary>
    Private Sub NastavMini()
        Dim vis As DevExpress.XtraLayout.Utils.LayoutVisibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        If Licencie.Mini Then vis = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        If Licencie.Mini Then
            BLayoutControlItem7.Visibility = vis
            BLayoutControlItem8.Visibility = vis
            BLayoutControlItem11.Visibility = vis
            BLayoutControlItem12.Visibility = vis
        End If
    End Sub


    ''' <summary>
    ''' Has no body and does not call MyBase, so no panels are set up here. The tab pages build
    ''' theirs in XtraTabControl1_PageInit.
    ''' </summary>
    Public Overrides Sub InitPanels()
    End Sub


    ''' <summary>
    ''' An empty percentage leaves the amount editor as it was. Otherwise the amount is read-only
    ''' for any positive percentage and reachable by Tab only at exactly zero: 10 gives read-only
    ''' with no tab stop, 0 gives editable with a tab stop, and a negative value gives editable but
    ''' skipped by Tab.
    ''' </summary>
    Private Sub BCalcEditZalohaPercento_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditZalohaPercento.EditValueChanged
        If BCalcEditZalohaPercento.EditValue Is DBNull.Value Then Exit Sub
        BCalcEditZaloha.Properties.ReadOnly = DajZalohaReadonly()
        BCalcEditZaloha.TabStop = CDec(BCalcEditZalohaPercento.EditValue) = 0
    End Sub


    Private Sub BCalcEditZaloha_Validated(sender As Object, e As EventArgs) Handles BCalcEditZaloha.Validated

        ' AndAlso binds tighter than Or, so this reads (Zaloha > Celkom AndAlso higher deposits
        ' not allowed) Or Zaloha < 0. A negative deposit is therefore replaced by Celkom even when
        ' higher deposits are allowed. Example: Celkom 100, Zaloha 120, setting off gives 100.
        If EditDokladOVPFD.Zaloha > EditDokladOVPFD.Celkom AndAlso Not ADE.Nastavenia.GlobalOasis.PovolitNaObjdVyssiuZalohu Or EditDokladOVPFD.Zaloha < 0 Then
            BCalcEditZaloha.EditValue = EditDokladOVPFD.Celkom
        End If
        ' Computed from the editor value, so it uses the clamped amount: with 100 and Kurz 25,
        ' CmZaloha becomes 2500.
        EditDokladOVPFD.CmZaloha = CDec(BCalcEditZaloha.EditValue * EditDokladOVPFD.Kurz)
    End Sub

    ''' <summary>
    ''' True for an empty percentage or one above zero. The handler above exits on empty first, so
    ''' from there only the comparison decides.
    ''' </summary>
    Private Function DajZalohaReadonly() As Boolean
        If BCalcEditZalohaPercento.EditValue IsNot DBNull.Value Then
            Return CDec(BCalcEditZalohaPercento.EditValue) > 0
        Else
            Return True
        End If
    End Function

    Public Overrides Sub NastavDualneCheckBoxy()
        MyBase.NastavDualneCheckBoxy()

    End Sub

    Public Overrides Sub ZakazEditPreUzavretyRok()
        ' With the user setting IgnorovatZamknuteObdNaOBJ on, the base closed-year lock is skipped
        ' entirely. The CType needs AplikaciaData to be an AplikaciaDataSelnerix, otherwise
        ' InvalidCastException is thrown.
        If Not CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.UzivatelOasis.IgnorovatZamknuteObdNaOBJ Then MyBase.ZakazEditPreUzavretyRok()
    End Sub


    ''' <summary>
    ''' Fills one tab page per call, chosen by page identity. Grids are tied to EditObject through
    ''' the property name given to InitAsChildEdit and share the "OV" postfix. Only the items grid
    ''' is kept in a field and opens EditPolOVPFD, the DPH grid opens EditDph, and the rest pass
    ''' Nothing as the edit type. The Dalsie page gets nothing.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControlOV.PageInit
        If page Is BXtraTabPolozky Then
            puPanelGridPol = New uPanelGridPol
            InitpuPanelGridPol()
            puPanelGridPol.DC_Postfix = "OV"
            page.AddPanel(puPanelGridPol, LayNew)
            puPanelGridPol.InitAsChildEdit(EditObject, "Polozky", GetType(ObneDor.EcoSun.Win.Fenrevel.EditPolOVPFD), AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabSumar Then
            puPanelVycislenieDPH = New uPanelVycislenieDPH
            page.AddUserControl(puPanelVycislenieDPH, Nothing)
            InitPanelSumarDph()
        ElseIf page Is BXtraTabDPH Then
            Dim puPanelGridDPH1 As New uPanelGridDPH
            page.AddPanel(puPanelGridDPH1, LayNew)
            puPanelGridDPH1.DC_Postfix = "OV"
            puPanelGridDPH1.InitAsChildEdit(EditObject, "DphPolozky", GetType(EditDph), AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabPageUhrady Then
            Dim puGrid As New uPanelGridSaldoPol
            ' Payments grid blocks new and edit but leaves delete enabled; the DokladyFS grid
            ' below also disables delete.
            puGrid.OpravaDisabled = True
            puGrid.NovyDisabled = True
            puGrid.NechcemNovyDvojklik = True
            puGrid.DC_Postfix = "OV"
            puGrid.InitAsChildEdit(EditObject, "Uhrady", Nothing, AplikaciaWin, True, Nothing, True)
            page.AddPanel(puGrid, LayNew)
        ElseIf page Is BXtraTabPrilohy Then
            Dim puPriloha As New uPanelGridFileSelneRix
            page.AddPanel(puPriloha, LayNew)
            puPriloha.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabDokladyFS Then
            Dim puGrid As New uPanelGrid
            puGrid.OpravaDisabled = True
            puGrid.NovyDisabled = True
            puGrid.NechcemNovyDvojklik = True
            puGrid.VymazDisabled = True
            puGrid.DC_Postfix = "OV"
            puGrid.InitAsChildEdit(EditObject, "DokladyFS", Nothing, AplikaciaWin, True, Nothing, True)
            page.AddPanel(puGrid, LayNew)
        ElseIf page Is BXtraTabPoznamka Then
            Dim RTFpanelPoznamka As New RTFpanel
            page.AddUserControl(RTFpanelPoznamka, Nothing)
            BindXpoRtfPanel(RTFpanelPoznamka, "Poznamka")
            ' The note editor and both editors on the Texty page share the template key
            ' "Hlavicka".
            RTFpanelPoznamka.SablonaKluc = "Hlavicka"
        ElseIf page Is BXtraTabDalsie Then
        ElseIf page Is BXtraTabTexty Then
            Dim TextypuPanelDvaTexty1 As New uPanelDvaTexty
            page.AddUserControl(TextypuPanelDvaTexty1, Nothing)

            BindXpoRtfPanel(TextypuPanelDvaTexty1.RtFpanelVrchny, "TextVrchny")
            BindXpoRtfPanel(TextypuPanelDvaTexty1.RtFpanelSpodny, "TextSpodny")
            TextypuPanelDvaTexty1.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            TextypuPanelDvaTexty1.RtFpanelSpodny.SablonaKluc = "Hlavicka"
        ElseIf page Is BXtraTabPageUlohy Then
            Dim puGridUloha1 As New Win.uPanelGridUloha
            page.AddPanel(puGridUloha1, LayNew)
            puGridUloha1.DC_Postfix = "OV"
            puGridUloha1.InitAsChildEdit(EditObject, "Ulohy", Nothing, AplikaciaWin, True, Nothing, True)

        End If
    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControlOV.InitVisibility
        BXtraTabDPH.Visibility = AplikaciaData.PlatcaDPH
        ' Requires either task-module setting and no Mini licence, so CRM on with Mini set still
        ' hides the tab.
        BXtraTabPageUlohy.Visibility = (ADE.Nastavenia.Global.CrmModulyUlohy Or ADE.Nastavenia.Global.ProModulyUlohy) And Not Licencie.Mini
    End Sub


    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub


    Private Sub EditOVPFD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Print mode returns before anything else, so it gets no year caption, no expanded group
        ' and no Enter-key setup.
        If EditMod = ObneDor.Fw.Win.EditMod.Print Then Exit Sub
        ' NovaPDF is a one-shot flag. It is cleared here and the form switches to Novy, which
        ' Shown and AfterSave then act on.
        If NovaPDF Then
            NovaPDF = False
            EditMod = ObneDor.Fw.Win.EditMod.Novy
        End If

        ' Reads the designer caption of the group, since Shown rewrites it only after Load. In
        ' Edit and Novy modes Shown also replaces this form text, so the year remains only in
        ' other modes.
        Text = LayoutControlGroupObjv.Text & String.Format(" ({0})", AplikaciaData.ROT.AppRok.Rok)

        If Not LayoutControlGroupObjv.Expanded Then LayoutControlGroupObjv.Expanded = True
        If ADE.Nastavenia.GlobalOasis.ExpediciaNaPolozkachOBJV Then
            LayoutControlItem8.ContentVisible = False
        Else
            LayoutControlItem8.ContentVisible = True
        End If

        EnterKlavesControlsInicializacia(BLayoutControl1)
    End Sub

    Private Sub EditOVPFD_AfterSave() Handles Me.AfterSave
        ' Only a newly created document is reported to the parent panel; editing, or having no
        ' parent panel, does nothing.
        If EditMod = ObneDor.Fw.Win.EditMod.Novy Then
            If Not ParentPanel Is Nothing Then
                ParentPanel.UdalostTlacePoNovom(EditObject)
            End If
        End If
    End Sub

    Private Sub EditODPFV_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' If AplikaciaData is Nothing the expression yields Nothing, which If treats as False.
        ' With PruhNadpis the type and number go to the header bar and the group shows "Základné";
        ' otherwise the type goes into the group caption. In both cases a ZdrojRok adds " (z roku
        ' …)".
        If AplikaciaData?.NastaveniaFw.Uzivatel.PruhNadpis Then
            LayoutControlGroupObjv.Text = "Základné"
            LayoutControlGroupObjv.CaptionImageVisible = False
            If lSomFA Then
                BarStaticItemNadpis.Caption = "Predfaktúra došlá " & BTextEditCisloFA.EditValue.ToString()
            Else
                BarStaticItemNadpis.Caption = "Objednávka vystavená " & BTextEditCisloFA.EditValue.ToString()
            End If
            If EditDokladOVPFD.ZdrojRok IsNot Nothing Then
                BarStaticItemNadpis.Caption &= String.Format(" (z roku {0})", EditDokladOVPFD.ZdrojRok)
            End If
        Else
            LayoutControlGroupObjv.CaptionImageVisible = True
            If lSomFA Then
                LayoutControlGroupObjv.Text = "Predfaktúra došlá"
            Else
                LayoutControlGroupObjv.Text = "Objednávka vystavená"
            End If
            If EditDokladOVPFD.ZdrojRok IsNot Nothing Then
                LayoutControlGroupObjv.Text &= String.Format(" (z roku {0})", EditDokladOVPFD.ZdrojRok)
            End If

        End If

        ' Modes other than Edit and Novy keep the caption set in Load.
        If EditMod = ObneDor.Fw.Win.EditMod.Edit Then
            Text = "Oprava dokladu"
        ElseIf EditMod = ObneDor.Fw.Win.EditMod.Novy AndAlso Me.NovyCopy Then
            Text = "Kópia dokladu"
        ElseIf EditMod = ObneDor.Fw.Win.EditMod.Novy Then
            Text = "Nový doklad"
        End If

        ' The two number labels swap between document kinds. Visibility follows BCheckEditFA when
        ' lSomFA is set and BCheckEditDL otherwise, and an unchecked box hides the fields.
        If Me.lSomFA Then
            LayoutControlItemCisloOBJ.Text = "OBJV"
            LayoutControlItemCisloPF.Text = "PFD"
            NastavPoliaPrePFaOBJ(Not BCheckEditFA.EditValue)
        Else
            LayoutControlItemCisloOBJ.Text = "PFD"
            LayoutControlItemCisloPF.Text = "OBJV"
            NastavPoliaPrePFaOBJ(Not BCheckEditDL.EditValue)
        End If
        Dim myskin As DevExpress.Skins.Skin = DevExpress.Skins.TabSkins.GetSkin(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel)
        If Not myskin Is Nothing Then
            BTextEditCisloFA.Properties.AppearanceReadOnly.BackColor = myskin.TranslateColor(SystemColors.Control)
            BTextEditCisloDL.Properties.AppearanceReadOnly.BackColor = myskin.TranslateColor(SystemColors.Control)
            ' Sections are positive;negative;zero. The empty negative section makes every nonzero
            ' value use "0", and the escaped space shows zero as a blank, so a numeric 0 shows " "
            ' and 15 shows "15". Applied only when a skin is found.
            BTextEditCisloDL.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
            BTextEditCisloDL.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            BTextEditCisloFA.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
            BTextEditCisloFA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom

        End If
        ' Runs after visibility is set. Later checkbox changes touch only ContentVisible, so these
        ' items stay disabled.
        NastavPodlaOpravanenia()

    End Sub

    Private Sub NastavPodlaOpravanenia()
        ' Disables the same six items that NastavPoliaPrePFaOBJ toggles when the access level for
        ' "PrijatPredfakturu" equals ePristup.R. With EditObject Nothing the comparison yields
        ' Nothing and nothing is disabled.
        If EditObject?.Uow.AplikaciaData.AktualnyUzivatel.Pristup("PrijatPredfakturu") = ePristup.R Then
            LayoutControlItem6.Enabled = False
            LayoutControlItem20.Enabled = False
            LayoutControlItem5.Enabled = False
            LayoutControlItemSplatnost.Enabled = False
            LayoutControlItem27.Enabled = False
            LayoutControlItem16.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Does not read the current state, so each call fully replaces the previous visibility of the
    ''' six items.
    ''' </summary>
    Private Sub NastavPoliaPrePFaOBJ(lenOBJ As Boolean)

        If lenOBJ Then
            LayoutControlItem6.ContentVisible = False
            LayoutControlItem20.ContentVisible = False
            LayoutControlItem5.ContentVisible = False
            ' For orders, the due date stays visible only when Obrarel is set.
            LayoutControlItemSplatnost.ContentVisible = AplikaciaData.SpolocneAppData.Obrarel
            LayoutControlItem27.ContentVisible = False
            LayoutControlItem16.ContentVisible = False

        Else
            LayoutControlItem6.ContentVisible = True
            LayoutControlItem20.ContentVisible = True
            LayoutControlItem5.ContentVisible = True
            LayoutControlItemSplatnost.ContentVisible = True
            LayoutControlItem27.ContentVisible = True
            LayoutControlItem16.ContentVisible = True

        End If


    End Sub

    ''' <summary>
    ''' Runs whatever lSomFA is, while the DL handler acts only without lSomFA. So without lSomFA,
    ''' toggling either box reapplies visibility and the last one toggled decides.
    ''' </summary>
    Private Sub BCheckEditFA_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditFA.CheckedChanged
        NastavPoliaPrePFaOBJ(Not DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Checked)
    End Sub

    Private Sub BCheckEditDL_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDL.CheckedChanged
        If Not lSomFA Then
            NastavPoliaPrePFaOBJ(Not DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Checked)
        End If
    End Sub

    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
        ' Sets the organisation name before the base logic runs and returns the base result
        ' unchanged.
        NastavOrganizaciaNazov()
        Return MyBase.BeforeSave(TypSave)
    End Function

    Private Sub BLookUpEditBankovyUcet_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BLookUpEditBankovyUcet.ButtonClick
        ' Only the SpinLeft button runs the IBAN check; other buttons of the lookup are ignored
        ' here.
        If e.Button.Kind <> DevExpress.XtraEditors.Controls.ButtonPredefines.SpinLeft Then Exit Sub
        ' EditObject must be a tDokladFenrevelShop for the cast. With no bank account, Nothing is
        ' passed as the IBAN.
        SpolFunES.KontrolaIbanNaFS(CType(EditObject, tDokladFenrevelShop).ICDPH, CType(EditObject, tDoklad).BankovyUcet?.IBAN)
    End Sub

    Private Sub BCalcEditPercentoSkonta_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditPercentoSkonta.EditValueChanged
        ' Follows the deposit scheme: an empty percentage leaves the editor as it was,
        ' DajSkontoReadonly decides read-only, and the tab stop is set only at exactly zero.
        If BCalcEditPercentoSkonta.EditValue Is DBNull.Value Then Exit Sub
        BCalcEditSkonto.Properties.ReadOnly = DajSkontoReadonly()
        BCalcEditSkonto.TabStop = CDec(BCalcEditPercentoSkonta.EditValue) = 0
    End Sub


End Class
End Namespace
