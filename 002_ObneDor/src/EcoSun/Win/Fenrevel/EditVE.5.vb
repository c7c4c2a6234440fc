' Sets up the editing form for an issued document, which can be an invoice, a delivery note or a
' daily closing. Each tab page builds its panel only when the page is first initialised, and each
' panel binds to a named member of EditObject. The Shown handler sets captions, labels, number
' formats and field visibility from the edit mode, the lSomFA flag and the shared application
' flags. Button handlers reveal and select the orders or delivery-note tabs. Option Compare Text
' makes every string comparison here case-insensitive, including the type code "200-99" and the
' layout version "3".
Option Compare Text

Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditVE
    Inherits EditDokladExterny
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm

    ''' <summary>
    ''' Builds content only for the page passed in. The tabs are not built up front, so each branch
    ''' runs when its page is initialised. In every branch that sets DC_Postfix, it is set before
    ''' InitAsChildEdit, and InitAsChildEdit then binds the panel to the EditObject member named by
    ''' its string.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles XtraTabControl1.PageInit
        If page Is TabPagePolozky Then

            ' The item panel is kept in a field so that InitpuPanelGridPol and the rest of the
            ' class can reach it. The panels built as locals in the other branches are not
            ' reachable afterwards.
            puPanelGridPol = New uPanelGridPol
            puPanelGridPol.DC_Postfix = "VEFA"
            page.AddPanel(puPanelGridPol, LayNew)
            InitpuPanelGridPol()
            ' GetType(EditPolVE) names the form used to edit a single row. Branches that pass
            ' Nothing here supply no row editor.
            puPanelGridPol.InitAsChildEdit(EditObject, "Polozky", GetType(EditPolVE), AplikaciaWin, True, Nothing, True)

        ElseIf page Is TabPageSumarDphZlavy Then
            puPanelDphZlavy = New uPanelDphZlavy
            page.AddUserControl(puPanelDphZlavy, Nothing)
            InitPanelDphZlavy()

        ElseIf page Is TabPageDPH Then

            Dim puPanelGrid = New uPanelGridDPH
            puPanelGrid.DC_Postfix = "VE"
            page.AddPanel(puPanelGrid, LayNew)
            puPanelGrid.InitAsChildEdit(EditObject, "DphPolozky", GetType(EditDph), AplikaciaWin, True, Nothing, True)

        ElseIf page Is BXtraTabPageUhrady Then
            Dim puPanelGrid = New uPanelGridSaldoPol
            puPanelGrid.DC_Postfix = "DOKL"
            ' Correcting, adding and adding by double-click are all switched off, so the payments
            ' grid can only be viewed.
            puPanelGrid.OpravaDisabled = True
            puPanelGrid.NovyDisabled = True
            puPanelGrid.NechcemNovyDvojklik = True
            puPanelGrid.InitAsChildEdit(EditObject, "Uhrady", Nothing, AplikaciaWin, True, Nothing, True)
            page.AddPanel(puPanelGrid, LayNew)

        ElseIf page Is TabPageKontaciaFA Then
            Dim puPanelGrid = New uPanelGridKontacie
            page.AddPanel(puPanelGrid, LayNew)
            puPanelGrid.DC_Postfix = "FA"
            ' Both accounting tabs use uPanelGridKontacie. They differ only in the postfix and the
            ' member name, "GetKontacieFA" here and "GetKontacieSkl" below.
            puPanelGrid.InitAsChildEdit(EditObject, "GetKontacieFA", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is TabPageKontaciaSkl Then
            Dim puPanelGrid = New uPanelGridKontacie
            page.AddPanel(puPanelGrid, LayNew)
            puPanelGrid.DC_Postfix = "SKL"
            puPanelGrid.InitAsChildEdit(EditObject, "GetKontacieSkl", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is TabPageObjednavky Then
            puPanelGridObjednavky = New uPanelGridObjednavkyFS
            puPanelGridObjednavky.DC_Postfix = "VE"
            ' The lambda calls PovolZakazNiektoreVeci each time the panel invokes
            ' FuncZmenaObjednavok, so the form's enabling logic runs again after orders change.
            puPanelGridObjednavky.FuncZmenaObjednavok = Function() PovolZakazNiektoreVeci()
            page.AddPanel(puPanelGridObjednavky, LayNew)
            puPanelGridObjednavky.InitAsChildEdit(EditObject, "Objednavky", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is TabPageDodacieListy Then
            puPanelGridDodacieListy = New uPanelGridNapojeneDLFS
            puPanelGridDodacieListy.DC_Postfix = "VEDL"
            page.AddPanel(puPanelGridDodacieListy, LayNew)
            puPanelGridDodacieListy.InitAsChildEdit(EditObject, "ZberneDl", Nothing, AplikaciaWin, True, Nothing, True)
            ' NastavZberneDL runs after the panel exists, and it also runs in the Shown handler.
            NastavZberneDL()

        ElseIf page Is TabPagePaletySSCC Then
            ' The third argument is True in every mode except Zobrazenie, so the pallet panel is
            ' editable unless the form only displays the document.
            UPanelPaletySSCC.Inicializacia(EditDokladVE, AplikaciaWin, (Me.EditMod <> Fw.Win.EditMod.Zobrazenie))

        ElseIf page Is TabPagePrilohy Then
            Dim uPanelGrid As New uPanelGridFileEcoSun
            page.AddPanel(uPanelGrid, LayNew)
            uPanelGrid.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is TabPagePoznamka Then
            Dim RTFpanel1 As New Fw.Win.RTFpanel
            page.AddUserControl(RTFpanel1, Nothing)
            ' The RTF panels bind to the document's text properties by name. Each gets the
            ' template key "Hlavicka", which is set after binding.
            BindXpoRtfPanel(RTFpanel1, "Poznamka")
            RTFpanel1.SablonaKluc = "Hlavicka"

        ElseIf page Is TabPageTexty Then
            Dim uPanelDvaTexty1 As New uPanelDvaTexty
            page.AddUserControl(uPanelDvaTexty1, Nothing)
            BindXpoRtfPanel(uPanelDvaTexty1.RtFpanelVrchny, "TextVrchny")
            BindXpoRtfPanel(uPanelDvaTexty1.RtFpanelSpodny, "TextSpodny")
            uPanelDvaTexty1.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            uPanelDvaTexty1.RtFpanelSpodny.SablonaKluc = "Hlavicka"

        ElseIf page Is TabPageTextyNaDL Then
            Dim uPanelDvaTexty1 As New uPanelDvaTexty
            page.AddUserControl(uPanelDvaTexty1, Nothing)
            BindXpoRtfPanel(uPanelDvaTexty1.RtFpanelVrchny, "TextVrchnyDL")
            BindXpoRtfPanel(uPanelDvaTexty1.RtFpanelSpodny, "TextSpodnyDL")
            uPanelDvaTexty1.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            uPanelDvaTexty1.RtFpanelSpodny.SablonaKluc = "Hlavicka"

        ElseIf page Is TabPageSarze Then

            Dim Panel = New uPanelGridSarza
            Panel.DC_Postfix = "VE"
            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "Sarze", Nothing, AplikaciaWin, True, Nothing, True)
            Panel.ZakazEdit = True ' tento je čisto estetika, dá sa kľudne zrušiť aj dať spať
            ' The batch and position grids are both marked as view-only. Batches set the flags
            ' after InitAsChildEdit, while positions set them before it.
            Panel.jePrezeraciMod = True

        ElseIf page Is TabPagePozicie Then

            Dim Panel = New uPanelGridSkladovePozicie
            Panel.DC_Postfix = "VE"
            page.AddPanel(Panel, LayNew)
            Panel.jePrezeraciMod = True
            Panel.ZakazEdit = True
            Panel.InitAsChildEdit(EditObject, "SkladovePozicie", Nothing, AplikaciaWin, True, Nothing, True)

        End If

    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles XtraTabControl1.InitVisibility
        ' The accounting tabs appear only when the accounting module is visible, the user's access
        ' to FENREVEL_Uctovanie equals ZakazZmenu, and the AppJU licence is off. And evaluates all
        ' three operands.
        TabPageKontaciaFA.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyUctovanie") And AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.ZakazZmenu And Not ADE.Licencie.AppJU
        TabPageKontaciaSkl.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyUctovanie") And AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.ZakazZmenu And Not ADE.Licencie.AppJU


        ' The VAT tab appears only when the company is a VAT payer.
        TabPageDPH.Visibility = AplikaciaData.PlatcaDPH
        TabPageSarze.Visibility = AplikaciaData.DajViditelnost("FenrevelModulySarze")
        TabPagePozicie.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyViacnasobnePozicie")

        TabPageObjednavky.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyObj")
        TabPagePaletySSCC.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyPaletoveSSCC")
        ' Only the pallet tab also copies its visibility into PageVisible. The other tabs change
        ' only their Visibility.
        TabPagePaletySSCC.PageVisible = TabPagePaletySSCC.Visibility
    End Sub

    ''' <summary>
    ''' Always returns True after VypisMarzu, so it can be used wherever a Boolean-returning
    ''' callback is expected.
    ''' </summary>
    Private Function VypisPoSumcene() As Boolean
        VypisMarzu()
        Return True
    End Function

    ''' <summary>
    ''' Runs the base logic first, then adjusts this form. It takes the shared data from
    ''' AplikaciaData, or, when that is Nothing, from the document's unit of work. If the unit of
    ''' work or its data is Nothing, the ?. chain yields Nothing and the SelriNix block is skipped.
    ''' NastavNepovolitDL and NeplatcaDPH run in every case.
    ''' </summary>
    Public Overrides Sub DalsiePriZmeneTypu()
        MyBase.DalsiePriZmeneTypu()

        Dim SpoloceData As Fw.Data.SpolocneAppData = Nothing
        If Not AplikaciaData Is Nothing Then
            SpoloceData = Me.AplikaciaData.SpolocneAppData
        Else
            If Not EditDokladVE Is Nothing Then SpoloceData = CType(EditDokladVE.Uow, Fw.Data.UnitOfWorkSun)?.AplikaciaData?.SpolocneAppData
        End If

        If Not SpoloceData Is Nothing Then
            ' For SelriNix, BCheckEditPriznak1 is editable only on documents whose type code is
            ' "200-99".
            If SpoloceData.SelriNix Then
                ' The checkbox is reset to disabled on every type change, so switching away from
                ' "200-99" disables it again.
                BCheckEditPriznak1.Enabled = False
                If Not EditDokladVE Is Nothing Then
                    If Not EditDokladVE.Typ Is Nothing Then
                        If (EditDokladVE.Typ.Kod = "200-99") Then
                            BCheckEditPriznak1.Enabled = True
                        End If
                    End If
                End If
            End If

        End If
        NastavNepovolitDL(BCheckEditDL)
        NeplatcaDPH()
    End Sub
    ''' <summary>
    ''' Returns the distinct orders taken from the non-deleted items, but only when the header order
    ''' is empty. Otherwise it returns an empty sequence. The result is a deferred query, so it is
    ''' evaluated when the caller enumerates it.
    ''' </summary>
    Private Function DajZakazkyZPoloziekNaZobrazenie() As IEnumerable(Of ObneDor.EcoSun.Data.tPripad)
        Dim DokladVE = Me.EditDokladVE
        ' True only outside design mode, when the order layout item exists and is visible, and
        ' when the document exists, is flagged FA and is not a new record.
        Dim MozeBytPrazdna = (Not Fw.Base.Systemove.IsDesignMode AndAlso LayoutZakazka IsNot Nothing AndAlso LayoutZakazka.ContentVisible AndAlso DokladVE IsNot Nothing AndAlso CType(DokladVE, ObneDor.EcoSun.Data.tDokladFS).FA AndAlso Not DokladVE.NovyZaznam)
        ' OrElse reads DokladVE.Zakazka only when MozeBytPrazdna is True, and that value already
        ' guarantees DokladVE is not Nothing.
        If Not MozeBytPrazdna OrElse DokladVE.Zakazka IsNot Nothing Then Return Enumerable.Empty(Of ObneDor.EcoSun.Data.tPripad)()

        ' OfType drops items with no order, and Distinct merges repeats. For example, items with
        ' orders A, A and Nothing yield just A.
        Dim Polozky = DokladVE.Polozky.Cast(Of ObneDor.EcoSun.Data.tPolFS).Where(Function(p) Not p.IsDeleted).Select(Function(p) DirectCast(p, ObneDor.EcoSun.Data.tPol).Zakazka).OfType(Of ObneDor.EcoSun.Data.tPripad).Distinct()
        Return Polozky

    End Function

    ''' <summary>
    ''' When the lookup holds a value, the display text is left alone. When it is empty, the orders
    ''' from the items are shown joined by ", ". For example, two orders displayed as "Z1" and "Z2"
    ''' give "Z1, Z2". With no such orders, the text is unchanged.
    ''' </summary>
    Private Sub BSearchLookUpEditZakazka_CustomDisplayText(sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles BSearchLookUpEditZakazka.CustomDisplayText
        If DataSpolFun.MaHodnotu(e.Value) Then Return

        Dim Zobrazovane = DajZakazkyZPoloziekNaZobrazenie().ToList()
        If Zobrazovane.Count > 0 Then
            ' Returns the member name whose value represents an order in the text.
            Dim kScope = SpolFunES.GetDisplayMemberPripad(AplikaciaData)
            e.DisplayText = String.Join(", ", Zobrazovane.Select(Function(p) CStr(p.GetMemberValue(kScope))))
        End If

    End Sub
    Private Sub EditVE_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Fw.Base.Systemove.IsDesignMode Then Return

        ' The order field is locked only if it was editable and the items supply orders. The flag
        ' records that this handler applied the lock.
        If Not Me.BSearchLookUpEditZakazka.ReadOnly AndAlso DajZakazkyZPoloziekNaZobrazenie().Any Then
            Me.BSearchLookUpEditZakazka.ReadOnly = True
            _poleZakazkyUzamknutePreZobrazeniePoloziek = True
        End If

        ' A non-zero PruhNadpis puts the document title and number in the bar caption and names
        ' the group "Základné". A zero value puts the title in the group caption with its image.
        If Not AplikaciaData?.NastaveniaFw.Uzivatel.PruhNadpis = 0 Then
            LayoutControlGroupOdberatel.Text = "Základné"
            LayoutControlGroupOdberatel.CaptionImageVisible = False
            If lSomFA Then
                ' A movement code of 204 selects the daily-closing title with the document's
                ' Cislo. Any other code shows the number from BTextEditCisloFA.
                If led.Typ?.TypPohybu.Kod = 204 Then
                    BarStaticItemNadpis.Caption = "Denná uzávierka " & EditDokladVE.Cislo.ToString
                Else
                    BarStaticItemNadpis.Caption = "Faktúra vystavená " & BTextEditCisloFA.EditValue.ToString
                End If
            Else
                BarStaticItemNadpis.Caption = "Dodací list " & BTextEditCisloFA.EditValue.ToString
            End If

        Else
            LayoutControlGroupOdberatel.CaptionImageVisible = True
            If lSomFA Then
                If led?.Typ?.TypPohybu.Kod = 204 Then
                    LayoutControlGroupOdberatel.Text = "Denná uzávierka "
                Else
                    LayoutControlGroupOdberatel.Text = "Faktúra vystavená"
                End If
            Else
                LayoutControlGroupOdberatel.Text = "Dodací list"
            End If
        End If

        ' The window title is set only for correction, copy and new modes. Other modes keep the
        ' existing title.
        If EditMod = Fw.Win.EditMod.Opravovat Then
            Me.Text = "Oprava dokladu"
        ElseIf EditMod = Fw.Win.EditMod.Novy AndAlso NovyCopy Then
            Me.Text = "Kópia dokladu"
        ElseIf EditMod = Fw.Win.EditMod.Novy Then
            Me.Text = "Nový doklad"

        End If
        NastavViditelnostDPH68D()
        VypisMarzu()
        If EditMod = Fw.Win.EditMod.Novy Or EditMod = Fw.Win.EditMod.Opravovat Then LayoutControlGroupOdberatel.Expanded = True
        ' For an FA form the two number fields are labelled DL and FV. Otherwise the labels swap,
        ' so BTextEditCisloFA is labelled DL.
        If lSomFA Then
            LayoutControlItemCisloDL.Text = "DL"
            LayoutControlItemCisloFA.Text = "FV"
            NastavPoliaPreDLaFA(False)
            ' A new document opened on an FA form is forced to FA = True.
            If EditMod = Fw.Win.EditMod.Novy And EditDokladFS.FA = False Then EditDokladFS.FA = True
        Else
            LayoutControlItemCisloDL.Text = "FV"
            LayoutControlItemCisloFA.Text = "DL"
            NastavPoliaPreDLaFA(Not EditDokladVE.FA)
        End If

        Dim sk = DevExpress.Skins.TabSkins.GetSkin(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel)
        If sk IsNot Nothing Then
            Me.BTextEditCisloFA.Properties.AppearanceReadOnly.BackColor = sk.TranslateColor(SystemColors.Control)
            Me.BTextEditCisloDL.Properties.AppearanceReadOnly.BackColor = sk.TranslateColor(SystemColors.Control)
            ' The format "{0:0;;\ }" uses the positive, negative and zero sections of a .NET
            ' custom format. A number such as 125 shows as "125", and zero shows as a single
            ' space, so an unassigned number looks blank. These formats are applied only when a
            ' skin is found.
            Me.BTextEditCisloDL.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
            Me.BTextEditCisloDL.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            Me.BTextEditCisloFA.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
            Me.BTextEditCisloFA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        End If

        ' These items are hidden when the Obvofen or Tortatix flag is off. They are never made
        ' visible here.
        If Not ADE.SpolocneAppDataEcoSun.Obvofen Then Me.BLayoutControlItem9.ContentVisible = False
        If Not ADE.SpolocneAppDataEcoSun.Tortatix Then Me.BLayoutControlItemOP.ContentVisible = False

        NastavPodlaOpravanenia()
        NastavZberneDL()

        NeplatcaDPH()

        ' The carrier group and its three items are shown only for ZenvoLor or Welbenex. Every
        ' other setup hides them.
        If AplikaciaData.SpolocneAppData.ZenvoLor OrElse AplikaciaData.SpolocneAppData.Welbenex Then
            BLayoutControlGroupDopravca.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItem13.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlGroupDopravca.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem13.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Welbenex reuses the transport fields with other captions. Every other setup gets the
        ' default captions, and LayoutControlItem12 is relabelled only for Welbenex.
        If AplikaciaData.SpolocneAppData.Welbenex Then
            LayoutDoprava.Text = "Vydal"
            LayoutControlItem12.Text = "Zodpovedný"
            BLayoutControlItemCisloBalika.Text = "Odberateľ"
        Else
            LayoutDoprava.Text = "Doprava"
            BLayoutControlItemCisloBalika.Text = "Číslo balíka"
        End If

        ' AndAlso binds tighter than OrElse, so the ParentPanel test alone can also match. Is
        ' compares references, so a match needs the same "TormeroSkratka" string instance.
        If Not EDP.PomocnyObjekt Is Nothing AndAlso EDP.PomocnyObjekt Is CType("TormeroSkratka", Object) OrElse Me.ParentPanel?.oPomocnyObjekt Is CType("TormeroSkratka", Object) Then
            ' When the match succeeds, the form maximises and turns the document into a delivery
            ' note. Its type becomes the first one with movement code 201, or Nothing if none
            ' exists. Focus then moves to the organisation lookup.
            Me.WindowState = FormWindowState.Maximized
            If EditDokladVE IsNot Nothing Then
                EditDokladVE.FA = False
                EditDokladVE.DL = True
                EditDokladVE.Typ = (From typ In New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tDokladTyp)(EditDokladVE.Uow) Where typ.TypPohybu.Kod = 201).FirstOrDefault()
            End If
            Me.BSearchLookUpEditOrganizacia.Focus()
        End If

    End Sub
    Private Sub LayoutControlGroupIntrastat_Shown(sender As Object, e As EventArgs) Handles LayoutControlGroupIntrastat.Shown
        NastavValue_Vystrahu()
    End Sub

    ''' <summary>
    ''' With Rallevik enabled, an empty Intrastat period is filled from the document date as month
    ''' "/" year. Month.ToString has no leading zero, so month 7 gives "7/" followed by the year.
    ''' </summary>
    Private Sub NastavValue_Vystrahu()
        If ADE.SpolocneAppDataEcoSun.Rallevik Then
            If EditDokladVE.Typ IsNot Nothing Then
                If EditDokladVE.Typ.TypPohybu.Kod <> 215 And EditDokladVE.Typ.TypPohybu.Kod <> 216 Then
                End If
            End If
            If Fw.Base.ExtensionsString.IsEmpty(EditDokladVE.IntrastatObdobie) Then
                BTextEditIntrastatObdobie.EditValue = EditDokladVE.Datum.Month.ToString & "/" & EditDokladVE.Datum.Year.ToString
            End If

        End If

    End Sub

    ''' <summary>
    ''' Layouts saved as version "3" keep their customisation. A hidden penalty item is restored
    ''' below the payment-form item, or into LayoutControlGroup1 if that item is hidden too. Layouts
    ''' from any other version are reset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        If e.PreviousVersion = "3" Then
            If LayoutControlItemNepocitatPenale.IsHidden Then
                If LayoutControlItemFormaUhrady.IsHidden Then
                    LayoutControlItemNepocitatPenale.RestoreFromCustomization(LayoutControlGroup1)
                Else
                    LayoutControlItemNepocitatPenale.RestoreFromCustomization(LayoutControlItemFormaUhrady, DevExpress.XtraLayout.Utils.InsertType.Bottom)
                End If
            End If
        Else
            LayoutUpgradeReset(sender, e)
        End If
    End Sub

    Private Sub BSimpleButtonObjednavky_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObjednavky.Click
        NacitajAZobrazZalozkuObjednavok()
    End Sub

    ''' <summary>
    ''' BeginUpdate and EndUpdate group the two visibility changes into one update. The tab is then
    ''' selected whether or not it was hidden.
    ''' </summary>
    Private Sub NacitajAZobrazZalozkuObjednavok()
        If Not TabPageObjednavky.Visible Then
            Me.XtraTabControl1.BeginUpdate()
            TabPageObjednavky.PageVisible = True
            TabPageObjednavky.PageVisibleByUser = True
            Me.XtraTabControl1.EndUpdate()
        End If
        Me.XtraTabControl1.SelectedTabPage = TabPageObjednavky
    End Sub

    ''' <summary>
    ''' Shows and selects the orders tab before the base method links the order.
    ''' </summary>
    Protected Overrides Sub PriradObjednavkuBezVyplnaniaUdajovTjSpravIbaVazbu()
        NacitajAZobrazZalozkuObjednavok()
        MyBase.PriradObjednavkuBezVyplnaniaUdajovTjSpravIbaVazbu()
    End Sub

    ''' <summary>
    ''' Uses the same reveal-and-select pattern for the delivery-note tab.
    ''' </summary>
    Private Sub ButtonPripojitDLFA_Click(sender As Object, e As EventArgs) Handles ButtonPripojitDLFA.Click
        If Not TabPageDodacieListy.Visible Then
            Me.XtraTabControl1.BeginUpdate()
            TabPageDodacieListy.PageVisible = True
            TabPageDodacieListy.PageVisibleByUser = True
            Me.XtraTabControl1.EndUpdate()
        End If
        Me.XtraTabControl1.SelectedTabPage = TabPageDodacieListy
    End Sub

    Private Sub ButtonAutomatickyVyplnitUdaje_Click(sender As Object, e As EventArgs) Handles ButtonAutomatickyVyplnitUdaje.Click
        ' Looks up the organisation whose ICO equals the preset value, passing it as a query
        ' parameter, and puts its Oid into the lookup. An empty preset shows a message instead.
        If String.IsNullOrEmpty(ADE.Nastavenia.GlobalOasis.PrednastaveneICOOrganizacie) = False Then
            Dim organizacia = Me.EditObject.Uow.FindObject(Of ObneDor.EcoSun.Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tOrganizacia.ICO)} = ?", ADE.Nastavenia.GlobalOasis.PrednastaveneICOOrganizacie))
            Me.pBSearchLookUpEditOrganizacia.EditValue = organizacia.Oid
        Else
            Fw.Win.Info.Oznam("Prednastavená organizácia v špeciálnych parametroch je prázdna")
        End If
    End Sub
End Class
End Namespace
