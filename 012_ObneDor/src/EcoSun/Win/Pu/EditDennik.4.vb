' Handles part of the accounting journal edit form: foreign-currency editors, saldo and VAT
' buttons, document templates and the checks run before closing or saving. Changes in the bound
' editors post deferred refreshes through BeginInvoke, so each refresh reads values the binding
' has already committed. The currency editor's changing and changed events cooperate through
' PolozkaSoZmenenouMenou to reset the exchange rate when a line's currency really changes.
' Template application rebuilds every line of the document in the form's own unit of work. Saving
' a template builds copies in a separate unit of work and commits that only when its dialog
' returns OK.
#Region "Imports"

Imports System.ComponentModel
Imports System.Windows.Forms.Application
Imports DevExpress.Utils.Layout
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.UctovnictvoBase
Imports ObneDor.EcoSun.Win.Pu.Konstanty
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.ExtensionsDate
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.EditDetail
Imports ObneDor.Fw.Win.bTreeListNodes
Imports ObneDor.Fw.Math
Imports ObneDor.EcoSun.Data.PrepoctyPu
Imports ObneDor.EcoSun.Data.FENREVEL

#End Region

Namespace EcoSun.Win.Pu

    Partial Public Class EditDennik
        Inherits Fw.Win._frmEditDetail

#Region "Cudzia mena"

#Region "Import"
        ''' <summary>
        ''' Unchecking first validates the active editor, so a value still being typed into a
        ''' currency field is committed before the currency controls' visibility is recalculated.
        ''' </summary>
        Private Sub BarCheckItemCudziaMena_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemCudziaMena.CheckedChanged
            If Not BarCheckItemCudziaMena.Checked Then ActiveControlValidate()
            NastavViditelnostCM()
        End Sub
#End Region

        ''' <summary>
        ''' Reacts only to user edits on a bound editor; it returns when there are no bindings, when
        ''' the binding itself is pushing the value, or when the change is already cancelled. A
        ''' non-Guid new value counts as no currency. For example, if the line holds currency with
        ''' Oid A and the user picks B, the line is marked in PolozkaSoZmenenouMenou for the changed
        ''' handler.
        ''' </summary>
        Private Sub BLookUpEditMena_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles BLookUpEditMena.EditValueChanging
            If Not (BLookUpEditMena.DataBindings.Count <> 0 AndAlso Not e.IsBoundUpdatingEditValue) OrElse e.Cancel Then Return
            Dim pol = EditObjectPol
            Dim novaMena As Guid? = If(TypeOf e.NewValue Is Guid, CType(e.NewValue, Guid?), Nothing)
            If pol IsNot Nothing AndAlso Not Object.Equals(pol.Mena?.Oid, novaMena) Then PolozkaSoZmenenouMenou = pol
        End Sub

        ''' <summary>
        ''' Finishes the work of EditValueChanging: once the marked line actually holds the newly
        ''' chosen currency object, the mark is cleared and Kurz is reset to 0, so the rate of the
        ''' previous currency is not kept. Currency controls are refreshed on every bound change.
        ''' </summary>
        Private Sub BLookUpEditMena_EditValueObjectChanged(sender As bLookUpEditBase, value As XPObjectObneDor) Handles BLookUpEditMena.EditValueObjectChanged
            If BLookUpEditMena.DataBindings.Count = 0 Then Return
            Dim pol = EditObjectPol
            If pol IsNot Nothing AndAlso pol Is PolozkaSoZmenenouMenou AndAlso pol.Mena Is value Then
                PolozkaSoZmenenouMenou = Nothing
                pol.Kurz = 0D
            End If
            NastavPrvkyCM()
        End Sub

#End Region

