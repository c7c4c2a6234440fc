' Edits one payroll-item definition (tDefiniciaMzdovaPolozka) in a panel. RecordRead loads the
' record identified by RecordId from the unit of work into the editors and shows or hides layout
' groups depending on Level and on the item's visibility kind. The editors become editable only
' after a password is entered through a context menu opened by double-clicking a layout group. The
' first change after that shows the save button and disables the parent form's tree list. Saving
' writes the editor values into the version of the item with the same Kod and the entered validity
' date, creating that version if needed, and carries the parent and sibling items over to the same
' date. IsChangingValue is the shared flag that decides whether editor changes count as user
' edits.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout.Utils

Namespace EcoSun.Win.Pam
Partial Public Class uPanelMzdPol
    Inherits System.Windows.Forms.UserControl

#Region "Ovladanie prev zazanamov"

    ''' <summary>
    ''' Copies the current record into the editors. IsChangingValue is saved and cleared here so
    ''' that the EditValueChanged handler ignores these programmatic assignments. It is restored at
    ''' the end.
    ''' </summary>
    Public Sub RecordRead()

        lProgramablyChanging = True
        ' RecordId must identify an existing object in Uow, because lPP is dereferenced below
        ' without a null check.
        Dim lPP As tDefiniciaMzdovaPolozka = Me.Uow.GetObjectByKey(Of tDefiniciaMzdovaPolozka)(Me.RecordId)
        Dim IsChangingValueOrig As Boolean = IsChangingValue
        IsChangingValue = False
        ' Level 0 stands for a display group rather than a concrete item, so the description shows
        ' GroupCaption instead of the record's Popis.
        If Level = 0 Then
            BTextEditPopis.EditValue = GroupCaption
        Else
            BTextEditPopis.EditValue = lPP.Popis

        End If
        BCalcEditSkupinaZobrazenia.EditValue = lPP.SkupinaZobrazenia

        ' Nastavenie zobrazenia podla toho ci sa jedna o skupinu pre zobrazovanie alebo o konkretnu mzdovu polozku
        If Level > 0 Then
            ' For a concrete item, every detail group is shown first. Groups 8 and 10 are then
            ' decided again by Viditelnost.
            LayoutControlGroup5.Visibility = LayoutVisibility.Always
            LayoutControlGroup4.Visibility = LayoutVisibility.Always
            LayoutControlGroup6.Visibility = LayoutVisibility.Always
            LayoutControlGroup8.Visibility = LayoutVisibility.Always
            LayoutControlGroup9.Visibility = LayoutVisibility.Always
            LayoutControlGroup10.Visibility = LayoutVisibility.Always
            BEnumGridLookUpEditPriemerPPU.EditValue = lPP.PriemerPrePPU
            BCheckEditSocialnyFond.Checked = lPP.SocialnyFond
            BCheckEditZakladDane.Checked = lPP.ZakladDane
            BCheckEditOstatneZrazky.Checked = lPP.OstatneZrazky
            BCheckEditZdravotnaPoistovna.Checked = lPP.Zdravotne
            BCheckEditNemocenskePoistenie.Checked = lPP.Nemocenske
            BCheckEditStarobnePoistenie.Checked = lPP.Starobne
            BCheckEditInvalidnePoistenie.Checked = lPP.Invalidne
            BCheckEditNezamestn.Checked = lPP.VNezamestnanosti
            BCheckEditUrazovePoistenie.Checked = lPP.Urazove
            BCheckEditGarancnyFond.Checked = lPP.Garancne
            BCheckEditRezervnyFond.Checked = lPP.RezervnyFond
            BCheckEditHrubaMzda.Checked = lPP.HrubaMzda
            BCheckEditCistaMzda.Checked = lPP.CistaMzda
            BCheckEditMinimalnaMzda.Checked = lPP.MinimalnaMzda
            BCheckEditIbaNaVyplatu.Checked = lPP.IbaNaVyplatu
            BCheckEditNepenaznePlnenie.Checked = lPP.NepenaznePlnenie
            BCheckEditMeniEvidencnyStav.Checked = lPP.MeniEvidencnyStav

            ' Only computed items (Vypočítané) show the two range tests, Udaj1 and Udaj2, each
            ' with from/to bounds. For other kinds those editors are hidden and keep whatever
            ' values they held before.
            If lPP.Viditelnost = enumViditelnostMzdovychPoloziek.Vypočítané Then
                LayoutControlGroup8.Visibility = LayoutVisibility.Always
                LayoutControlGroup10.Visibility = LayoutVisibility.Always
                BCheckEditTestovatUdaj1.Checked = lPP.TestovatUdaj1
                BCalcEditUdaj1Od.EditValue = lPP.Udaj1Od
                BCalcEditUdaj1Do.EditValue = lPP.Udaj1Do
                BCheckEditTestovatUdaj2.Checked = lPP.TestovatUdaj2
                BCalcEditUdaj2Od.EditValue = lPP.Udaj2Od
                BCalcEditUdaj2Do.EditValue = lPP.Udaj2Do

            Else
                LayoutControlGroup8.Visibility = LayoutVisibility.Never
                LayoutControlGroup10.Visibility = LayoutVisibility.Never
            End If
        Else
            ' For a group row every detail group is hidden and none of its checkboxes is loaded,
            ' so the hidden editors keep the previous record's values.
            LayoutControlGroup5.Visibility = LayoutVisibility.Never
            LayoutControlGroup4.Visibility = LayoutVisibility.Never
            LayoutControlGroup6.Visibility = LayoutVisibility.Never
            LayoutControlGroup8.Visibility = LayoutVisibility.Never
            LayoutControlGroup9.Visibility = LayoutVisibility.Never
            LayoutControlGroup10.Visibility = LayoutVisibility.Never
        End If
        ' ZakladOdbory is loaded at every level. Its editor name contains "Pristupne", so
        ' ReadOnlyChange never toggles it.
        BCheckEditZakladOdboryPristupne.Checked = lPP.ZakladOdbory
        IsChangingValue = IsChangingValueOrig
        lProgramablyChanging = False
    End Sub

#End Region

#Region "Click tlacitok ulozit, zrusit, aktualny, dalsi, predosli"

    ''' <summary>
    ''' Saves the edited values as the item's version valid from the entered date. When the edited
    ''' record already has that date, that record is updated in place. Otherwise a dated copy of the
    ''' item, and of its parent and siblings, is created.
    ''' </summary>
    Private Sub cmdUlozit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUlozit.Click
        ' Without a validity date no version can be looked up or created, so the handler exits
        ' before touching Uow.
        If IsNothing(DateEditPlatnostOd.EditValue) Then
            Info.Vystraha("Dátum platnosti zmeny záznamu musí byť uvedený!")
            Exit Sub
        End If

        Dim lPP As tDefiniciaMzdovaPolozka = Me.Uow.GetObjectByKey(Of tDefiniciaMzdovaPolozka)(Me.RecordId)

        ' FindObject searches for a version with the same Kod and PlatnostOd. If the entered date
        ' equals lPP's own date, it returns lPP itself and the edit overwrites it. Otherwise a new
        ' object with a fresh Oid becomes the new version.
        Dim lNovaPp As tDefiniciaMzdovaPolozka = CType(Me.Uow.FindObject(GetType(tDefiniciaMzdovaPolozka), CriteriaOperator.Parse("Kod=? And PlatnostOd=?", lPP.Kod, DateEditPlatnostOd.EditValue)), tDefiniciaMzdovaPolozka)
        If IsNothing(lNovaPp) Then
            lNovaPp = New tDefiniciaMzdovaPolozka(Uow)
            lNovaPp.Oid = Guid.NewGuid()
        End If
        ' Edit mode: besides the copied structural fields, every editable field is taken from the
        ' editors.
        NaplntDefiniciaMzdovaPolozka(lNovaPp, lPP, True)

        ' For a top-level item, a new version means its children must follow. They are copied to
        ' the entered date and attached to lNovaPp.
        If IsNothing(lPP.RodicMzdovejPolozky) Then
            If Not lNovaPp.Oid = lPP.Oid Then
                DuplikujDetiRodica(lPP, lNovaPp)
            End If
        Else
            ' For a child item, the parent's version at the entered date is found, or created as a
            ' plain copy and saved. If that version is new, the edited item is attached to it and
            ' its siblings are copied under it as well.
            Dim lRodic As tDefiniciaMzdovaPolozka = Me.Uow.GetObjectByKey(Of tDefiniciaMzdovaPolozka)(lPP.RodicMzdovejPolozky.Oid)
            Dim lNovyRodic As tDefiniciaMzdovaPolozka = CType(Me.Uow.FindObject(GetType(tDefiniciaMzdovaPolozka), CriteriaOperator.Parse("Kod=? And PlatnostOd=?", lRodic.Kod, DateEditPlatnostOd.EditValue)), tDefiniciaMzdovaPolozka)
            If IsNothing(lNovyRodic) Then
                lNovyRodic = New tDefiniciaMzdovaPolozka(Uow)
                NaplntDefiniciaMzdovaPolozka(lNovyRodic, lRodic, False)
                lNovyRodic.Oid = Guid.NewGuid()
                lNovyRodic.Save()
            End If
            If Not lRodic.Oid = lNovyRodic.Oid Then
                lNovaPp.RodicMzdovejPolozky = lNovyRodic
                DuplikujDetiRodica(lRodic, lNovyRodic)
            End If
        End If

        ' All objects created or changed above are persisted together by the single CommitChanges
        ' call.
        lNovaPp.Save()
        Me.Uow.CommitChanges()

        ' ReadOnlyChange flips each editor's state, so this step relies on the editors being
        ' editable at this point, and returns them to read-only.
        Ulozit.Visible = False
        Me.ReadOnlyChange(Me.Controls)
        IsChangingValue = False
        If Not IsNothing(Me.ParentForm()) Then
            Dim lTreeList As Control = Nothing
            Me.GetControlByName(Me.ParentForm.Controls, "TreeListMzdPol", lTreeList)
            If Not IsNothing(lTreeList) Then
                lTreeList.Enabled = True
            End If
            ' Reloading the collection and rebuilding the tree makes the newly dated version
            ' appear in the list.
            If TypeOf Me.ParentForm Is MzdovePolozky Then
                CType(Me.ParentForm, MzdovePolozky).MzdovePolozkyColection.Reload()
                CType(Me.ParentForm, MzdovePolozky).NaplnTree()
            End If
        End If
        DateEditPlatnostOd.Enabled = True
    End Sub

    ''' <summary>
    ''' Discards the edits. Editor values reach the business object only in cmdUlozit_Click, so
    ''' rereading the record restores the editors. The read-only state is then flipped back and the
    ''' tree list re-enabled.
    ''' </summary>
    Private Sub cmdZrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZrusit.Click
        Me.RecordRead()
        Ulozit.Visible = False
        Me.ReadOnlyChange(Me.Controls)
        If Not IsNothing(Me.ParentForm()) Then
            Dim lTreeList As Control = Nothing
            Me.GetControlByName(Me.ParentForm.Controls, "TreeListMzdPol", lTreeList)
            If Not IsNothing(lTreeList) Then
                lTreeList.Enabled = True
            End If
        End If
        DateEditPlatnostOd.Enabled = True
        IsChangingValue = False


    End Sub

    ''' <summary>
    ''' Copies every child of in_OldRodic except the record being edited (RecordId) to the entered
    ''' date, under in_NewRodic. The caller handles the edited record itself. Example: parent P has
    ''' children A and B, B is being edited, and the date is D. Then A@D is found or created and
    ''' attached to P@D.
    ''' </summary>
    Private Sub DuplikujDetiRodica(ByVal in_OldRodic As tDefiniciaMzdovaPolozka, ByVal in_NewRodic As tDefiniciaMzdovaPolozka)

        'Duplikovanie potomkov Rodica
        Dim lPotomkovia As XPCollectionSun = New XPCollectionSun(Uow, GetType(tDefiniciaMzdovaPolozka), CriteriaOperator.Parse("RodicMzdovejPolozky.Oid=? And Oid<>?", in_OldRodic.Oid, RecordId))
        For Each lDieta As tDefiniciaMzdovaPolozka In lPotomkovia
            ' An existing version of the child at that date is reused and only re-parented.
            ' Otherwise a copy with a fresh Oid is created.
            Dim lNovaPoloz As tDefiniciaMzdovaPolozka = CType(Me.Uow.FindObject(GetType(tDefiniciaMzdovaPolozka), CriteriaOperator.Parse("Kod=? And PlatnostOd=?", lDieta.Kod, DateEditPlatnostOd.EditValue)), tDefiniciaMzdovaPolozka)
            If IsNothing(lNovaPoloz) Then
                lNovaPoloz = New tDefiniciaMzdovaPolozka(Uow)
                NaplntDefiniciaMzdovaPolozka(lNovaPoloz, lDieta, False)
                lNovaPoloz.Oid = Guid.NewGuid()
            End If
            lNovaPoloz.RodicMzdovejPolozky = in_NewRodic
            lNovaPoloz.Save()
        Next

        ' The query collection is disposed only after the loop, because the loop enumerates it.
        If Not IsNothing(lPotomkovia) Then lPotomkovia.Dispose()


    End Sub

    ''' <summary>
    ''' Naplni target objekt definície mzddovej položky z obejktu source, pri editovani sa preberaju vsetky polia a nie len
    ''' triadne udaje
    ''' </summary>
    ''' <param name="in_TargetRecord"></param>
    ''' <param name="in_SourceRecord"></param>
    ''' <remarks></remarks>
    Private Sub NaplntDefiniciaMzdovaPolozka(ByRef in_TargetRecord As tDefiniciaMzdovaPolozka, ByVal in_SourceRecord As tDefiniciaMzdovaPolozka,
                                             ByVal in_Editacia As Boolean)
        ' Identity and structural fields are always copied from the source, in both modes.
        in_TargetRecord.Kod = in_SourceRecord.Kod
        in_TargetRecord.Nazov = in_SourceRecord.Nazov
        in_TargetRecord.HrubaMzda = in_SourceRecord.HrubaMzda
        in_TargetRecord.CistaMzda = in_SourceRecord.CistaMzda
        in_TargetRecord.MinimalnaMzda = in_SourceRecord.MinimalnaMzda
        in_TargetRecord.Poradie = in_SourceRecord.Poradie
        in_TargetRecord.ZnamienkoPaska = in_SourceRecord.ZnamienkoPaska
        in_TargetRecord.TlacNaPasku = in_SourceRecord.TlacNaPasku
        in_TargetRecord.Skupina = in_SourceRecord.Skupina
        in_TargetRecord.KtoryPriemer = in_SourceRecord.KtoryPriemer
        in_TargetRecord.CasovaMzdovaPolozka = in_SourceRecord.CasovaMzdovaPolozka
        in_TargetRecord.Viditelnost = in_SourceRecord.Viditelnost
        in_TargetRecord.MeniEvidencnyStav = in_SourceRecord.MeniEvidencnyStav
        in_TargetRecord.TypOdchylky = in_SourceRecord.TypOdchylky
        in_TargetRecord.HlavnaMzdovaPolozka = in_SourceRecord.HlavnaMzdovaPolozka
        in_TargetRecord.SposobVypoctuVstupneMzdove = in_SourceRecord.SposobVypoctuVstupneMzdove

        ' PlatnostOd always comes from the date editor, which makes the target the version for
        ' that date. The caller guarantees that the editor holds a value.
        in_TargetRecord.PlatnostOd = CDate(DateEditPlatnostOd.EditValue)

        ' These three fields are read from the editors in both modes. In copy mode
        ' SkupinaZobrazenia is replaced from the source, but ZakladDane and OstatneZrazky keep the
        ' values shown for the edited item.
        in_TargetRecord.ZakladDane = BCheckEditZakladDane.Checked
        in_TargetRecord.OstatneZrazky = BCheckEditOstatneZrazky.Checked
        in_TargetRecord.SkupinaZobrazenia = CInt(BCalcEditSkupinaZobrazenia.EditValue)

        ' In edit mode the editor values replace fields already copied from the source, such as
        ' HrubaMzda, CistaMzda, MinimalnaMzda and MeniEvidencnyStav.
        If in_Editacia Then
            in_TargetRecord.ZakladOdbory = BCheckEditZakladOdboryPristupne.Checked
            in_TargetRecord.SkupinaZobrazenia = CInt(BCalcEditSkupinaZobrazenia.EditValue)
            in_TargetRecord.SocialnyFond = BCheckEditSocialnyFond.Checked
            in_TargetRecord.Zdravotne = BCheckEditZdravotnaPoistovna.Checked
            in_TargetRecord.Nemocenske = BCheckEditNemocenskePoistenie.Checked
            in_TargetRecord.Starobne = BCheckEditStarobnePoistenie.Checked
            in_TargetRecord.Invalidne = BCheckEditInvalidnePoistenie.Checked
            in_TargetRecord.VNezamestnanosti = BCheckEditNezamestn.Checked
            in_TargetRecord.Urazove = BCheckEditUrazovePoistenie.Checked
            in_TargetRecord.Garancne = BCheckEditGarancnyFond.Checked
            in_TargetRecord.RezervnyFond = BCheckEditRezervnyFond.Checked
            ' ToString requires the description editor to hold a value. A Nothing EditValue would
            ' throw here.
            in_TargetRecord.Popis = BTextEditPopis.EditValue.ToString()
            in_TargetRecord.TestovatUdaj1 = BCheckEditTestovatUdaj1.Checked
            in_TargetRecord.Udaj1Od = CDec(BCalcEditUdaj1Od.EditValue)
            in_TargetRecord.Udaj1Do = CDec(BCalcEditUdaj1Do.EditValue)
            in_TargetRecord.TestovatUdaj2 = BCheckEditTestovatUdaj2.Checked
            in_TargetRecord.Udaj2Od = CDec(BCalcEditUdaj2Od.EditValue)
            in_TargetRecord.Udaj2Do = CDec(BCalcEditUdaj2Do.EditValue)
            ' The lookup editor's value is converted through Integer to enumKamPriemerPPU.
            in_TargetRecord.PriemerPrePPU = CType(CInt(BEnumGridLookUpEditPriemerPPU.EditValue), enumKamPriemerPPU)
            in_TargetRecord.HrubaMzda = BCheckEditHrubaMzda.Checked
            in_TargetRecord.CistaMzda = BCheckEditCistaMzda.Checked
            in_TargetRecord.MinimalnaMzda = BCheckEditMinimalnaMzda.Checked
            in_TargetRecord.IbaNaVyplatu = BCheckEditIbaNaVyplatu.Checked
            in_TargetRecord.NepenaznePlnenie = BCheckEditNepenaznePlnenie.Checked
            in_TargetRecord.MeniEvidencnyStav = BCheckEditMeniEvidencnyStav.Checked
        Else
            ' Copy mode: the target takes every remaining field from the source, so parents and
            ' siblings keep their own settings.
            in_TargetRecord.SkupinaZobrazenia = in_SourceRecord.SkupinaZobrazenia
            in_TargetRecord.SocialnyFond = in_SourceRecord.SocialnyFond
            in_TargetRecord.Zdravotne = in_SourceRecord.Zdravotne
            in_TargetRecord.Nemocenske = in_SourceRecord.Nemocenske
            in_TargetRecord.Starobne = in_SourceRecord.Starobne
            in_TargetRecord.Invalidne = in_SourceRecord.Invalidne
            in_TargetRecord.VNezamestnanosti = in_SourceRecord.VNezamestnanosti
            in_TargetRecord.Urazove = in_SourceRecord.Urazove
            in_TargetRecord.Garancne = in_SourceRecord.Garancne
            in_TargetRecord.RezervnyFond = in_SourceRecord.RezervnyFond
            in_TargetRecord.Popis = in_SourceRecord.Popis
            in_TargetRecord.TestovatUdaj1 = in_SourceRecord.TestovatUdaj1
            in_TargetRecord.Udaj1Od = in_SourceRecord.Udaj1Od
            in_TargetRecord.Udaj1Do = in_SourceRecord.Udaj1Do
            in_TargetRecord.TestovatUdaj2 = in_SourceRecord.TestovatUdaj2
            in_TargetRecord.Udaj2Od = in_SourceRecord.Udaj2Od
            in_TargetRecord.Udaj2Do = in_SourceRecord.Udaj2Do
            in_TargetRecord.PriemerPrePPU = in_SourceRecord.PriemerPrePPU
        End If
    End Sub

