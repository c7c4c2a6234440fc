' Drives the organization edit form: on load it shows, hides, relabels or locks layout items
' according to licence, product flags, module, user group and user access rights, then reacts to
' edits of legal subject, surname and bank accounts. The organization is edited through EditObject
' and EditObjectOrganizacia. Pending editor values are pushed into it with EndCurrentEdit before
' derived fields are recalculated. Saving is preceded by an ICO versus legal-subject consistency
' check. After a successful first save, a follow-up task may be opened in its own unit of work.
' Option Compare Text makes every = and <> string comparison here case-insensitive, including the
' group names, form name and module suffix tested below.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Partial Public Class EditOrganizaciaN
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private Sub NastavMini()


        Dim MiniVisble As DevExpress.XtraLayout.Utils.LayoutVisibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        ' In Mini licence mode every listed item gets Never. Otherwise the block is skipped, so
        ' this method only ever hides items and never makes them visible.
        If Licencie.Mini Then MiniVisble = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        If Licencie.Mini Then
            LayoutControlItem48.Visibility = MiniVisble
            SimpleLabelItem1.Visibility = MiniVisble
            BEmptySpaceItem1.Visibility = MiniVisble
            BLayoutControlItem15.Visibility = MiniVisble
            SimpleLabelItem3.Visibility = MiniVisble
            BLayoutControlItem14.Visibility = MiniVisble
            BLayoutControlItem13.Visibility = MiniVisble

        End If

    End Sub


    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        ' Opens the object tree for the organization currently being edited, inside the parent
        ' panel.
        frmMDIEcoSunMain.ZobrazStromObjektu(ParentPanel, AplikaciaWin, EditObject, False)

    End Sub

    Friend Sub SetGridPanels()


        ' Both lookups are bound to the organization's own child collections, so only its own
        ' persons and bank accounts can be chosen.
        BLookUpEditXnoFyzickaOsoba.Properties.DataSource = EditObjectOrganizacia.Osoby
        BLookUpEditXnoHlBanUcet.Properties.DataSource = EditObjectOrganizacia.BankoveUcty

        Me.Text = EditObjectOrganizacia.Nazov

    End Sub