#Region "UcPolozkyTlacitka1"

        ''' <summary>
        ''' Loading a layout can reset control visibility, so both layout events only schedule a
        ''' refresh of the currency controls instead of applying it now.
        ''' </summary>
        Private Sub BLayoutControl1_ObnovaRozlozenia(sender As Object, e As System.EventArgs) Handles BLayoutControl1.DefaultLayoutLoaded, BLayoutControl1.BeforeLoadLayout
            NaplanujObnovuPrvkovCM()
        End Sub

        ''' <summary>
        ''' Collapses repeated requests into one posted callback, with ObnovaPrvkovCMNaplanovana as
        ''' the guard. It requires a loaded form with a window handle, because BeginInvoke needs the
        ''' handle. The flag is cleared inside the callback before the work, so later requests can
        ''' schedule again. The callback is skipped if the form was disposed before the message ran.
        ''' </summary>
        Private Sub NaplanujObnovuPrvkovCM()
            If Not (Loaded AndAlso IsHandleCreated) OrElse ObnovaPrvkovCMNaplanovana Then Return
            ObnovaPrvkovCMNaplanovana = True
            BeginInvoke(New MethodInvoker(Sub()
                                              ObnovaPrvkovCMNaplanovana = False
                                              If Not IsDisposed Then NastavViditelnostCM()
                                          End Sub))
        End Sub

        ''' <summary>
        ''' Commits pending edits on the line binding so the reads below see current values, and
        ''' points the saldo helper at the current line. The saldo button is enabled when the
        ''' account is saldo-tracked or the line already has a saldo record. When it is enabled but
        ''' nothing has been written yet, Enter does not move past it.
        ''' </summary>
        Private Sub NastavSaldo()
            BindingContext(BindingColPol).EndCurrentEdit()
            If SaldoHelper IsNot Nothing Then SaldoHelper.DokladPol = EditObjectPol
            If Me.EditObjectPol Is Nothing Then Throw New Exception("Error - denník nemá žiadnu položku - denník musí mať vždy aspoň jednu položku")
            Dim PovolenyZapisNaSaldo =
                Me.EditObjectPol.Ucet IsNot Nothing AndAlso Me.EditObjectPol.Ucet.Saldo
            ' Enabled when the line already has a VAT record or VAT entry is permitted for the
            ' account.
            btnDPH.Enabled = Me.EditObjectPol.DPH IsNot Nothing Or PovolenyZapisDphPreUcet
            btnZapisatSaldo.Enabled = PovolenyZapisNaSaldo Or Me.EditObjectPol.Saldo IsNot Nothing
            If btnZapisatSaldo.Enabled And Me.EditObjectPol.Saldo Is Nothing Then
                btnZapisatSaldo.EnterMoveNextControl = False
            Else btnZapisatSaldo.EnterMoveNextControl = True
            End If

            NastavBtnSaldo()
        End Sub

#End Region

#Region "EditPoloziek"

        ''' <summary>
        ''' Commits pending edits, then makes the amount, organisation, symbol, account, order,
        ''' number and date editors read-only when the line is a payment. The cancel-payment button
        ''' is enabled only in that case. Always returns True.
        ''' </summary>
        Private Function NastavPodlaUhrady() As Boolean

            Me.BindingContext(BindingColPol).EndCurrentEdit()
            NastavBtnSaldo()
            Me.BCalcEditMD.Properties.ReadOnly = JeUhrada
            Me.BCalcEditDL.Properties.ReadOnly = JeUhrada
            Me.BSearchLookUpOrg.Properties.ReadOnly = JeUhrada
            Me.BTextEditVS.Properties.ReadOnly = JeUhrada
            Me.BLookUpEditXpcHS.Properties.ReadOnly = JeUhrada
            Me.BLookUpEditXpcUcet.Properties.ReadOnly = JeUhrada
            Me.BLookUpEditXpcZakazka.Properties.ReadOnly = JeUhrada
            Me.BSpinEditCislo.Properties.ReadOnly = JeUhrada
            Me.BDateEditDatum.Properties.ReadOnly = JeUhrada
            Me.btnZrusitUhradu.Enabled = JeUhrada

            NastavPrvkyCM()

            Return True
        End Function

#End Region

#Region "EditDoklad"


#Region "Save"

#End Region
#End Region

#Region "Enter"

        ''' <summary>
        ''' Button state for saldo writing is decided entirely by SaldoHelper.
        ''' </summary>
        Private Sub NastavBtnSaldo()
            SaldoHelper.NastavBtnZapisDoNorritec()
        End Sub