#End Region

#Region "Zmena hodnot, nova vzorka"
    ''' <summary>
    ''' zmena raz vyvolana metoda
    ''' </summary>
    ''' <param name="sender">objekt sender</param>
    ''' <param name="e">argument eventhodlera</param>
    ''' <remarks></remarks>
    Private Sub BTextEditPopis_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditPopis.EditValueChanged, BCalcEditSkupinaZobrazenia.EditValueChanged,
        BCheckEditZdravotnaPoistovna.EditValueChanged, BCheckEditOstatneZrazky.EditValueChanged,
        BCheckEditZakladDane.EditValueChanged, BCheckEditSocialnyFond.EditValueChanged,
         BCheckEditRezervnyFond.EditValueChanged, BCheckEditGarancnyFond.EditValueChanged,
        BCheckEditUrazovePoistenie.EditValueChanged, BCheckEditNezamestn.EditValueChanged,
        BCheckEditInvalidnePoistenie.EditValueChanged, BCheckEditStarobnePoistenie.EditValueChanged,
        BCheckEditNemocenskePoistenie.EditValueChanged, BEnumGridLookUpEditPriemerPPU.EditValueChanged,
        BCheckEditMeniEvidencnyStav.EditValueChanged, BCheckEditNepenaznePlnenie.EditValueChanged,
        BCheckEditIbaNaVyplatu.EditValueChanged, BCheckEditCistaMzda.EditValueChanged,
        BCheckEditHrubaMzda.EditValueChanged, BCheckEditMinimalnaMzda.EditValueChanged
        ' One handler serves all listed editors. It acts only on the first change while editing is
        ' enabled: it shows the save button and disables the parent's TreeListMzdPol. Disabling
        ' the tree keeps the user from switching records while changes are pending. Once the
        ' button is visible, later changes do nothing.
        If Not Ulozit.Visible AndAlso IsChangingValue Then
            If Not IsNothing(Me.ParentForm()) Then
                Dim lTreeList As Control = Nothing
                Me.GetControlByName(Me.ParentForm.Controls, "TreeListMzdPol", lTreeList)
                If Not IsNothing(lTreeList) Then
                    lTreeList.Enabled = False
                End If
            End If
            Ulozit.Visible = True
        End If
    End Sub

