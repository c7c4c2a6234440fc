' Builds and drives the edit form for an incoming order that can also act as an issued proforma
' invoice; lSomFA switches the headings, field labels and which checkbox controls the linked
' fields. Tab pages are filled lazily in PageInit, each grid bound to a named collection of
' EditObject and made read-only when only participant-level permission applies. Load records the
' starting order status in PovodnyStavObjednavky, and AfterSave compares against it to offer
' invoice plus delivery note creation once the order becomes Vybavena. AfterSave also pushes a
' changed status to an external service when that module is enabled.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditODPFV
    Inherits EditDokladExterny

    ''' <summary>
    ''' Runs once per tab page when it is first initialised, so each panel is created on demand;
    ''' pages that are never opened never build their grids. Grids get the "OD" DC_Postfix and the
    ''' collection name they edit. Each branch that builds a grid, RTF editor or parameter grid
    ''' applies the participant-only restriction by itself, so a new page needs its own
    ''' ZapniLenPrezeranie or ReadOnly call.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControlOD.PageInit
        If page Is BXtraTabPolozky Then
            ' The items panel is kept in the puPanelGridPol field rather than a local, unlike most
            ' other tabs, so the rest of the class can reach it after the page is built.
            puPanelGridPol = New uPanelGridPol
            puPanelGridPol.DC_Postfix = "OD"
            InitpuPanelGridPol()
            page.AddPanel(puPanelGridPol, LayNew)
            puPanelGridPol.InitAsChildEdit(EditObject, "Polozky", GetType(EditPolODPFV), AplikaciaWin, True, Nothing, True)
            If PouziOpravnenieLenUcastnikov Then
                puPanelGridPol.ZapniLenPrezeranie()
            End If
        ElseIf page Is BXtraTabSumar Then
            puPanelDphZlavy = New uPanelDphZlavy
            page.AddUserControl(puPanelDphZlavy, Nothing)
            InitPanelDphZlavy()
        ElseIf page Is BXtraTabDPH Then
            Dim dphGrid As New uPanelGridDPH
            page.AddPanel(dphGrid, LayNew)
            dphGrid.DC_Postfix = "OD"
            dphGrid.InitAsChildEdit(EditObject, "DphPolozky", GetType(EditDph), AplikaciaWin, True, Nothing, True)
            If PouziOpravnenieLenUcastnikov Then
                dphGrid.ZapniLenPrezeranie()
            End If
        ElseIf page Is BXtraTabPageUhrady Then
            Dim gridPanel As New uPanelGridSaldoPol()
            ' Payments are only listed here: editing, adding and the double-click that would open
            ' a new row are all disabled.
            gridPanel.OpravaDisabled = True
            gridPanel.NovyDisabled = True
            gridPanel.NechcemNovyDvojklik = True
            gridPanel.DC_Postfix = "OD"
            gridPanel.InitAsChildEdit(EditObject, "Uhrady", Nothing, AplikaciaWin, True, Nothing, True)
            page.AddPanel(gridPanel, LayNew)
            If PouziOpravnenieLenUcastnikov Then
                gridPanel.ZapniLenPrezeranie()
            End If
        ElseIf page Is BXtraTabPrilohy Then
            Dim uPanelGrid As New uPanelGridFileEcoSun
            page.AddPanel(uPanelGrid, LayNew)
            uPanelGrid.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
            If PouziOpravnenieLenUcastnikov Then
                uPanelGrid.ZapniLenPrezeranie()
            End If
        ElseIf page Is BXtraTabDokladyFS Then
            Dim gridPanel As New uPanelGrid
            gridPanel.OpravaDisabled = True
            gridPanel.NovyDisabled = True
            gridPanel.NechcemNovyDvojklik = True
            gridPanel.VymazDisabled = True
            gridPanel.DC_Postfix = "OD"
            gridPanel.InitAsChildEdit(EditObject, "DokladyFS", Nothing, AplikaciaWin, True, Nothing, True)
            page.AddPanel(gridPanel, LayNew)
            If PouziOpravnenieLenUcastnikov Then
                gridPanel.ZapniLenPrezeranie()
            End If
        ElseIf page Is BXtraTabPoznamka Then
            ' The note page binds a single RTF editor to Poznamka; the texts page below binds two
            ' editors to the upper and lower text fields, both using the same "Hlavicka" template
            ' key.
            Dim pnl As New RTFpanel
            page.AddUserControl(pnl, Nothing)
            BindXpoRtfPanel(pnl, "Poznamka")
            pnl.SablonaKluc = "Hlavicka"
            If PouziOpravnenieLenUcastnikov Then
                pnl.rtPad.ReadOnly = True
            End If
        ElseIf page Is BXtraTabDalsie Then
        ElseIf page Is BXtraTabTexty Then
            '@2012-03-20 Doplname dvojstranovy RTF editor pre texty
            Dim pnl As New uPanelDvaTexty
            page.AddUserControl(pnl, Nothing)
            BindXpoRtfPanel(pnl.RtFpanelVrchny, "TextVrchny")
            BindXpoRtfPanel(pnl.RtFpanelSpodny, "TextSpodny")
            pnl.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            pnl.RtFpanelSpodny.SablonaKluc = "Hlavicka"
            If PouziOpravnenieLenUcastnikov Then
                pnl.RtFpanelSpodny.rtPad.ReadOnly = True
                pnl.RtFpanelVrchny.rtPad.ReadOnly = True
            End If

        ElseIf page Is BXtraTabPageUlohy Then
            Dim gridPanel As New uPanelGridUloha
            page.AddPanel(gridPanel, LayNew)
            gridPanel.DC_Postfix = "OD"
            gridPanel.InitAsChildEdit(EditObject, "Ulohy", Nothing, AplikaciaWin, True, Nothing, True)
            If PouziOpravnenieLenUcastnikov Then
                gridPanel.ZapniLenPrezeranie()
            End If
        ElseIf page Is BXtraTabPageVykazPrace Then
            Dim gridPanel As New uPanelGridPraca
            page.AddPanel(gridPanel, LayNew)
            ' Subscribed before InitAsChildEdit so that every edit form this grid opens passes
            ' through NastavZdrojVykazuPrace first.
            AddHandler gridPanel.PredEditFormShow, AddressOf NastavZdrojVykazuPrace
            gridPanel.InitAsChildEdit(EditObject, "VykazPrace", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabPageParametre Then
            Dim uDvaGridy As New uPanelDvaGridyParametre
            page.AddUserControl(uDvaGridy, Nothing)
            ' The first grid shows the same Polozky collection as the items tab but is locked to
            ' browsing, and the second grid is attached to it through InitAsChildPanel to show
            ' Parametre.
            uDvaGridy.UPanelGrid1.InitAsChildEdit(EditObject, "Polozky", GetType(EditPolODPFV), AplikaciaWin, True, Nothing, True)
            uDvaGridy.UPanelGrid1.jePrezeraciMod = True
            uDvaGridy.UPanelGrid1.ZakazEdit = True
            uDvaGridy.UPanelGrid2.ParentPanel = uDvaGridy.UPanelGrid1
            uDvaGridy.UPanelGrid2.InitAsChildPanel(uDvaGridy.UPanelGrid1, "Parametre", Nothing, AplikaciaWin, False, False)
            uDvaGridy.UPanelGrid2.NechcemNovyDvojklik = True
            uDvaGridy.UPanelGrid2.NieBaseGridDvojklik = True
            ' The property may hold a more general grid type; only uPanelGridParameterPolozka has
            ' JeVEditFormulari, so the cast is guarded.
            If TypeOf uDvaGridy.UPanelGrid2 Is uPanelGridParameterPolozka Then
                DirectCast(uDvaGridy.UPanelGrid2, uPanelGridParameterPolozka).JeVEditFormulari = True
            End If
            If PouziOpravnenieLenUcastnikov Then
                uDvaGridy.UPanelGrid1.ZapniLenPrezeranie()
                uDvaGridy.UPanelGrid2.ZapniLenPrezeranie()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Prefills a new or copied work-report row with the order it belongs to; opening an existing
    ''' row leaves it untouched.
    ''' </summary>
    Private Sub NastavZdrojVykazuPrace(EditFormular As _frmEditDetail)
        If EditFormular.EditMod <> EditMod.Novy AndAlso EditFormular.EditMod <> EditMod.Kopia Then
            Exit Sub
        End If

        Dim doklad = TryCast(EditFormular.ParentObject, tDoklad)
        Dim praca = TryCast(EditFormular.EditObject, tPraca)
        If doklad Is Nothing OrElse praca Is Nothing Then
            Exit Sub
        End If

        ' A document that has not been given a key yet gets one here, so OidZdroj never receives
        ' Guid.Empty.
        If doklad.Oid = Guid.Empty Then
            doklad.Oid = Guid.NewGuid
        End If
        praca.OidZdroj = doklad.Oid
        ' The source is identified by the document's full runtime type name together with its key
        ' and the application year.
        praca.Tabulka = doklad.GetType.ToString
        praca.RokZdroja = doklad.AplikaciaDataEcoSun().ROT.AppRok.Rok
        ' The organisation and case are fetched by key through the work record's own unit of work
        ' so that praca references objects from its own session; a missing organisation or case on
        ' the document leaves the field Nothing.
        praca.Organizacia = If(doklad.Organizacia Is Nothing, Nothing, praca.Uow.GetObjectByKey(Of tOrganizacia)(doklad.Organizacia.Oid))
        praca.Pripad = If(doklad.Zakazka Is Nothing, Nothing, praca.Uow.GetObjectByKey(Of tPripad)(doklad.Zakazka.Oid))
    End Sub
    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControlOD.InitVisibility
        ' The VAT tab is visible only for VAT payers.
        BXtraTabDPH.Visibility = AplikaciaData.PlatcaDPH
        ' Tasks appear when either task module is switched on, but never under the Mini licence.
        BXtraTabPageUlohy.Visibility = (ADE.Nastavenia.Global.CrmModulyUlohy Or ADE.Nastavenia.Global.ProModulyUlohy) And Not Licencie.Mini
    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub


    ''' <summary>
    ''' Form setup before display. The FDovnitr mode returns at once and skips every step below.
    ''' </summary>
    Private Sub EditODPFV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '======================================

        If EditMod = EditMod.FDovnitr Then
            Exit Sub
        End If

        '======================================

        If EditMod = EditMod.Opravit Then
        End If


        '======================================

        If NovaPDF Then
            ' NovaPDF is a one-shot flag: it is cleared here and the form continues as a new
            ' document.
            NovaPDF = False
            EditMod = EditMod.Novy
        End If

        '======================================

        Text = LayoutControlGroupObjd.Text & String.Format(" ({0})", AplikaciaData.ROT.AppRok.Rok)

        If Not LayoutControlGroupObjd.Expanded Then
            LayoutControlGroupObjd.Expanded = True
        End If

        ' The label gets a carriage return as placeholder text and stops using its own fore
        ' colour.
        SimpleLabelSumaPoSplatnosti.Text = vbCr
        SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.Options.UseForeColor = False

        '@02022015 zapneme funkcnost enterov
        EnterKlavesControlsInicializacia(BLayoutControl1)

        '======================================

        '@12082015 Doplnenie zobrazovania zdrojoveho suboru
        If EditDokladODPFV.ZdrojovySubor.IsEmpty Then
            ' Both source-file items are hidden together when the document has no source file, and
            ' shown together otherwise.
            BLayoutControlItemZdrojSubor.ContentVisible = False
            BLayoutControlItemZdrojSubor1.ContentVisible = False
        Else
            BLayoutControlItemZdrojSubor.ContentVisible = True
            BLayoutControlItemZdrojSubor1.ContentVisible = True
        End If

        If ADE.Nastavenia.GlobalOasis.ExpediciaNaPolozkachOBJD Then
            LayoutDanovePlnenia.ContentVisible = False 'Pri pouziti zapnuteho F_OBJD=3 (Dopracovane expedovanie polozky dokladu)
        Else
            LayoutDanovePlnenia.ContentVisible = True
        End If

        ' Zalsania always shows this section, overriding the expedition setting above.
        If ADE.SpolocneAppData.Zalsania Then
            LayoutDanovePlnenia.ContentVisible = True
        End If


        ' Must run before the status is read below, as the rest of Load does not depend on it but
        ' the status snapshot should reflect the loaded document.
        NastavMozemEditovatPolozky()

        ' The starting status is remembered only when the combo holds a real value; AfterSave uses
        ' it to detect a change into Vybavena rather than a save of an already completed order.
        If Not IsDBNull(BImageComboBoxEditStavOBJ.EditValue) AndAlso BImageComboBoxEditStavOBJ.EditValue IsNot Nothing Then
            PovodnyStavObjednavky = CType(BImageComboBoxEditStavOBJ.EditValue, tDokladOPF.eStavObjednavky)
        End If
    End Sub

    ''' <summary>
    ''' Post-save actions. Order matters: the new-document print event, then the status push, then
    ''' the invoice offer. An Exit Sub in the status push also skips the invoice offer.
    ''' </summary>
    Private Sub EditODPFV_AfterSave() Handles Me.AfterSave
        UvolniSledovaniePredvolenejOrganizacie()

        If EditMod = EditMod.Novy Then

            If ParentPanel IsNot Nothing Then
                ParentPanel.UdalostTlacePoNovom(EditObject)
            End If
        End If

        ' _staryStavOD is compared by Oid, so the push happens only when the saved status differs
        ' from the one held there, and never when no earlier status was captured.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyBaseLinker AndAlso _staryStavOD IsNot Nothing Then
            If _staryStavOD.Oid.Equals(EditDokladODPFV.StavOD.Oid) = False Then
                ' A missing URL or token stops with a warning before any request is built.
                If ADE.Nastavenia.GlobalOasis.BaseLinkerUrl.IsEmpty Then
                    Info.Vystraha("Base url je prázne! Prosím nastavte URL v 'Nastavenie aplikácie->Oasis->Base->Adresa'")
                    Exit Sub
                End If

                If ADE.Nastavenia.GlobalOasis.BaseLinkerToken.IsEmpty Then
                    Info.Vystraha("Token je prázdny! Prosím nastavte Token v 'Nastavenie aplikácie->Oasis->Base->Token'")
                    Exit Sub
                End If

                Dim list As New List(Of String)

                ' A single-item list holds the order's external id; the target status is passed as
                ' the status's IdNaBase.
                list.Add(EditDokladODPFV.BaseLinkerId.ToString)

                ' The helper is created with ADE and disposed by Using once the status is sent,
                ' and the call is logged with the document key first.
                Using baseLinker = New BaseLinker(ADE)
                    baseLinker.Log($"EditODPFV_AfterSave() - {EditDokladODPFV.Oid} ")
                    baseLinker.SpracujOdosielanieStavuObjednavok(list, EditDokladODPFV.StavOD.IdNaBase)
                End Using
            End If
        End If

        If CType(AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.GenerovatFVObjVybavena Then
            If BImageComboBoxEditStavOBJ.EditValue IsNot Nothing AndAlso Not IsDBNull(BImageComboBoxEditStavOBJ.EditValue) Then
                ' Example: loaded as Objednana, saved as Vybavena, setting on: the user is asked
                ' once. Saving again while still Vybavena does not ask, because
                ' PovodnyStavObjednavky is not updated here.
                If CType(BImageComboBoxEditStavOBJ.EditValue, Integer) = tDokladOPF.eStavObjednavky.Vybavena AndAlso PovodnyStavObjednavky <> tDokladOPF.eStavObjednavky.Vybavena Then
                    Dim message As String = "Vytvoriť faktúru+dodací list z objednávky?"
                    If Info.Yn(message) Then
                        Dim grid As uPanelGridVe = Nothing
                        ' CommitPriSave is on only while the issue document is created and its
                        ' payments are handled through uPanelGridObjednavkyFS.VysporiadatUhradyPF,
                        ' then switched back off.
                        CommitPriSave = True
                        Dim objd As tDokladODPFV = CType(EditObject, tDokladODPFV)
                        Dim zVydajok As tDokladVE = objd.VytvorVE(False, DateTime.Now, False, Nothing, False, Nothing, False, True, Nothing)
                        uPanelGridObjednavkyFS.VysporiadatUhradyPF(zVydajok, AplikaciaWin, Me, False, False)
                        CommitPriSave = False
                        If grid IsNot Nothing Then
                            grid.Dispose()
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets headings after the form is visible. With the user's PruhNadpis setting the title goes
    ''' to the bar caption with the document number and the group gets the generic "Základné";
    ''' without it the group itself carries the title.
    ''' </summary>
    Private Sub EditODPFV_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If AplikaciaData?.NastaveniaFw.Uzivatel.PruhNadpis Then
            LayoutControlGroupObjd.Text = "Základné"
            LayoutControlGroupObjd.CaptionImageVisible = False
            If lSomFA Then
                BarStaticItemNadpis.Caption = "Predfaktúra vystavená " & BTextEditCisloFA.EditValue.ToString()
            Else
                BarStaticItemNadpis.Caption = "Objednávka došlá " & BTextEditCisloFA.EditValue.ToString()
                ' An internal-order type overrides the incoming-order heading; Typ being Nothing
                ' leaves the incoming-order heading.
                If CType(led, tDokladODPFV).Typ?.JeInternaObj() Then
                    BarStaticItemNadpis.Caption = "Interná objednávka " & BTextEditCisloFA.EditValue.ToString()
                End If
            End If

            ' Documents carried over from another year get the source year appended to the title.
            If EditDokladODPFV.ZdrojRok IsNot Nothing Then
                BarStaticItemNadpis.Caption &= String.Format(" (z roku {0})", EditDokladODPFV.ZdrojRok)
            End If
        Else
            LayoutControlGroupObjd.CaptionImageVisible = True
            If lSomFA Then
                LayoutControlGroupObjd.Text = "Predfaktúra vystavená"
            Else
                LayoutControlGroupObjd.Text = "Objednávka došlá"
                If CType(led, tDokladODPFV).Typ?.JeInternaObj() Then
                    LayoutControlGroupObjd.Text = "Interná objednávka"
                End If
            End If

            If EditDokladODPFV.ZdrojRok IsNot Nothing Then
                LayoutControlGroupObjd.Text &= String.Format(" (z roku {0})", EditDokladODPFV.ZdrojRok)
            End If
        End If

        '======================================

        If EditMod = EditMod.Opravit Then
            Text = "Oprava dokladu"
        ElseIf EditMod = EditMod.Novy AndAlso NovyCopy Then
            Text = "Kópia dokladu"
        ElseIf EditMod = EditMod.Novy Then
            Text = "Nový doklad"
        End If

        '======================================
        If lSomFA Then
            LayoutControlItemCOBJ.Text = "OBJD"
            LayoutControlItemxPF.Text = "PFV"
            NastavPoliaPrePFaOBJ(Not BCheckEditFA.EditValue)
        Else
            LayoutControlItemCOBJ.Text = "PFV"
            LayoutControlItemxPF.Text = "OBJD"
            NastavPoliaPrePFaOBJ(Not BCheckEditDL.EditValue)
        End If

        '======================================

        '@2014-10-06
        '@Farby pola na zamknutie textu FA a DL
        Dim skin As DevExpress.Skins.Skin = DevExpress.Skins.TabSkins.GetSkin(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel)
        If skin IsNot Nothing Then
            BTextEditCisloFA.Properties.AppearanceReadOnly.BackColor = skin.TranslateColor(SystemColors.Control)
            BTextEditCisloDL.Properties.AppearanceReadOnly.BackColor = skin.TranslateColor(SystemColors.Control)

            ' Custom format with positive, negative and zero sections where the zero section is a
            ' space: 15 shows "15", -3 shows "-3", and 0 shows blank. Applied only when a tab skin
            ' is found.
            BTextEditCisloDL.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
            BTextEditCisloDL.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom

            BTextEditCisloFA.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
            BTextEditCisloFA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        End If
        VypisMarzu()

        NastavPodlaOpravanenia()

        VypisInfoTypVE()
        BLayoutControlItemUcastnici.ContentVisible = ADE.SpolocneAppDataEcoSun.Obvofen
        If PouziOpravnenieLenUcastnikov Then
            ' With participant-only permission every editor in the layout becomes read-only, and
            ' the participants combo is then reopened so that list alone stays editable.
            For Each edit In BLayoutControl1.Controls.OfType(Of DevExpress.XtraEditors.BaseEdit)()
                edit.ReadOnly = True
            Next
            BCheckedComboBoxEditUcastnici.ReadOnly = False
        End If

        ' Under this shared application flag, new or copied orders (not proformas) start with PF
        ' cleared.
        If AplikaciaData.SpolocneAppData.Kaktus Then
            If lSomFA = False AndAlso (EditMod = EditMod.Novy Or EditMod = EditMod.Kopia) Then
                EditDokladODPFV.PF = False
            End If
        End If
    End Sub
    Private Sub BCheckEditFA_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditFA.CheckedChanged
        ' MaHodnotu guards against an empty value before it is negated and passed on.
        If DataSpolFun.MaHodnotu(CType(sender, bCheckEdit).EditValue) Then
            NastavPoliaPrePFaOBJ(Not CType(sender, bCheckEdit).EditValue)
        End If
    End Sub

    Private Sub BCheckEditDL_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDL.CheckedChanged
        ' The DL checkbox only drives the linked fields in order mode, matching the choice made in
        ' Shown.
        If Not lSomFA Then
            If DataSpolFun.MaHodnotu(CType(sender, bCheckEdit).EditValue) Then
                NastavPoliaPrePFaOBJ(Not CType(sender, bCheckEdit).EditValue)
            End If
        End If
    End Sub

    Private Sub BarButtonItemZaloha_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZaloha.ItemClick
        ' The dialog is initialised from the current document; on OK its amount, home-currency
        ' amount and percentage replace the deposit values, and Cancel leaves them as they were.
        Dim dlg = New ZadajZalohuODPFV(AplikaciaWin)
        dlg.Inicializuj(EditDokladODPFV)
        If dlg.ShowDialog() = DialogResult.OK Then
            EditDokladODPFV.Zaloha = dlg.Zaloha
            EditDokladODPFV.CmZaloha = dlg.cmZaloha
            EditDokladODPFV.ZalohaPercento = dlg.ZalohaPercento
        End If
    End Sub

    Private Sub BCalcEditZalohaPercento_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditZalohaPercento.EditValueChanged
        If BCalcEditZalohaPercento.EditValue Is DBNull.Value Then
            Exit Sub
        End If

        ' A deposit percentage above zero locks the amount field and removes it from the tab
        ' order; at 0 the amount is typed directly.
        BCalcEditZaloha.Properties.ReadOnly = DajZalohaReadonly()
        BCalcEditZaloha.TabStop = CDec(BCalcEditZalohaPercento.EditValue) = 0D
    End Sub

    Private Sub BCalcEditZaloha_Validated(sender As Object, e As EventArgs) Handles BCalcEditZaloha.Validated
        ' Reads as (over total and higher deposits not allowed) or negative. Example: total 100,
        ' deposit 120 with the setting off resets to 100; deposit -5 resets to 100 regardless of
        ' the setting.
        If (EditDokladODPFV.Zaloha > EditDokladODPFV.Celkom) AndAlso Not ADE.Nastavenia.GlobalOasis.PovolitNaObjdVyssiuZalohu Or EditDokladODPFV.Zaloha < 0 Then
            Me.BCalcEditZaloha.EditValue = EditDokladODPFV.Celkom
        End If
        ' The home-currency deposit is the editor value times the rate, e.g. 100 at Kurz 1.1 gives
        ' 110.
        EditDokladODPFV.CmZaloha = BCalcEditZaloha.EditValue * EditDokladODPFV.Kurz
    End Sub

    Private Function DajZalohaReadonly() As Boolean
        ' An empty percentage keeps the amount field read-only.
        If BCalcEditZalohaPercento.EditValue Is DBNull.Value Then
            Return True
        End If
        Return CDec(BCalcEditZalohaPercento.EditValue) > 0D Or PouziOpravnenieLenUcastnikov
    End Function
    Private Sub BarButtonItemGenerDL_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerDL.ItemClick
        VytvoritVydajExterny()
    End Sub

    Private Sub BarButtonItemGenerFA_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerFA.ItemClick
        VytvoritVydajExterny(False)
    End Sub

    ''' <summary>
    ''' Shared by both toolbar buttons: the default creates only a delivery note, while the invoice
    ''' button passes False for invoice plus delivery note. Unsaved changes stop it first, as the
    ''' new document is built from the stored order.
    ''' </summary>
    Private Sub VytvoritVydajExterny(Optional lLenDL As Boolean = True)
        If EditObject.MaZmeny Then
            Info.Zakaz("Doklad musí byť najprv uložený")
            Exit Sub
        End If
        Dim message As String
        If lLenDL Then
            message = "Vytvoriť dodací list z objednávky?"
        Else
            message = "Vytvoriť faktúru+dodací list z objednávky?"
        End If

        If Info.Yn(message) Then
            Dim grid As uPanelGridVe = Nothing
            ' As in AfterSave, CommitPriSave is switched on only around the creation of the issue
            ' document.
            CommitPriSave = True
            uPanelGridODPFV.VytvorVE(lLenDL, "", CType(EditObject, tDokladODPFV), grid, AplikaciaWin, Me, False, DateTime.MinValue, False, Nothing, False, Nothing)
            CommitPriSave = False
            If grid IsNot Nothing Then
                grid.Dispose()
            End If
        End If
    End Sub

End Class
End Namespace