#End Region

#Region "AktualizaciaCasti"

        ''' <summary>
        ''' Sets the document's current line and copies the zero-period flag onto it before
        ''' refreshing, so both refreshes work on the newly selected line.
        ''' </summary>
        Private Sub UcPolozkyTlacitka1_PolozkaChanged(polozka As XPObjectObneDor, Funkcia As ucPolozkyTlacitka.eFunkcia) Handles UcPolozkyTlacitka1.PolozkaChanged
            EditObjectDoklad.AktualnaPolozka = polozka
            EditObjectDoklad.AktualnaPolozka.NulteObdobie = NulteObdobie
            NastavPrvkyPodlaDokladu()
            NastavPrvkyPodlaPol()
        End Sub

        ''' <summary>
        ''' Runs once the saved layout is applied, so foreign-currency settings taken from the
        ''' document are not overwritten by the layout.
        ''' </summary>
        Private Sub EditDennik_PoNacitaniRozlozenia() Handles Me.PoNacitaniRozlozenia
            NastavCudziuMenuPodlaDokladu()
        End Sub

        ''' <summary>
        ''' Document-level controls are set up first. A zero-period line gets a fixed date and its
        ''' date editor is disabled: January 1 of AplikaciaData.Rok for a calendar year, otherwise
        ''' RokuZaciatok.
        ''' </summary>
        Private Sub EditDennik_Shown(sender As Object, e As EventArgs) Handles Me.Shown

            NastavPrvkyPodlaDokladu()

            If Me.EditObjectPol.NulteObdobie Then
                If Me.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    Me.EditObjectPol.Datum = New Date(AplikaciaData.Rok, 1, 1)
                Else Me.EditObjectPol.Datum = AplikaciaData.ROT.AppRok.RokuZaciatok
                End If

                BDateEditDatum.Enabled = False
            End If

            ' For a new document the template button is shown. An empty date falls back to the
            ' first line's date, then to today. The error provider is refreshed because the date
            ' was set in code.
            If EditMod = Fw.Win.EditMod.Novy Then
                Me.layAplikovatSablonu.ContentVisible = True

                'DefaultDate
                If Me.EditObjectPol.Datum.IsEmpty Then
                    Me.EditObjectPol.Datum = EditObjectPol.DennikDoklad.PrvaPolozka.Datum
                    If Me.EditObjectPol.Datum.IsEmpty Then
                        Me.EditObjectPol.Datum = Today
                    End If
                End If
                Me.DXErrorProviderPol.UpdateBinding()

            Else
                Me.layAplikovatSablonu.ContentVisible = False
            End If

            Me.layPolozka.Text = "Položka"

            Me.BCalcEditDokladRozdiel.NezobrazovatNulu = True

            ' Non-VAT payers never see the VAT layout items.
            If Not Me.AplikaciaData.PlatcaDPH Then
                LayoutControlItem8.ContentVisible = False
                LayoutControlItem10.ContentVisible = False
                LayoutControlGroupDPH.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If


        End Sub

#End Region

#Region "EditDph"

        ''' <summary>
        ''' Deferred with BeginInvoke so NastavSaldo runs after the editor finishes its event and
        ''' the new account is in the binding.
        ''' </summary>
        Private Sub BLookUpEditXpcUcet_EditValueChanged(sender As Object, e As System.EventArgs) Handles BLookUpEditXpcUcet.EditValueChanged
            BeginInvoke(New InvokeDelegate(AddressOf NastavSaldo))
        End Sub

        ''' <summary>
        ''' Deferred for the same reason as the account change, so saldo state reflects the
        ''' validated debit amount.
        ''' </summary>
        Private Sub BCalcEditMD_Validated(sender As Object, e As System.EventArgs) Handles BCalcEditMD.Validated
            BeginInvoke(New InvokeDelegate(AddressOf NastavSaldo))
        End Sub

        Private Sub BCalcEditDL_Validated(sender As Object, e As System.EventArgs) Handles BCalcEditDL.Validated
            BeginInvoke(New InvokeDelegate(AddressOf NastavSaldo))
        End Sub

        ''' <summary>
        ''' Opens the VAT dialog on this form's unit of work with Commit False, so the VAT record
        ''' stays in that unit of work with the document. It edits the existing record or creates a
        ''' new one.
        ''' </summary>
        Private Sub btnDPH_Click(sender As Object, e As EventArgs) Handles btnDPH.Click

            Dim parDPH As New Fw.Win.EditDetailParametre
            Dim formDPH As EditDph

            parDPH.EditObjectType = GetType(tDph)
            parDPH.Commit = False
            parDPH.Uow = EditUnitOfWork
            parDPH.AplikaciaWin = AplikaciaWin
            parDPH.UseMyUow = True

            If Me.EditObjectPol.DPH Is Nothing Then
                parDPH.EditMod = EditMod.Novy

            Else
                parDPH.EditMod = EditMod.Edit
                parDPH.EditObject = Me.EditObjectPol.DPH
            End If

            formDPH = New EditDph(parDPH)

            'Default 
            If parDPH.EditMod = EditMod.Novy Then
                formDPH.EditObjectDPH.DatumDanPln = EditObjectPol.Datum
                formDPH.EditObjectDPH.DatumVykaz = EditObjectPol.Datum
                formDPH.EditObjectDPH.Organizacia = EditObjectPol.Organizacia
                formDPH.EditObjectDPH.CisloKV = EditObjectPol.VS
                formDPH.EditObjectDPH.DatumKV = EditObjectPol.Datum

                If Strings.Left(EditObjectPol.Ucet?.Ucet, 3) = "343" Then
                    formDPH.EditObjectDPH.DphVykaz =
                        If(EditObjectPol.MaDat <> 0, EditObjectPol.MaDat, EditObjectPol.Dal)
                    formDPH.EditObjectDPH.DphPredOdpoctom = formDPH.EditObjectDPH.DphVykaz
                    formDPH.EditObjectDPH.Dph = formDPH.EditObjectDPH.DphVykaz
                End If

            End If

            ' Only a newly created record has to be linked to the line and added to the document's
            ' VAT list; an edited one is already attached.
            If formDPH.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Me.EditObjectPol.DPH Is Nothing Then
                    Me.EditObjectPol.DPH = CType(formDPH.EditObject, tDph)
                    EditObjectDoklad.DphPolozky.Add(Me.EditObjectPol.DPH)
                End If
            End If

            NastavBtnDPH()

        End Sub

        ''' <summary>
        ''' zapisane comes from 0 or 1 converted to Boolean, so a line with a VAT record shows the
        ''' edit caption and enables the delete button.
        ''' </summary>
        Private Sub NastavBtnDPH()
            Dim zapisane As Boolean

            BindingContext(BindingColPol).EndCurrentEdit()

            zapisane = If(Me.EditObjectPol.DPH Is Nothing, 0, 1)

            btnDPH.Text = If(zapisane, "Opraviť DPH", "Zapísať DPH")
            btnZrusitDPH.Enabled = zapisane

        End Sub

        ''' <summary>
        ''' After confirmation the VAT record is detached from the document, deleted in the unit of
        ''' work and cleared from the line, then the buttons are refreshed.
        ''' </summary>
        Private Sub btnZrusitDPH_Click(sender As Object, e As EventArgs) Handles btnZrusitDPH.Click

            If Fw.Win.Info.Yn(New String() {"Naozaj chcete vymazať záznam DPH?"}) Then
                Me.EditObjectPol.DPH.DennikDoklad = Nothing
                Me.EditObjectPol.DPH.Delete()
                Me.EditObjectPol.DPH = Nothing
                NastavBtnDPH()
            End If
        End Sub