#End Region


#Region "Povolenie modifikacie ovladacich prvkov NA vstupenie do zamknutych prvkov"

    ''' <summary>
    ''' Each double-click subscribes a one-shot handler that replaces the description editor's next
    ''' context menu.
    ''' </summary>
    Private Sub LayoutControlGroup3_DoubleClick(sender As Object, e As EventArgs) Handles LayoutControlGroup3.DoubleClick
        AddHandler CType(BTextEditPopis.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).BeforeShowMenu, AddressOf BTextEditPopis_Properties_BeforeShowMenu
    End Sub

    ''' <summary>
    ''' The handler unsubscribes itself first, so the menu is replaced only once per double-click.
    ''' It clears the default items and leaves the single edit item.
    ''' </summary>
    Private Sub BTextEditPopis_Properties_BeforeShowMenu(sender As Object, e As DevExpress.XtraEditors.Controls.BeforeShowMenuEventArgs)
        RemoveHandler CType(BTextEditPopis.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).BeforeShowMenu, AddressOf BTextEditPopis_Properties_BeforeShowMenu
        CType(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Clear()
        lMenuItem = New DevExpress.Utils.Menu.DXMenuItem
        lMenuItem.Caption = "Editovať mzdové položky"
        ' Removing before adding keeps at most one Click subscription on the item.
        RemoveHandler lMenuItem.Click, AddressOf LMenuItem_Click
        AddHandler lMenuItem.Click, AddressOf LMenuItem_Click
        CType(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Add(lMenuItem)
    End Sub

    Private Sub LMenuItem_Click(sender As Object, e As EventArgs)
        ' The item is detached and removed after use, so unlocking needs a new double-click.
        RemoveHandler lMenuItem.Click, AddressOf LMenuItem_Click
        CType(sender, DevExpress.Utils.Menu.DXMenuItem).Collection.Remove(lMenuItem)
        Dim lPasswd As String
        lPasswd = InputBox("Zadajte heslo", "Heslo pre editovanie", String.Empty, 100, 100)
        ' A wrong entry exits here, leaving the editors read-only and IsChangingValue unchanged.
        If Not lPasswd = "AdminPAM" Then Exit Sub
        ' The flag is raised before the editors are unlocked, so the user's next change arms the
        ' save button.
        IsChangingValue = True
        Me.ReadOnlyChange(Me.Controls)
    End Sub

    ''' <summary>
    ''' Recursively flips ReadOnly on every bCheckEdit, bCalcEdit, bMemoEdit and bEnumGridLookUpEdit
    ''' below the given control or collection. A second call restores the previous state. The method
    ''' uses late binding on Object, so any argument without Controls, hasChildren, Name or
    ''' Properties fails at run time.
    ''' </summary>
    Private Sub ReadOnlyChange(ByVal lCollection As Object)
        Dim lAllControls As System.Object = Nothing
        If TypeOf lCollection Is System.Windows.Forms.Control.ControlCollection Then
            lAllControls = lCollection
        Else
            lAllControls = lCollection.Controls
        End If
        For Each lChild As Object In lAllControls
            ' Children are processed before the editor check, so nested containers are covered at
            ' any depth.
            If lChild.hasChildren Then Me.ReadOnlyChange(lChild)
            If TypeOf lChild Is bCheckEdit Or TypeOf lChild Is bCalcEdit Or TypeOf lChild Is bMemoEdit _
            Or TypeOf lChild Is bEnumGridLookUpEdit Then
                ' Editors whose name contains "Pristupne" are skipped and keep their state
                ' regardless of the toggle.
                If lChild.Name.Contains("Pristupne") Then
                    Continue For
                End If
                ' Negating the current state is what makes the method a toggle rather than a
                ' setter.
                lChild.Properties.ReadOnly = (lChild.Properties.ReadOnly = False)
            End If
        Next
    End Sub

#End Region

#Region "GetControlByName"

    ''' <summary>
    ''' Searches the control tree depth-first by Name and returns the match through out_Control.
    ''' When nothing matches, out_Control is left untouched, so callers pass in Nothing and test it
    ''' afterwards.
    ''' </summary>
    Public Sub GetControlByName(ByVal in_Collection As Object, ByVal in_Name As String, ByRef out_Control As Control)
        Dim lControll As Control = Nothing
        Dim lAllControls As System.Object = Nothing
        If TypeOf in_Collection Is System.Windows.Forms.Control.ControlCollection Then
            lAllControls = in_Collection
        Else
            lAllControls = in_Collection.Controls
        End If
        For Each lChild As Object In lAllControls
            If lChild.Name = in_Name Then
                out_Control = CType(lChild, Control)
                ' Exit For ends only the current level. A match in a later sibling at an outer
                ' level can still overwrite one found deeper earlier.
                Exit For
            End If
            If lChild.hasChildren Then Me.GetControlByName(lChild, in_Name, out_Control)
        Next
    End Sub

#End Region

End Class
End Namespace
