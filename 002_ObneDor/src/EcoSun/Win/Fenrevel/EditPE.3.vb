' Partial code of the EditPE document form: it builds tab-page panels lazily, decides which tabs
' and fields are visible, sets captions and warnings, and runs follow-up work after a save. Tab
' panels are created only when XtraTabControl1 raises PageInit, and each one is bound through
' InitAsChildEdit to a member of EditObject. Load, then Shown, prepare the form. Several methods
' share lSomFA, EditMod and the EditDokladPE/EditDokladFS document to choose between the invoice
' layout and the delivery-note layout. The same fixed set of layout items is hidden by
' NastavPoliaPreDLaFA and disabled by NastavPodlaOpravanenia.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPE
    Inherits EditDokladExterny

    ''' <summary>
    ''' Runs once per page when it is first initialised. Each branch creates a panel, sets its
    ''' DC_Postfix, adds it to the page and binds it to the named member of EditObject, so each
    ''' tab's cost is paid only when it is opened.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles XtraTabControl1.PageInit

        If page Is TabPagePolozky Then
            ' Kept in a field rather than a local so other members can reach it.
            ' InitpuPanelGridPol runs before the panel is added and bound.
            puPanelGridPol = New uPanelGridPol
            puPanelGridPol.DC_Postfix = "PEFA"
            InitpuPanelGridPol()
            page.AddPanel(puPanelGridPol, LayNew)
            ' The items grid and the DPH grid pass a child editor type (EditPolPE, EditDph).
            ' Branches that pass Nothing get no item editor from this call.
            puPanelGridPol.InitAsChildEdit(EditObject, "Polozky", GetType(EditPolPE), AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPageSumarDph Then
            puPanelVycislenieDPH = New uPanelVycislenieDPH
            page.AddUserControl(puPanelVycislenieDPH, Nothing)
            ' The VAT summary is a plain user control, so it is set up by InitPanelSumarDph
            ' instead of InitAsChildEdit.
            InitPanelSumarDph()
        ElseIf page Is TabPageDPH Then
            Dim lPanel As New uPanelGridDPH()
            lPanel.DC_Postfix = "PE"
            page.AddPanel(lPanel, LayNew)
            lPanel.InitAsChildEdit(EditObject, "DphPolozky", GetType(EditDph), AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabPageUhrady Then
            Dim lPanel As New uPanelGridSaldoPol
            lPanel.DC_Postfix = "DOKL"
            ' The payments grid has correction, new records and double-click creation all switched
            ' off, so this tab only displays payments.
            lPanel.OpravaDisabled = True
            lPanel.NovyDisabled = True
            lPanel.NechcemNovyDvojklik = True
            lPanel.InitAsChildEdit(EditObject, "Uhrady", Nothing, AplikaciaWin, True, Nothing, True)
            page.AddPanel(lPanel, LayNew)
        ElseIf page Is TabPageKontaciaFA Then
            ' Both posting tabs use the same panel type; they differ only in postfix and in the
            ' member they bind to (GetKontacieFA or GetKontacieSkl).
            Dim lPanel As New uPanelGridKontacie
            page.AddPanel(lPanel, LayNew)
            lPanel.DC_Postfix = "FA"
            lPanel.InitAsChildEdit(EditObject, "GetKontacieFA", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPageKontaciaSkl Then
            Dim lPanel As New uPanelGridKontacie
            page.AddPanel(lPanel, LayNew)
            lPanel.DC_Postfix = "SKL"
            lPanel.InitAsChildEdit(EditObject, "GetKontacieSkl", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPageObjednavky Then
            puPanelGridObjednavky = New uPanelGridObjednavkyFS
            page.AddPanel(puPanelGridObjednavky, LayNew)
            puPanelGridObjednavky.DC_Postfix = "PE"
            ' Hands the panel a callback into PovolZakazNiektoreVeci, so the form can react when
            ' the linked orders change.
            puPanelGridObjednavky.FuncZmenaObjednavok = New Func(Of Boolean)(AddressOf PovolZakazNiektoreVeci)
            puPanelGridObjednavky.InitAsChildEdit(EditObject, "Objednavky", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPagePrilohy Then
            Dim lPanelGridPrilohy As New uPanelGridFileEcoSun
            page.AddPanel(lPanelGridPrilohy, LayNew)
            lPanelGridPrilohy.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPagePoznamka Then
            Dim lPanel As New RTFpanel
            page.AddUserControl(lPanel, Nothing)
            ' The note page binds an RTF panel to the Poznamka property. Its template key is set
            ' after binding.
            BindXpoRtfPanel(lPanel, "Poznamka")
            lPanel.SablonaKluc = "Hlavicka"
        ElseIf page Is TabPageTexty Then
            Dim lPanel As New uPanelDvaTexty
            page.AddUserControl(lPanel, Nothing)
            BindXpoRtfPanel(lPanel.RtFpanelVrchny, "TextVrchny")
            BindXpoRtfPanel(lPanel.RtFpanelSpodny, "TextSpodny")
            lPanel.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            lPanel.RtFpanelSpodny.SablonaKluc = "Hlavicka"
        ElseIf page Is TabPageON Then
            Dim lPanel As New uPanelGridON
            page.AddPanel(lPanel, LayNew)
            lPanel.DC_Postfix = "DOKL"
            lPanel.InitAsChildEdit(EditObject, "ONPolozky", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPageSarze Then
            Dim lPanelSarza As New uPanelGridSarza
            lPanelSarza.DC_Postfix = "PE"
            page.AddPanel(lPanelSarza, LayNew)
            lPanelSarza.InitAsChildEdit(EditObject, "Sarze", Nothing, AplikaciaWin, True, Nothing, True)
            ' The batch and position grids are forced into view mode with editing prohibited after
            ' they are bound.
            lPanelSarza.jePrezeraciMod = True
            lPanelSarza.ZakazEdit = True
        ElseIf page Is TabPagePozicie Then
            Dim lPanelSkladovePozicie As New uPanelGridSkladovePozicie
            lPanelSkladovePozicie.DC_Postfix = "PE"
            page.AddPanel(lPanelSkladovePozicie, LayNew)
            lPanelSkladovePozicie.InitAsChildEdit(EditObject, "SkladovePozicie", Nothing, AplikaciaWin, True, Nothing, True)
            lPanelSkladovePozicie.jePrezeraciMod = True
            lPanelSkladovePozicie.ZakazEdit = True
        ElseIf page Is TabPageDodacieListy Then
            puPanelGridDodacieListy = New uPanelGridNapojeneDLFS
            puPanelGridDodacieListy.DC_Postfix = "VEDL"
            page.AddPanel(puPanelGridDodacieListy, LayNew)
            puPanelGridDodacieListy.InitAsChildEdit(EditObject, "ZberneDl", Nothing, AplikaciaWin, True, Nothing, True)
        End If
    End Sub

    ''' <summary>
    ''' Commits any pending edit on the EditCollection binding before the delivery-note tab is shown
    ''' or hidden by lSomFA. Both Visibility and PageVisible are set.
    ''' </summary>
    Private Sub NastavTabZberneDL()
        BindingContext.Item(EditCollection).EndCurrentEdit()
        TabPageDodacieListy.Visibility = lSomFA
        TabPageDodacieListy.PageVisible = lSomFA


    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles XtraTabControl1.InitVisibility

        ' A posting tab appears only when all three conditions hold: the accounting module is
        ' visible, the user has full access to FENREVEL_Uctovanie, and the AppJU licence flag is
        ' off.
        TabPageKontaciaFA.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyUctovanie") And _
                                        AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = Fw.Data.ePristup.Plny And _
                                        Not ADE.Licencie.AppJU

        TabPageKontaciaSkl.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyUctovanie") And _
                                        AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = Fw.Data.ePristup.Plny And _
                                        Not ADE.Licencie.AppJU

        ' The VAT lines tab depends only on whether the application data marks the company as a
        ' VAT payer.
        TabPageDPH.Visibility = AplikaciaData.PlatcaDPH
        TabPageSarze.Visibility = AplikaciaData.DajViditelnost("FenrevelModulySarze")
        TabPagePozicie.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyViacnasobnePozicie")

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub EditPE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not DesignMode Then

            ' The window text becomes the group caption followed by the AppRok year in
            ' parentheses. Shown may later replace it for new, copy or correction modes.
            Text = LayoutControlGroup7.Text & String.Format(" ({0})", AplikaciaData.ROT.AppRok.Rok)

            ' NovaPDF is a one-shot flag. It is cleared and the form switches to copy mode, so the
            ' Novy branch below is skipped for it.
            If NovaPDF Then
                NovaPDF = False
                EditMod = Fw.Win.EditMod.Kopia
            End If

            EnterKlavesControlsInicializacia(BLayoutControl1)

            If EditMod = Fw.Win.EditMod.Novy Then
                ' With the null-conditional, a missing EditDokladFS makes the test Nothing, which
                ' If treats as False. Otherwise the report and KV dates are copied from the first
                ' VAT line.
                If EditDokladFS?.DphPolozky.Count > 0 Then
                    EditDokladPE.DatumVykaz = EditDokladFS.DphPolozky(0).DatumVykaz
                    EditDokladPE.DatumKV = EditDokladFS.DphPolozky(0).DatumKV
                End If
            End If

        End If

        ' Set outside the DesignMode check, so it is true after Load in every case.
        formLoaded = True

        ' When the document is both posted (invoice or stock) and closed for VAT, a single
        ' combined warning appears. Otherwise each condition warns on its own, and with neither no
        ' warning is shown.
        If (EditDokladPE.ZauctFa Or EditDokladPE.ZauctSkl) And EditDokladPE.UzavretaDPHpreZmenuPoli Then
            Fw.Win.Info.Vystraha("Doklad bol zaradený do DPH a zaúčtovaný, nie je možné meniť položky")
        Else
            If EditDokladPE.ZauctFa Or EditDokladPE.ZauctSkl Then
                Fw.Win.Info.Vystraha("Doklad bol zaúčtovaný, nie je možné meniť položky.")
            End If

            If EditDokladPE.UzavretaDPHpreZmenuPoli Then
                Fw.Win.Info.Vystraha("Doklad bol zaradený do DPH, nie je možné meniť položky")
            End If
        End If

    End Sub

    Private Sub NastavPodlaOpravanenia()
        ' With only view (Nahlad) access to PrijatFakturu, the same items that NastavPoliaPreDLaFA
        ' hides are disabled. If EditObject is Nothing the comparison is Nothing, so nothing
        ' changes. Nothing here re-enables the items.
        If EditObject?.Uow.AplikaciaData.AktualnyUzivatel.Pristup("PrijatFakturu") = Fw.Data.ePristup.Nahlad Then
            LayoutControlItem8.Enabled = False
            LayoutControlItem13.Enabled = False
            LayoutControlItem5.Enabled = False
            LayoutControlItem17.Enabled = False
            LayoutControlItem27.Enabled = False
            LayoutControlItem15.Enabled = False
            LayoutControlItem6.Enabled = False
            LayoutControlItem3.Enabled = False
            LayoutControlItem26.Enabled = False
            layFormaUhrady.Enabled = False
            layNeponukatVPrikazochNaUhradu.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' LenDL True hides the content of the fixed item set and False shows it again.
    ''' </summary>
    Private Sub NastavPoliaPreDLaFA(LenDL As Boolean)
        If LenDL Then
            LayoutControlItem8.ContentVisible = False
            LayoutControlItem13.ContentVisible = False
            LayoutControlItem5.ContentVisible = False
            LayoutControlItem17.ContentVisible = False
            LayoutControlItem27.ContentVisible = False
            LayoutControlItem15.ContentVisible = False
            LayoutControlItem6.ContentVisible = False
            LayoutControlItem3.ContentVisible = False
            LayoutControlItem26.ContentVisible = False
            layFormaUhrady.ContentVisible = False
            layNeponukatVPrikazochNaUhradu.ContentVisible = False
        Else
            LayoutControlItem8.ContentVisible = True
            LayoutControlItem13.ContentVisible = True
            LayoutControlItem5.ContentVisible = True
            LayoutControlItem17.ContentVisible = True
            LayoutControlItem27.ContentVisible = True
            LayoutControlItem15.ContentVisible = True
            LayoutControlItem6.ContentVisible = True
            LayoutControlItem3.ContentVisible = True
            LayoutControlItem26.ContentVisible = True
            layFormaUhrady.ContentVisible = True
            layNeponukatVPrikazochNaUhradu.ContentVisible = True
        End If

        ' Applied last, so under the AppJU licence LayoutControlItem27 stays hidden even when
        ' LenDL is False.
        If ADE.Licencie.AppJU Then
            LayoutControlItem27.ContentVisible = False
        End If

    End Sub

    ''' <summary>
    ''' Handles Shown for this form despite its name.
    ''' </summary>
    Private Sub EditVE_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        ' New and copied documents open with the basic group expanded.
        If EditMod = Fw.Win.EditMod.Novy Or EditMod = Fw.Win.EditMod.Kopia Then
            LayoutControlGroup7.Expanded = True
        End If

        ' With the title-bar option, the document kind and number go into the bar caption and the
        ' group gets a short name. Otherwise the group itself shows the document kind with its
        ' image.
        If AplikaciaData?.NastaveniaFw.Uzivatel.PruhNadpis Then
            LayoutControlGroup7.Text = "Základné"
            LayoutControlGroup7.CaptionImageVisible = False
            If lSomFA Then
                BarStaticItemNadpis.Caption = "Faktúra došlá " & BTextEditCisloFA.EditValue.ToString
            Else
                BarStaticItemNadpis.Caption = "DL došlý (prijemka)  " & BTextEditCisloFA.EditValue.ToString
            End If
        Else
            LayoutControlGroup7.CaptionImageVisible = True
            If lSomFA Then
                LayoutControlGroup7.Text = "Faktúra došlá"
            Else
                LayoutControlGroup7.Text = "DL došlý (prijemka)"
            End If
        End If

        ' A copy not flagged NovyCopy matches none of these branches and keeps the text set in
        ' Load.
        If EditMod = Fw.Win.EditMod.Oprava Then
            Text = "Oprava dokladu"
        ElseIf EditMod = Fw.Win.EditMod.Kopia AndAlso NovyCopy Then
            Text = "Kópia dokladu"
        ElseIf EditMod = EditMod.Novy Then
            Text = "Nový doklad"
        End If

        ' The two number labels swap with lSomFA. In invoice mode, BCheckEditFA decides whether
        ' the extra fields show; otherwise BCheckEditDL does. An unchecked box hides them.
        If lSomFA Then
            LayoutControlItemCisloD.Text = "DL"
            LayoutControlItemCisloFa.Text = "FD"
            NastavPoliaPreDLaFA(Not BCheckEditFA.EditValue)
        Else
            LayoutControlItemCisloD.Text = "FD"
            LayoutControlItemCisloFa.Text = "DL"
            NastavPoliaPreDLaFA(Not BCheckEditDL.EditValue)
        End If

        layPripojitDL.ContentVisible = lSomFA
        ' Attaching delivery notes is blocked in correction mode and for documents whose
        ' TypZbernehoDokladu is 20.
        BSimpleButtonPripojitDL.Enabled = EditMod <> Fw.Win.EditMod.Oprava And EditDokladPE.TypZbernehoDokladu <> 20

        Dim lSkin As DevExpress.Skins.Skin
        lSkin = DevExpress.Skins.TabSkins.GetSkin(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel)
        If lSkin IsNot Nothing Then
            BTextEditCisloFA.Properties.AppearanceReadOnly.BackColor = lSkin.TranslateColor(SystemColors.Control)
            BTextEditCisloDL.Properties.AppearanceReadOnly.BackColor = lSkin.TranslateColor(SystemColors.Control)
            ' A three-section custom format: positives print as integers, the empty second section
            ' makes negatives reuse the first, and the third prints a space for zero. So 125 shows
            ' "125" and 0 shows blank.
            BTextEditCisloDL.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
            BTextEditCisloDL.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            BTextEditCisloFA.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
            BTextEditCisloFA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        End If
        ' Runs after the captions and layout are settled. It only disables fields and then applies
        ' the 68d checkbox lock.
        NastavPodlaOpravanenia()
        NastavViditelnostDPH68D()

    End Sub

    Private Sub EditPE_AfterSave() Handles Me.AfterSave

        ' Settles the payments of the linked orders through the shared routine of the orders
        ' panel, passing this form and the saved document.
        uPanelGridObjednavkyFS.VysporiadatUhradyPF(EditDokladPE, AplikaciaWin, Me, False, False)

        ' Only when the Pelmevex flag is on and the document handled orders: each linked order of
        ' type tDokladOVPFD gets its state changed. Other order types are skipped.
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.Pelmevex AndAlso EditDokladPE.VybavovalObj Then
            For Each lOPF As tDokladOPF2FS In EditDokladPE.Objednavky
                If TypeOf lOPF.Objednavka Is tDokladOVPFD Then
                    CType(lOPF.Objednavka, tDokladOVPFD).zmenStavObjPelmevex(True)
                End If
            Next lOPF
        End If

        ' For a non-invoice document whose type has a stock accounting kind, each item's stock
        ' card stops ignoring negative-stock exceptions. This is done for whichever of the two
        ' stock checks is enabled, or for both.
        If Not lSomFA And led.Typ.DruhUctDokladuSkl IsNot Nothing Then
            If AplikaciaData.Nastavenia.GlobalOasis.PovolDispStavDLD Or AplikaciaData.Nastavenia.GlobalOasis.PovolOkamzityStavDLD Then
                If led.PolozkyBase IsNot Nothing Then
                    For Each lPol As tPolFS In led.PolozkyBase
                        If AplikaciaData.Nastavenia.GlobalOasis.PovolDispStavDLD Then lPol.SkladKarta.IgnorujExceptionKartaZapornyDispStavDL = False
                        If AplikaciaData.Nastavenia.GlobalOasis.PovolOkamzityStavDLD Then lPol.SkladKarta.IgnorujExceptionKartaZapornyStavDL = False
                    Next lPol
                End If
            End If
        End If

    End Sub

    Private Sub LayoutControlGroupIntrastat_Shown(sender As Object, e As EventArgs) Handles LayoutControlGroupIntrastat.Shown
        ' The intrastat defaults are applied each time that group is shown.
        NastavValue_Vystrahu()
    End Sub

    Private Sub NastavValue_Vystrahu()

        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.Rallevik Then
            If EditDokladFS.Typ IsNot Nothing Then
                If Not EditDokladFS.Typ.TypPohybu.Kod = 115 And Not EditDokladFS.Typ.TypPohybu.Kod = 116 Then
                End If
            End If

            ' Fills an empty intrastat period from the document date as month "/" year, with no
            ' leading zero. A March document gives "3/" followed by the four-digit year.
            If EditDokladFS.IntrastatObdobie Is Nothing Then
                BTextEditIntrastatObdobie.EditValue = EditDokladFS.Datum.Month.ToString + "/" + EditDokladFS.Datum.Year.ToString
            End If

        End If

    End Sub

    Private Sub BSimpleButtonObjednavky_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObjednavky.Click
        ' A hidden tab is made visible inside BeginUpdate/EndUpdate, and the user-visibility flag
        ' is set so the tab counts as shown by the user. The tab is then selected either way.
        If Not TabPageObjednavky.Visible Then
            XtraTabControl1.BeginUpdate()
            TabPageObjednavky.PageVisible = True
            TabPageObjednavky.PageVisibleByUser = True
            XtraTabControl1.EndUpdate()
        End If
        XtraTabControl1.SelectedTabPage = TabPageObjednavky
    End Sub

    Private Sub BSimpleButtonPripojitDL_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPripojitDL.Click
        If Not TabPageDodacieListy.Visible Then
            XtraTabControl1.BeginUpdate()
            TabPageDodacieListy.PageVisible = True
            TabPageDodacieListy.PageVisibleByUser = True
            XtraTabControl1.EndUpdate()
        End If
        XtraTabControl1.SelectedTabPage = TabPageDodacieListy
    End Sub

    Private Sub BCheckEditFA_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditFA.CheckedChanged
        ' The invoice checkbox toggles the extra fields in either mode.
        NastavPoliaPreDLaFA(Not CType(sender, bCheckEdit).Checked)
    End Sub

    Private Sub BCheckEditDL_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDL.CheckedChanged
        ' The delivery-note checkbox acts only outside invoice mode, matching the choice made in
        ' Shown.
        If Not lSomFA Then NastavPoliaPreDLaFA(Not CType(sender, bCheckEdit).Checked)
    End Sub

    Private Sub BSearchLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditOrganizacia.EditValueChanged
        Dim lOdberatel As tOrganizacia
        lOdberatel = BSearchLookUpEditOrganizacia.EditValueObject

        ' The customer discount settings are recalculated only when an organisation is actually
        ' selected.
        If lOdberatel IsNot Nothing Then
            ZmenNastavenieZakaznickejOdberatelskejZlavy()
        End If

        ' The 68d recalculation runs only after the form has loaded, so initial binding does not
        ' trigger it. Visibility is refreshed every time.
        If Loaded Then
            EditDokladPE.NastavDph68d(True)
        End If
        NastavViditelnostDPH68D()
    End Sub

    Private Sub NastavViditelnostDPH68D()

        ' When the own organisation has the 68d paragraph in force, the checkbox is editable only
        ' while correcting a document not yet marked 68d. Without the paragraph it is always
        ' editable.
        If ADE.Nastavenia.GlobalOasis.VlastnaOrganizacia.PlatnyParagraf68d Then

            If EditMod = Fw.Win.EditMod.Oprava AndAlso Not EditDokladPE.Dph68d Then
                BCheckEditDph68D.ReadOnly = False
            Else
                BCheckEditDph68D.ReadOnly = True
            End If

        Else
            BCheckEditDph68D.ReadOnly = False
        End If

    End Sub

    Private Sub BCheckEditDph68D_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDph68D.CheckedChanged

        If ADE.Nastavenia.GlobalOasis.VlastnaOrganizacia.PlatnyParagraf68d Then
            ' Once the box becomes checked during correction under the 68d paragraph, it is locked
            ' read-only. Nothing here unlocks it again for that document.
            If EditMod = Fw.Win.EditMod.Oprava AndAlso EditDokladPE.Dph68d Then
                BCheckEditDph68D.ReadOnly = True
            End If
        Else
            BCheckEditDph68D.ReadOnly = False
        End If

    End Sub

End Class

End Namespace