#End Region

        ''' <summary>
        ''' Reacts only to removals from the document's chained collections. A removed VAT record
        ''' refreshes the VAT buttons. A removed journal line drops both ZdrojCiastkyCM entries
        ''' keyed by that line, one with True and one with False.
        ''' </summary>
        Private Sub EditZmenaZretazenejKolekcie(sender As Object, e As XPCollectionChangedEventArgs)
            If e.CollectionChangedType <> XPCollectionChangedType.AfterRemove Then Return

            If TypeOf e.ChangedObject Is tDph Then
                NastavBtnDPH()
            ElseIf TypeOf e.ChangedObject Is tDennik Then
                Dim pol = CType(e.ChangedObject, tDennik)
                ZdrojCiastkyCM.Remove(Tuple.Create(pol, True))
                ZdrojCiastkyCM.Remove(Tuple.Create(pol, False))
            End If
        End Sub

#Region "Esc"

#Region "Cudzia mena"
        ''' <summary>
        ''' Equivalent to: any of Mena, Kurz, MaDatCM or DalCM differs from the given value,
        ''' according to PoleBoloZmenene.
        ''' </summary>
        Private Shared Function ZmeneneUdajeCM(pol As tDennik) As Boolean
            Return Not (Not pol.PoleBoloZmenene("Mena", Nothing) AndAlso
                Not pol.PoleBoloZmenene("Kurz", 0D) AndAlso
                Not pol.PoleBoloZmenene("MaDatCM", 0D)) OrElse
                pol.PoleBoloZmenene("DalCM", 0D)
        End Function

        ''' <summary>
        ''' For a foreign-currency line, changes to the home amounts MaDat or Dal also count, as
        ''' well as the currency fields.
        ''' </summary>
        Private Function ZmenenaPolozkaCM(pol As tDennik) As Boolean
            Return ZmeneneUdajeCM(pol) OrElse
                JeCudziaMena(pol.Mena) AndAlso
                    (pol.PoleBoloZmenene("MaDat", 0D) OrElse
                    pol.PoleBoloZmenene("Dal", 0D))
        End Function
#End Region

#End Region

#Region "Save"


#End Region

        ''' <summary>
        ''' If focus is in a rate or foreign-amount editor, or in a home-amount editor while the
        ''' currency editor is bound and the line uses a foreign currency, the active editor is
        ''' validated first. Its pending value then reaches the object before the base class
        ''' decides.
        ''' </summary>
        Public Overrides Function MozeSkoncit() As Boolean

            'Validacia
            If BButtonEditKurz.ContainsFocus OrElse
                BCalcEditMDCM.ContainsFocus OrElse
                BCalcEditDLCM.ContainsFocus OrElse
                (BLookUpEditMena.DataBindings.Count > 0 AndAlso
                 (BCalcEditMD.ContainsFocus OrElse
                BCalcEditDL.ContainsFocus) AndAlso
                JeCudziaMena(EditObjectPol?.Mena)) Then
                ActiveControlValidate()
            End If

            Return MyBase.MozeSkoncit()

        End Function

        ''' <summary>
        ''' Each line with changed currency data is checked. Foreign amounts, or home amounts on a
        ''' foreign-currency line, require a foreign currency and a positive rate. For example,
        ''' MaDatCM 100 with a domestic currency fails, shows a warning and returns -1, which stops
        ''' the save.
        ''' </summary>
        Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved

            If BLookUpEditMena.DataBindings.Count > 0 Then
                For Each pol In EditObjectDoklad.Polozky
                    If Not ZmenenaPolozkaCM(pol) Then Continue For
                    Dim cudziaMena = JeCudziaMena(pol.Mena)
                    If (Not (pol.MaDatCM = 0 AndAlso pol.DalCM = 0) OrElse
                        cudziaMena AndAlso (pol.MaDat <> 0 OrElse pol.Dal <> 0)) AndAlso
                       (Not cudziaMena OrElse Not pol.Kurz > 0) Then
                        Fw.Win.Info.Vystraha($"Pre čiastku v cudzej mene na položke {pol.Polozka} vyberte cudziu menu a zadajte kladný kurz.")
                        Return -1
                    End If
                Next
            End If

            ' The tolerance is 0.01, so a difference of 0.005 saves silently and 0.02 asks the
            ' user whether to continue.
            If Math.Abs(EditObjectDoklad.Rozdiel) > 0.01 Then
                If Not Fw.Win.Info.Yn(New String() {"Doklad nemá vyrovnané strany!", "Pokračovať?"}) Then
                    Return -1
                End If
            End If

            Return MyBase.BeforeSave(TypSave)

        End Function

        ''' <summary>
        ''' Removes the UI callback and the collection handler, so the document no longer calls into
        ''' the closed form.
        ''' </summary>
        Private Sub EditDennik_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
            If Me.EditObjectDoklad IsNot Nothing Then
                Me.EditObjectDoklad.FuncAktualizujUI = Nothing
                RemoveHandler Me.EditObjectDoklad.ZmenaZretazenejKolekcie, AddressOf EditZmenaZretazenejKolekcie
            End If
        End Sub

        Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
            LayoutUpgradeReset(sender, e)
        End Sub

        ''' <summary>
        ''' Applying a chosen template replaces all lines of the document. The current line's date
        ''' is kept for day-0 templates. The template is reloaded in this form's unit of work, and
        ''' its lines are sorted by Polozka so new lines follow the template order.
        ''' </summary>
        Private Sub BSimpleButtonAplikovatSablonu_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAplikovatSablonu.Click
            Dim sablona As tDennikDokladSablona = Nothing
            GridDennikSablona.ZobrazVyberSablony(Me.AplikaciaWin, sablona, True)

            If sablona IsNot Nothing Then

                Dim DatumPrvaPolozka = Me.EditObjectPol.Datum

                'Vymaz platne polozky
                Me.EditUnitOfWork.Delete(Me.EditObjectDoklad.Polozky)

                sablona = EditUnitOfWork.GetObjectByOid(sablona)
                Me.EditObjectDoklad.DruhDokladu = sablona.DruhDokladu

                'Zotriedi podla polozky
                Dim sortPolozka As New SortProperty("Polozka", DB.SortingDirection.Ascending)
                sablona.Polozky.Sorting = New SortingCollection(sortPolozka)

                'New
                Dim pDennik As tDennik
                Dim pDPH As tDph = Nothing

                For Each zaznam As tDennikSablona In sablona.Polozky

                    pDennik = New tDennik(Me.EditUnitOfWork)
                    ' Application logic is turned off only while the line is added and linked to
                    ' the document, and turned back on before its properties are copied from the
                    ' template.
                    Me.EditObjectDoklad.AplikacnaLogikaVypnuta = True
                    Me.EditObjectDoklad.Polozky.Add(pDennik)
                    pDennik.DennikDoklad = Me.EditObjectDoklad
                    Me.EditObjectDoklad.AplikacnaLogikaVypnuta = False
                    pDennik.ImportPropertyFrom(zaznam, False)

                    'Datum
                    If sablona.Den = 0 Then
                        pDennik.Datum = DatumPrvaPolozka
                    Else
                        ' In a calendar year the template day is clamped to the month length; for
                        ' example, day 31 in a 28-day February becomes 28.
                        If AplikaciaData.ROT.AppRok.JeKalendarny Then
                            Dim rok = AplikaciaData.ROT.AppRok.Rok
                            Dim mes = AplikaciaData.ROT.Obdobie
                            Dim den = sablona.Den
                            Dim dniVMesiaci = Date.DaysInMonth(rok, mes)
                            If den > dniVMesiaci Then
                                den = dniVMesiaci
                            End If
                            pDennik.Datum = New Date(rok, mes, den)
                        Else
                            ' Otherwise the day is clamped to 1 through the length of the period's
                            ' first month, and the date is then clamped to the period's start and
                            ' end.
                            Dim rt = AplikaciaData.ROT.AppRok
                            Dim zac = rt.ZaciatokObdobia(AplikaciaData.ROT.Obdobie)
                            Dim koniec = rt.KoniecObdobia(AplikaciaData.ROT.Obdobie)
                            Dim den = Math.Max(1, Math.Min(sablona.Den, Date.DaysInMonth(zac.Year, zac.Month)))
                            Dim finalDate = New Date(zac.Year, zac.Month, den)
                            If finalDate < zac Then finalDate = zac
                            If finalDate > koniec Then finalDate = koniec
                            pDennik.Datum = finalDate
                        End If
                    End If

                    'DPH ak je v sablone
                    If zaznam.DPH IsNot Nothing Then
                        pDPH = New tDph(Me.EditUnitOfWork)
                        pDPH.ImportPropertyFrom(zaznam.DPH, False)
                        pDPH.DatumVykaz = pDennik.Datum
                        pDPH.Organizacia = pDennik.Organizacia
                        pDPH.CisloKV = pDennik.VS
                        pDPH.DatumKV = pDennik.Datum
                        pDennik.DPH = pDPH
                        EditObjectDoklad.DphPolozky.Add(pDPH)
                    End If

                Next

                ' After all lines are rebuilt, the document is recalculated and the buttons,
                ' document controls and foreign-currency controls are refreshed.
                EditObjectDoklad.Prepocet()

                UcPolozkyTlacitka1.NastavTlacitkaPol()
                NastavPrvkyPodlaDokladu()
                NastavCudziuMenuPodlaDokladu()

            End If

        End Sub

        ''' <summary>
        ''' Builds the template in a separate unit of work, so nothing touches the edited document's
        ''' unit of work. The template day is the first line's day of month, and VAT records are
        ''' copied as tDphNedanova. Changes are committed only when the template dialog returns OK.
        ''' </summary>
        Private Sub BarButtonItemUlozitSablonu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUlozitSablonu.ItemClick

            Dim sablonuEU As New UnitOfWorkEcoSun(AplikaciaData)

            Dim sablona As New tDennikDokladSablona(sablonuEU)
            sablona.ImportPropertyFrom(Me.EditObjectDoklad, False)

            sablona.Den = Me.EditObjectDoklad.PrvaPolozka.Datum.Day

            Dim zaznamNew As tDennikSablona = Nothing
            Dim dphNew As tDphNedanova = Nothing

            For Each zaznam As tDennik In Me.EditObjectDoklad.Polozky

                zaznamNew = New tDennikSablona(sablonuEU)
                zaznamNew.ImportPropertyFrom(zaznam, False)

                'DPH ak je v zozname
                If zaznam.DPH IsNot Nothing Then
                    dphNew = New tDphNedanova(sablonuEU)
                    dphNew.ImportPropertyFrom(zaznam.DPH, False)
                    zaznamNew.DPH = dphNew
                    sablona.DphPolozky.Add(dphNew)
                End If

                sablona.Polozky.Add(zaznamNew)

            Next

            Dim par As New Fw.Win.EditDetailParametre
            Dim f As EditDennikSablona
            par.EditObjectType = GetType(tDennikDokladSablona)
            par.Commit = False
            par.Uow = sablonuEU
            par.AplikaciaWin = AplikaciaWin
            par.UseMyUow = True

            par.EditMod = EditMod.Edit
            par.EditObject = sablona

            f = New EditDennikSablona(par)

            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                sablonuEU.CommitChanges()
            End If

        End Sub

#Region "EditZoznamPlatnosti"

        ''' <summary>
        ''' Opens the record in a new edit form, marked as not posted and with a new line started.
        ''' The layout is saved and LayNewPouzit cleared first. DoEvents lets the new form show
        ''' before this form closes.
        ''' </summary>
        Private Sub PrepniNaDoklad(zaznam As tDennik)
            EDP.EditObject = zaznam
            EDP.EditMod = EditMod.Edit
            Me.LayNew.Uloz()
            Me.LayNewPouzit = False
            Dim f = New EditDennik(EDP)
            f.EditObjectDoklad.Zauctovane = False
            f.UcPolozkyTlacitka1.NovyClick()
            f.Show()
            DoEvents()
            BarKlikZavri()
        End Sub

#End Region

        Private Sub BLookUpEditXpcDruh_Validated(sender As Object, e As System.EventArgs) Handles BLookUpEditXpcDruh.Validated
        End Sub

#Region "OverDuplicitu"

        ''' <summary>
        ''' Duplicate checking is deferred until the number editor's validation has finished and the
        ''' value is bound.
        ''' </summary>
        Private Sub BSpinEditCislo_Validated(sender As Object, e As EventArgs) Handles BSpinEditCislo.Validated
            BeginInvoke(New InvokeDelegate(AddressOf OverDuplicitu))
        End Sub

#End Region

    End Class

End Namespace