#Region "Event"

    Private Sub EditOrganizacia_AfterSave() Handles Me.AfterSave
        ' The task is only generated for a newly added organization, and only after saving, so the
        ' organization already exists when the task refers to it.
        If Me.EditMod = EditMod.Add Then
            GenerujUlohuZDolezitosti()
        End If
    End Sub

    Private Sub frmEditOrganizacia_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Only a non-modal instance is disposed here; a modal one is left to whoever called
        ' ShowDialog.
        If Not Modal Then
            Me.Dispose()
        End If
    End Sub

    Private Sub GenerujUlohuZDolezitosti()

        Dim pOrg As tOrganizacia = EditObject
        Dim Uloha As tUloha
        ' Returns a task or Nothing; with Nothing no dialog is shown.
        Uloha = tOrganizacia.PridajUlohuDolezitostKontaktu(pOrg)

        If Uloha IsNot Nothing Then
            Dim u As tUloha

            Dim dep As New EditDetailParametre
            dep.Uow = New UnitOfWorkEcoSun(AplikaciaData)
            ' The task is reloaded by Oid into a fresh unit of work, so the dialog edits its own
            ' copy, separate from this form's session.
            u = dep.Uow.GetObjectByOid(Uloha)
            dep.EditObjectType = GetType(tUloha)
            dep.EditMod = EditMod.Edit
            dep.EditObject = u
            dep.AplikaciaWin = AplikaciaWin

            Dim e As EditUlohaBase = SpolFunES.DajUlohaEditForm(dep)

            ' Mode, object and unit of work are set again on the returned form, so it edits the
            ' reloaded task. Commit = True makes the dialog commit its own unit of work.
            e.EditMod = EditMod.Edit
            e.Commit = True
            e.EditObject = u

            e.EditUnitOfWork = dep.Uow

            e.ShowDialog()

        End If

    End Sub


    Private Sub frmEditOrganizacia_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If ADE.SpolocneAppData.Vtz AndAlso AplikaciaData.AktualnyUzivatel.TypUzivatel = eTypUzivatel.VTZ Then
            'Do zoznamu Webovych priestupov vybratť len tých užívateľov ktorý majú 
            LayoutWebPristup.ContentVisible = True

            ' The two ? placeholders are filled in order, so the lookup offers only users whose
            ' status is Pracovat or Majster.
            BindXpoLookupView(BLookUpEditXnoWebPristup, "Priezvisko",
                                     GetView(Of tUzivatel)(CriteriaOperator.Parse("StatusUzivatela=? Or StatusUzivatela=?", eStatusUzivatela.Pracovat, eStatusUzivatela.Majster), Nothing),
                                     "UserVtzWebOpravnenie!", New String() {"Meno", "Priezvisko"}, 0)
        Else
            LayoutWebPristup.ContentVisible = False
        End If

        ' Takes the text after the first dash. For example, "Ecosun - Pam" lowercased gives InStr
        ' 8, Substring(8) gives " pam", and trimmed that is "pam", so the tax office item stays
        ' visible. With no dash, InStr is 0 and the whole text is compared.
        If Trim(MainForm.MenuText.ToLower.Substring(InStr(MainForm.MenuText.ToLower, "-"))).ToLower = "pam" Then
        Else
            LayoutControlItemDanovyUrad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If ADE.SpolocneAppData.Bukna Or ADE.SpolocneAppData.Pravnik Then

            If AplikaciaData.SpolocneAppData.Bukna Then
                ' Under Bukna the label is converted by DajTextPravnik; otherwise the
                ' legal-subject editor is unlocked only for new records or when ZapisDefault is
                ' set.
                LayoutControlItem1.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem1.Text, _
                                                                                                   EcoSun.Data.Konstanty.STR_Klient)
            Else

                If Me.EditMod = EditMod.Add Or ADE.SpolocneAppData.ZapisDefault Then
                    BLookUpPravnySubjekt.Enabled = True
                Else
                    BLookUpPravnySubjekt.Enabled = False
                End If
            End If

            ' Item 36 takes its text from item 1's current text, which in the Bukna case has
            ' already been converted above.
            LayoutControlItem36.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem1.Text, _
                                                                                          EcoSun.Data.Konstanty.STR_Klient)


            LayoutControlItem17.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem17.Text, _
                                                                                              EcoSun.Data.Konstanty.STR_Ico)
            LayoutControlItem22.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem22.Text, _
                                                                                               My.Resources.Pro_EditOrganizacia_TypSubj)

            grpOasis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        End If


        If AplikaciaData.SpolocneAppData.Garmedex Then

            Dim akt As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Me.EditUnitOfWork)

            ' Skupina1 shows only category 1 and Skupina2 only category 2. Any other group, or
            ' none, shows both. Outside Garmedex both are always shown.
            If Not akt.Skupina Is Nothing AndAlso akt.Skupina.LoginMeno = "Skupina1" Then
                LayoutControlItemKategoria1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                LayoutControlItemKategoria2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            ElseIf Not akt.Skupina Is Nothing AndAlso akt.Skupina.LoginMeno = "Skupina2" Then
                LayoutControlItemKategoria1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                LayoutControlItemKategoria2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Else
                LayoutControlItemKategoria1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                LayoutControlItemKategoria2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End If
        Else
                LayoutControlItemKategoria1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                LayoutControlItemKategoria2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        End If


        ' grpOasis is set several times below, and the last matching rule wins. A PAM or FENREVEL
        ' module hides it, RALRAREX hides it, and opening from the GridOrganizaciaVtz grid shows it
        ' again. Keep this order.
        grpOasis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always


        ' The pivot button is always visible; its click handler refuses organizations without
        ' z_r1.
        BarButtonPivotOASIS.Visibility = DevExpress.XtraBars.BarItemVisibility.Always


        ' Fenrevel or Pam shows the paid item and hides the OASIS group; otherwise AZH and ESW
        ' applications keep it visible.
        If ADE.SpolocneAppData.Moduly.Fenrevel Or ADE.SpolocneAppData.Moduly.Pam Then
            LayoutControlItemUhradene.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            grpOasis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            If AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.AZH OrElse
               AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.ESW Then
                grpOasis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End If

        End If

        If ADE.SpolocneAppData.RALRAREX Then

            ' RALRAREX reuses the credit group for trip counts: the group, checkbox and three
            ' credit fields get the Vyjazdov resource texts, and extra items are shown.
            grpZlavyKredity.Text = My.Resources.Pro_EditOrganizaciaN_StavVyjazdov
            SimpleLabelItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            EmptySpaceItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            EmptySpaceItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItem19.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItem20.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItem48.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            BCheckEditIndKredit.Text = My.Resources.Pro_EditOrganizaciaN_StavVyjazdov

            LayoutControlItemKredit.Text = My.Resources.Pro_EditOrganizaciaN_PredplatenyPocetVyjazdov

            LayoutControlItemUhradene.Text = My.Resources.Pro_EditOrganizaciaN_UhradenyPocetVyjazdov

            LayoutControlItemPrekroceny.Text = My.Resources.Pro_EditOrganizaciaN_PrekrocenyPocetVyjazdov

            LayoutControlItemDniPoSpl.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            grpOasis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If

        ' The null-conditional chain yields Nothing if any link is missing. Nothing compares
        ' unequal to the name, so the Else path is taken without an exception.
        If EDP?.PanelGrid?.ParentForm?.Name = "GridOrganizaciaVtz" Then
            grpOasis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            grpZlavyKredity.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
        End If

        If ObneDorESWDat Then
            ' Shows the second ESW button, which shares its click handler with
            ' BarButtonPridajDoESW.
            BarButtonPridajDoESW1.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
        End If

        If AplikaciaData.SpolocneAppData.ESW Then
            BarButtonItemLicencie.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
        End If

        ZobrazFyzickuOsobu()

        'Pravo pre modifikaciu polí pre OASIS systém
        If AplikaciaData.AktualnyUzivatel.Pristup("ModifikovatOasisPolia") = ePristup.Zakaz Then
            BLookUpOrgJed.Properties.ReadOnly = True
            BLookUpSkupinaPartnerov.Properties.ReadOnly = True
            BLookUpEnumTypPartnera.Properties.ReadOnly = True
            BCheckEditNeplatny.Properties.ReadOnly = True
            BSpinEditSplatnost.Properties.ReadOnly = True
            BSpinEditKredit.Properties.ReadOnly = True
            BSpinEditPrekrocenyODni.Properties.ReadOnly = True
            BSpinEditPrekrocenyKredit.Properties.ReadOnly = True
            BEnumGridLookUpEditVydavatZaCenu.Properties.ReadOnly = True
            BCheckEditPripocitajNevybaveneObj.Properties.ReadOnly = True
        End If

        'Pravo na modifikaciu editovaciehojprvku zodpovedny v formulari Organizacia 
        If AplikaciaData.AktualnyUzivatel.Pristup("OrgZodpovednyEdit") = ePristup.Zakaz Then
            BLookUpZodpovedny.Properties.ReadOnly = True
        End If

        'Prava pre typVE v FENREVEL
        If AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_OrgTypVE") = ePristup.Zakaz Then
            BLookUpEditTypVE.Properties.ReadOnly = True
        End If


        'Prava pre kredity v FenreVel na tlačitku FENREVEL kredit
        If AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_ZadavanieKreditovNaOrganizaciii") = ePristup.Zakaz Then
            BCheckEditIndKredit.Properties.ReadOnly = True
            BSpinEditKredit.ReadOnly = True
            BSpinEditPrekrocenyODni.ReadOnly = True
            BSpinEditPrekrocenyKredit.ReadOnly = True
            BImageComboBoxEditKredObmFA.ReadOnly = True
            BImageComboBoxEditKredObmOBJ.ReadOnly = True
            BCheckEditPripocitajNevybaveneObj.ReadOnly = True
            BImageComboBoxEditKreditNevysporiadaneUhrady.ReadOnly = True
        End If

        If Not ADE.DajViditelnost("FenrevelModulyWebObchod") Then
            BLayoutControlItemWebObchod.ContentVisible = False
            BLayoutControlItemWebObchody.ContentVisible = False
        End If
        If Not ADE.SpolocneAppData.Pelvino Then
            BLayoutControlItemAktualizujDodod.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Panels are initialised last, after all visibility and read-only settings above are
        ' applied.
        InitPanels()

    End Sub


    Private Sub BLookUpPartner_EditValueChanged(sender As Object, e As EventArgs)

        ' Skips the update when the partner editor is missing or its value is DBNull.
        If Not Me.BGridLookUpEditXnoPartner Is Nothing AndAlso Not IsDBNull(Me.BGridLookUpEditXnoPartner.EditValue) Then
            ' Narrows the partner lookup's source to the single selected organization, found by
            ' its Oid.
            Me.BGridLookUpEditXnoPartner.Properties.DataSource = New XPCollectionSun(EditUnitOfWork, GetType(tOrganizacia), CriteriaOperator.Parse("Oid=?", CType(Me.BGridLookUpEditXnoPartner.EditValue, tOrganizacia).Oid))
        End If

    End Sub

    Private Sub BarButtonPridajDoESW_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPridajDoESW.ItemClick, BarButtonPridajDoESW1.ItemClick

        ' Export needs z_r1; without it the user gets a prohibition message and nothing is
        ' written.
        If String.IsNullOrEmpty(EditObjectOrganizacia.z_r1) Then
            Info.Zakaz(My.Resources.Organizácia_nemá_Z_R1_musí_byť)
            Exit Sub
        End If


        ' Unsaved changes block the export unless the last save succeeded.
        If EditObject.MaZmeny And Not (SaveStatus = eSaveStatus.Uspesny) Then
            Info.Vystraha(My.Resources.Organizácia_musí_byť_najprv_ul)
            Exit Sub
        End If

        Dim imp As New ImportESW

        ' The handler is attached only for this one export and removed afterwards, so repeated
        ' clicks do not stack subscriptions. Export messages are routed to ZapisDoEswOznam.
        AddHandler imp.Oznam, AddressOf ZapisDoEswOznam

        imp.ZapisOrganizaciuDoESW(EditObject)

        RemoveHandler imp.Oznam, AddressOf ZapisDoEswOznam
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles LayoutControlOrganizacia.LayoutUpgrade

    End Sub

    Private Sub BarButtonOASISdata_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonOASISdata1.ItemClick

        Dim Org As tOrganizacia = EditObject
        ' Without z_r1 the handler returns at once.
        If String.IsNullOrEmpty(Org.z_r1) Then Exit Sub


    End Sub
    Private Sub EditObject_PoZmeneHodnotyEditObject(sender As XPObjectObneDor, _
                                                    propertyName As String, _
                                                    oldValue As Object, _
                                                    newValue As Object) _
        Handles EditObject.PoZmeneHodnotyEditObject

        Dim Pom As String = propertyName

        ' Property names are compared case-insensitively because of Option Compare Text.
        If Pom = tOrganizacia.Fields.HlavnyUcet.PropertyName Then
            ' Adds the newly chosen main account to the lookup's collection so the lookup can
            ' display it. The cast assumes the data source set in SetGridPanels is an
            ' XPCollection.
            CType(BLookUpEditXnoHlBanUcet.Properties.DataSource, XPCollection).Add(newValue)
        End If
    End Sub

    Private Sub EditOrg_ZmenaZretazenejKolekcie(sender As Object, e As DevExpress.Xpo.XPCollectionChangedEventArgs) Handles EditObject.ZmenaZretazenejKolekcie

        ' Only changes to bank-account collections refresh the main-account lookup; other chained
        ' collections are ignored.
        If e.ChangedObject.GetType Is GetType(tBankovyUcet) Then
            BLookUpEditXnoHlBanUcet.AktualizujDataSource(sender, e)
        End If

    End Sub

    Private Sub EditOrganizacia_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Dim kurzor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        Cursor.Current = kurzor

        ' A global setting decides whether the organization ID item is shown at all.
        If CType(EditObject.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NepouzivatIDOrganizacie Then
            LayoutControlItemID.ContentVisible = False
        Else
            LayoutControlItemID.ContentVisible = True
        End If

        ' And binds tighter than Or, so this means (Pravnik and not Bukna) or PriamyZapisOsoby.
        ' Only when that is false does focus move to the name field, and only if the ID editor is
        ' hidden.
        If AplikaciaData.SpolocneAppData.Pravnik And Not AplikaciaData.SpolocneAppData.Bukna Or PriamyZapisOsoby Then

        Else
            If Not BTextEditID.Visible Then BTextEditNazov.Select()
        End If

        If EditMod = EditMod.Add Then

            ' When partner type or legal subject is mandatory, a new record starts with
            ' Nezaradený, so the field is filled but marked as unassigned.
            If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.TypPartneraPovinnyNaOrg Then
                EditObjectOrganizacia.TypPartnera = EnumTypPartnera.Nezaradený
            End If

            If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PravnySubjektPovinnyNaOrg Then
                EditObjectOrganizacia.PravnySubjekt = EnumPravnySubjekt.Nezaradený
            End If
        Else
            ' Hides the name editor's second button (index 1) when editing an existing record.
            BTextEditNazov.Properties.Buttons(1).Visible = False
        End If

        sw.Stop()

    End Sub

    Private Sub ZapisDoEswOznam(Text As String, ok As Boolean)
        ' ok True shows an information message; False shows a prohibition message.
        If ok Then
            Info.Oznam(Text)
        Else
            Info.Zakaz(Text)
        End If
    End Sub

#End Region


    Private Sub BarButtonPivotOASIS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPivotOASIS.ItemClick


        ' The OASIS pivot needs z_r1; otherwise the user is told and no window opens.
        If String.IsNullOrEmpty(EditObjectOrganizacia.z_r1) Then
            Info.Zakaz(My.Resources.Organizácia_nemá_Z_R1_preto_sa)
            Exit Sub
        End If


        Dim p As New PivotOASIS(EditObjectOrganizacia, AplikaciaWin, ADE)
        p.Show()


    End Sub

    Private Sub BLookUpPravnySubjekt_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpPravnySubjekt.EditValueChanged

        ' Ignored until the form is loaded, so the initial binding does not trigger it.
        ' BeginInvoke runs ZmenFyzickuOsobu after the current event finishes.
        If Loaded Then
            BeginInvoke(New InvokeDelegate(AddressOf ZmenFyzickuOsobu))
        End If

    End Sub

    Private Sub ZmenFyzickuOsobu()

        ' Pushes pending editor values into the bound object before reading them.
        BindingContext(EditCollection).EndCurrentEdit()

        ' DBNull and "-" mean no choice, so the object's legal subject is left unchanged; the
        ' person item is refreshed either way.
        If Not Object.Equals(BLookUpPravnySubjekt.EditValue, DBNull.Value) AndAlso
           Not String.Equals(BLookUpPravnySubjekt.EditValue.ToString, "-") Then
            EditObjectOrganizacia.PravnySubjekt = DirectCast(BLookUpPravnySubjekt.EditValue, EnumPravnySubjekt)

        End If

        ZobrazFyzickuOsobu()

    End Sub
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved

        ' Both checks are skipped when NekontrolovatICO is already set on the organization.
        If Not EditObjectOrganizacia.NekontrolovatICO Then
            ' Empty ICO with any subject other than NezdanOsoba_Obcan asks the user. Yes switches
            ' the subject to NezdanOsoba_Obcan; No ticks the NekontrolovatICO checkbox. After a
            ' Yes, ICO is still empty, so the second check below does not fire.
            If String.IsNullOrWhiteSpace(EditObjectOrganizacia.ICO) AndAlso EditObjectOrganizacia.PravnySubjekt <> EnumPravnySubjekt.NezdanOsoba_Obcan Then

                If Info.Yn(My.Resources.Pro_EditOrganizaciaN_FirmaNemaVyplneneICOProgramNastaviPravnySubjektNaNezdanitelna) Then
                    EditObjectOrganizacia.PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan
                Else
                    BCheckEditNekontrolovatICO.Checked = True
                End If

            End If

            ' The mirror case: a filled ICO on NezdanOsoba_Obcan asks whether to switch to
            ' Právnický; declining ticks NekontrolovatICO.
            If Not String.IsNullOrWhiteSpace(EditObjectOrganizacia.ICO) AndAlso EditObjectOrganizacia.PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan Then

                If Info.Yn(My.Resources.Pro_EditOrganizaciaN_FirmaMaVyplneneICOProgramNastaviPravnySubjektZNezdanitelnej) Then
                    EditObjectOrganizacia.PravnySubjekt = EnumPravnySubjekt.Právnický
                Else
                    BCheckEditNekontrolovatICO.Checked = True
                End If

            End If
        End If

        ' The base class decides the final answer after these adjustments.
        Return MyBase.BeforeSave(TypSave)
    End Function


    Private Sub ZobrazFyzickuOsobu()

        ' The natural-person item is shown only when the selected legal subject is Fyzický; "-"
        ' and every other value hide it.
        If Not BLookUpPravnySubjekt.EditValue.Equals("-") AndAlso
           BLookUpPravnySubjekt.EditValue.Equals(EnumPravnySubjekt.Fyzický) Then

            If PriamyZapisOsoby Then

            End If

            LayoutControlItemFyzickaOsoba.ContentVisible = True
        Else
            LayoutControlItemFyzickaOsoba.ContentVisible = False
        End If

    End Sub


    Private Sub BSimpleButtonZlavy_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZlavy.Click

        Dim v As MostikParams = New MostikParams
        v.ParentObject = EditObject
        v.editmode = EditMod
        ' Discounts are handled by the Fenrevel bridge with the OrganizaciaZlavy choice, given the
        ' organization and the current edit mode.
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(AplikaciaWin, MostikyEW.OrganizaciaZlavy, v)

    End Sub

    Private Sub BTextEditPriezvisko_Validating(sender As Object, e As ComponentModel.CancelEventArgs)

        ' Deferred with BeginInvoke so validation of the surname editor finishes before the name
        ' is rebuilt.
        BeginInvoke(New InvokeDelegate(AddressOf ZmenNazov))

    End Sub

    Private Sub ZmenNazov()

        BindingContext(EditCollection).EndCurrentEdit()

        ' Rebuilds Nazov from the committed values. The name editor is then set explicitly, so it
        ' shows the new name at once.
        EditObjectOrganizacia.SetNazov()

        BTextEditNazov.EditValue = EditObjectOrganizacia.Nazov

    End Sub

End Class
