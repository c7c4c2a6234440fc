' Handles the purchase and reservation picking for a line item of the edit form, and the
' unit-of-measure (MJ) choice that decides which fields the quantity editors are bound to.
' Reservations are offered through a toolbar button, once automatically per stock card via
' PonukniRezervacieNakupu, or for all matching lines of a tDokladFS via PonukniNakupyHromadne.
' Each path ends in OtvorVyberNakupov, which first flushes the typed quantity into the item.
' NastavMJ fills the MJ lookup. A change in that lookup saves the current quantity in OldKusy and
' defers AktualizujMJ, which sets MJ/MJPV, rebinds the editors, carries OldKusy over, sets masks
' and visibility and recalculates. Text comparison makes string comparisons written in this file
' ignore case.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPol : Inherits _frmEditDetail

    'Required by the Windows Form Designer

    Protected WithEvents pbLookUpEditMJ As ObneDor.Fw.Win.bLookUpEdit
    ''' <summary>
    ''' Layout item holding the second quantity editor; NastavMJVisibility shows or hides it
    ''' according to the MJPV type.
    ''' </summary>
    Protected WithEvents pLayEditKusyMJ As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Shows the catalog's base MJ code, only while the item has an MJPV.
    ''' </summary>
    Protected WithEvents plblMJ As bLabel
    ''' <summary>
    ''' Receives the per-unit price text when the active price editor is pbCalcEditCena or
    ''' pbCalcEditCenaDPH; plblZaMjZah receives it in every other case.
    ''' </summary>
    Protected WithEvents plblZaMj As bLabel
    Protected WithEvents plblZaMjZah As bLabel

#Region "Nakupy"

    ''' <summary>
    ''' Adds the button only when an item is being edited, qualifies for purchase selection and the
    ''' service is on for its unit of work. The click lambda reads EditPolozka at click time, not at
    ''' setup.
    ''' </summary>
    Private Sub InitTlacidloNakupy(sender As Object, e As EventArgs)
        If EditPolozka Is Nothing OrElse Not JePolozkaVyberuNakupu(EditPolozka) OrElse Not NakupySluzba.Zapnute(EditPolozka.Uow) Then Exit Sub
        Dim TlacNakupy = New DevExpress.XtraBars.BarButtonItem(BarManagerEdit, "Nákupy / rezervácie")
        BarHlavny.AddItem(TlacNakupy)
        AddHandler TlacNakupy.ItemClick, Sub(s As Object, a As DevExpress.XtraBars.ItemClickEventArgs) OtvorVyberNakupov(EditPolozka)
    End Sub

    ''' <summary>
    ''' Any receipt item qualifies. A shop item qualifies only with a DokladFS whose Tpoh is one of
    ''' the two dispatched-order kinds. Nothing and every other type give False.
    ''' </summary>
    Private Shared Function JePolozkaVyberuNakupu(pol As tPol) As Boolean
        If TypeOf pol Is tParagonPol Then Return True
        Dim polFS = TryCast(pol, tPolFS)
        Return polFS IsNot Nothing AndAlso polFS.DokladFS IsNot Nothing AndAlso (polFS.DokladFS.Tpoh = tDokladFenrevelShop.eTpohDoklad.Sklad_OdoslanaObj OrElse polFS.DokladFS.Tpoh = tDokladFenrevelShop.eTpohDoklad.Sklad_OdoslanaExOCO)
    End Function

    ''' <summary>
    ''' Expects a tPolFS with a DokladFS or a tParagonPol; any other input throws. Callers gate it
    ''' through JePolozkaVyberuNakupu, which guarantees both.
    ''' </summary>
    Private Function ZakaznikNakupu(pol As tPol) As tOrganizacia
        If TypeOf pol Is tPolFS Then Return TryCast(pol, tPolFS).DokladFS.Organizacia
        Return CType(pol, tParagonPol).Paragon.Organizacia
    End Function

    ''' <summary>
    ''' The selection dialog reads the quantity from the item, so a value still sitting in the
    ''' editor is validated, written through its binding and committed first. It is then copied to
    ''' Prijem or Vydaj by document direction, and units are recalculated. Items other than the
    ''' edited one are left as they are.
    ''' </summary>
    Private Sub AktualizujMnozstvoPredVyberomNakupov(pol As tPol)
        If pol Is EditPolozka AndAlso pbCalcEditKusy IsNot Nothing AndAlso pbCalcEditKusy.DataBindings.Count > 0 Then
            pbCalcEditKusy.DoValidate()
            pbCalcEditKusy.DataBindings(0).WriteValue()
            Me.BindingContext(EditCollection).EndCurrentEdit()
            If ParentDoklad.TpohPrijem Then
                pol.Prijem = pbCalcEditKusy.Value
            ElseIf ParentDoklad.TpohVydaj Then
                pol.Vydaj = pbCalcEditKusy.Value
            End If
            pol.PrepocetMJ(False)
        End If
    End Sub

    ''' <summary>
    ''' Errors from flushing or from the dialog are shown as a warning instead of propagating to the
    ''' caller.
    ''' </summary>
    Private Sub OtvorVyberNakupov(pol As tPol)
        If pol.SkladKarta Is Nothing Then Return
        Try
            AktualizujMnozstvoPredVyberomNakupov(pol)
            VyberNakupovUi.Otvor(AplikaciaWin, pol, Me)
        Catch ex As Exception
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Auto-offer runs once per stock card. PonuknutaKartaNakupu keeps the Oid of the last offered
    ''' card, so repeated calls for the same card return early.
    ''' </summary>
    Private Sub PonukniRezervacieNakupu()
        Dim pol = EditPolozka
        If Not Loaded OrElse pol Is Nothing OrElse pol.SkladKarta Is Nothing OrElse Not JePolozkaVyberuNakupu(pol) Then Return
        If PonuknutaKartaNakupu = pol.SkladKarta.Oid Then Return
        PonuknutaKartaNakupu = pol.SkladKarta.Oid
        ' Takes the existing selection from whichever item type matches; Nothing when neither
        ' does.
        Dim nakupy = If(TryCast(pol, tPolFS)?.VyberNakupov, TryCast(pol, tParagonPol)?.VyberNakupov)
        ' All is True on an empty list as well, so an empty existing selection also stops here.
        If nakupy IsNot Nothing AndAlso nakupy.All(Function(nakup) nakup.StavNakupu IsNot Nothing AndAlso nakup.StavNakupu.Mnozstvo = nakup.Mnozstvo) Then Return ' ak všetky nákupy v pol. sú výdané celé naplnom, netreba nič robiť
        ' The old selection is cleared before the service check, so it is dropped even when the
        ' dialog is not offered.
        If TypeOf pol Is tPolFS Then CType(pol, tPolFS).VyberNakupov = Nothing
        If TypeOf pol Is tParagonPol Then CType(pol, tParagonPol).VyberNakupov = Nothing
        If Not NakupySluzba.Zapnute(pol.Uow) Then Return
        Dim zakaznik = ZakaznikNakupu(pol)
        If zakaznik Is Nothing Then Return
        ' Opens the dialog only if the card has a reservation with positive quantity whose
        ' Odberatel ICO equals the customer's ICO.
        If NakupySluzba.Nakupy(pol.SkladKarta).Any(Function(nakup) nakup.Mnozstvo > 0 AndAlso nakup.Odberatel IsNot Nothing AndAlso nakup.Odberatel.ICO = zakaznik.ICO) Then
            OtvorVyberNakupov(pol)
        End If
    End Sub

    ''' <summary>
    ''' Collects shop items whose card, or the card's OrigKarta, has a positive reservation for the
    ''' document organisation's ICO. The user is asked once, then the dialog opens for each item in
    ''' list order.
    ''' </summary>
    Private Sub PonukniNakupyHromadne()
        Dim fs = TryCast(ParentDoklad, tDokladFS)
        If fs IsNot Nothing AndAlso fs.Organizacia IsNot Nothing AndAlso NakupySluzba.Zapnute(fs.Uow) Then
            Dim polozky = fs.Polozky.OfType(Of tPolFS).Where(Function(pol) pol.SkladKarta IsNot Nothing AndAlso
                    ((NakupySluzba.Nakupy(pol.SkladKarta).Any(Function(nakup) nakup.Mnozstvo > 0 AndAlso nakup.Odberatel.ICO = fs.Organizacia.ICO)) OrElse ' existuje nejaka rezervacia
                    (pol.SkladKarta.OrigKarta IsNot Nothing AndAlso NakupySluzba.Nakupy(pol.SkladKarta.OrigKarta).Any(Function(nakup) nakup.Mnozstvo > 0 AndAlso nakup.Odberatel.ICO = fs.Organizacia.ICO)))
                ).ToList
            ' AndAlso skips the question entirely when no item matched.
            If polozky.Count > 0 AndAlso Info.Yn("Pridané položky majú zákaznícke rezervácie. Otvoriť ich výber?") Then
                For Each pol In polozky
                    OtvorVyberNakupov(pol)
                Next
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The quantity before the unit switch is kept in OldKusy, with DBNull taken as 0, so
    ''' SetCalcEditKusyBinding can write it into the newly bound field. AktualizujMJ is posted with
    ''' BeginInvoke so it runs after the lookup finishes its change. It is not posted at all while
    ''' BeziZmenaKarty is set.
    ''' </summary>
    Private Sub pbLookUpEditMJ_EditValueChanged(sender As Object, e As EventArgs) Handles pbLookUpEditMJ.EditValueChanged

        'Ulozenie povodnej hodnoty kusov
        If Me.IsDisposed Then Exit Sub
        If IsDBNull(pbCalcEditKusy.EditValue) Then
            OldKusy = 0
        Else
            OldKusy = CType(pbCalcEditKusy.EditValue, Decimal)
        End If
        'Sleduje sa kvôli BeziZmenaKarty
        If BeziZmenaKarty = False Then BeginInvoke(New InvokeDelegate(AddressOf AktualizujMJ))
    End Sub

    ''' <summary>
    ''' The summary is refreshed after validation completes, not during it.
    ''' </summary>
    Private Sub pbCalcEditKusyMJ_Validating(sender As Object, e As CancelEventArgs) Handles pbCalcEditKusyMJ.Validating
        BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))
    End Sub

    ''' <summary>
    ''' pDefaultMJ overrides the catalog default only when it carries an MJ. ZKatalogu takes the
    ''' catalog from EditPolozka.Katalog instead of the stock card, so a unit can be chosen before a
    ''' card exists.
    ''' </summary>
    Private Sub NastavMJ(Init As Boolean, pDefaultMJ As tMjPV, Optional ZKatalogu As Boolean = False)
        ' Without a stock card and outside catalog mode, the lookup is cleared and nothing else is
        ' set.
        If EditPolozka.SkladKarta Is Nothing And Not ZKatalogu Then
            pbLookUpEditMJ.EditValue = Nothing
            Exit Sub
        End If

        Dim ZoznamMJ As List(Of MJPVforList)
        Dim DefaultMJ As tMjPV = Nothing
        Dim Katalog As tKatalog
        If ZKatalogu Then
            Katalog = EditPolozka.Katalog
        Else
            Katalog = EditPolozka.SkladKarta.Katalog
        End If
        Dim PovolitZmenuMenu As Boolean = False
        ' The lookup receives a list only with a stock card, or in catalog mode with a catalog;
        ' otherwise its DataSource stays Nothing.
        If EditPolozka.SkladKarta Is Nothing = False Then PovolitZmenuMenu = True Else If ZKatalogu = True And EditPolozka.Katalog Is Nothing = False Then PovolitZmenuMenu = True

        'jednotky pre editovany prvok je treba nastavovat vzdy
        If EditPolozka.DokladFenrevel.TpohVydaj Then
            ' Issue documents use the catalog's issue units and default; all others use the
            ' receipt ones.
            ZoznamMJ = Katalog.VydajoveMJAll
            DefaultMJ = Katalog.VydajovaMJ
        Else
            ZoznamMJ = Katalog.PrijmoveMJAll
            DefaultMJ = Katalog.PrijmovaMJ
        End If

        ' Specialna uprava pre PrijemF

        If EditPolozka.DokladFenrevel.Tpoh = tDokladFenrevel.eTpohDoklad.Sklad_PrijemF Then DefaultMJ = Nothing

        If Not pDefaultMJ Is Nothing Then
            If Not pDefaultMJ.MJ Is Nothing Then DefaultMJ = pDefaultMJ
        End If

        ' Non-stock cards replace the list with all units. Stock cards may get extra entries with
        ' MJpv Nothing under Tallafen, or the item's own MJ under ObrarelCentrala when it differs
        ' from the catalog MJ.
        If Katalog.Charakter = eCharakterKarty.Neskladová Then
            ZoznamMJ = Katalog.VsetkyMJPreNeskladove
        Else
            'Tallafen doplni MJ podla sortimentu
            If AplikaciaDataEcoSun.SpolocneAppData.Tallafen Then
                PridajTallafenMJ(ZoznamMJ, "ks")
                PridajTallafenMJ(ZoznamMJ, "kg")
            End If
            If AplikaciaDataEcoSun.SpolocneAppData.ObrarelCentrala Then
                If (Not EditPolozka.MJ Is Nothing) AndAlso Not EditPolozka.MJ Is EditPolozka?.Katalog?.MJ Then PridajTallafenMJ(ZoznamMJ, EditPolozka.MJ.Kod)
            End If
        End If

        If Not pbLookUpEditMJ Is Nothing Then
            ' Resetting to Nothing first makes sure a stale list is not kept when change is not
            ' allowed.
            pbLookUpEditMJ.Properties.DataSource = Nothing
            If (PovolitZmenuMenu = True) Then
                pbLookUpEditMJ.Properties.DataSource = ZoznamMJ
            End If
            ' A default is picked only outside Init and edit mode, and only when the item has no
            ' MJ yet.
            If Not (Init Or EditMod = EditMod.eEdit) Then
                If EditPolozka.MJ Is Nothing Then

                    pbLookUpEditMJ.EditValue = Nothing

                    If PovolitZmenuMenu Then
                        If ZoznamMJ.Count > 0 Then
                            If DefaultMJ Is Nothing Then
                                ' Order of choice: DefaultMJ, then the first Sustava entry, then
                                ' the first entry. Example: [ks Ostatna, bal Sustava] with no
                                ' default gives bal.
                                Dim Temp = ZoznamMJ.Where(Function(x) x.MJpv IsNot Nothing AndAlso x.MJpv.Typ = eTypMJ.Sustava).FirstOrDefault
                                If Temp Is Nothing Then
                                    pbLookUpEditMJ.EditValue = ZoznamMJ(0).MJ
                                Else
                                    pbLookUpEditMJ.EditValue = Temp.MJ
                                End If
                            Else
                                pbLookUpEditMJ.EditValue = DefaultMJ.MJ
                            End If
                        End If
                    End If
                End If
            End If
            If Not pbLookUpEditMJ.Properties.DataSource Is Nothing Then
                ' Syncs MJPV with the list entry whose MJ Oid equals the editor value. The loop
                ' does not stop, so the last match wins.
                For Each xMJ As MJPVforList In CType(pbLookUpEditMJ.Properties.DataSource, List(Of MJPVforList))
                    If DataSpolFun.MaHodnotu(pbLookUpEditMJ.EditValue) Then
                        If CType(pbLookUpEditMJ.EditValue, tMJ).Oid = xMJ.MJ?.Oid Then
                            EditPolozka.MJPV = xMJ.MJpv
                        End If
                    End If
                Next
                ' After loading, an empty editor with a non-empty list falls back to the first
                ' entry and its MJpv.
                If Loaded = True AndAlso CType(pbLookUpEditMJ.Properties.DataSource, List(Of MJPVforList)).Count > 0 Then
                    If DataSpolFun.MaHodnotu(pbLookUpEditMJ.EditValue) = False Then
                        pbLookUpEditMJ.EditValue = CType(pbLookUpEditMJ.Properties.DataSource, List(Of MJPVforList))(0).MJ
                        EditPolozka.MJPV = CType(pbLookUpEditMJ.Properties.DataSource, List(Of MJPVforList))(0).MJpv
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub PridajTallafenMJ(ZoznamMJ As List(Of MJPVforList), mj As String)
        ' Looks the code up in the edit unit of work with trimmed lower-case matching. It is added
        ' only if no entry already has the same Oid.
        Dim mjx As tMJ = (From m In New XPQuery(Of tMJ)(EditUnitOfWork) Where m.Kod.Trim.ToLower = mj Select m).FirstOrDefault
        If Not mjx Is Nothing Then
            Dim IsMJExist = (From x In ZoznamMJ Where x.MJ.Oid = mjx.Oid).Any
            If IsMJExist = False Then ZoznamMJ.Add(New MJPVforList With {.MJ = mjx, .MJpv = Nothing})
        End If
    End Sub

    ''' <summary>
    ''' Runs deferred from the lookup change. It sets MJPV, then MJ, reprices after load and commits
    ''' the edit so the bindings see the new unit.
    ''' </summary>
    Private Sub AktualizujMJ()
        'priradime odpovedajucu MJ/MJPV v EditPolozka.SkladKarta.Katalog.Prijmove/Vydajove
        If Not pbLookUpEditMJ.Properties.DataSource Is Nothing Then
            If DataSpolFun.MaHodnotu(pbLookUpEditMJ.EditValue) Then
                ' An entry without MJ resets MJPV to Nothing and the scan goes on; a match by Oid
                ' sets MJPV and ends the scan.
                For Each xMJ As MJPVforList In CType(pbLookUpEditMJ.Properties.DataSource, Object)
                    If Not xMJ.MJ Is Nothing Then
                        If CType(pbLookUpEditMJ.EditValue, tMJ).Oid = xMJ.MJ.Oid Then
                            EditPolozka.MJPV = xMJ.MJpv
                            Exit For
                        End If
                    Else
                        EditPolozka.MJPV = Nothing
                    End If
                Next
            End If
        End If

        EditPolozka.MJ = CType(IIf(DataSpolFun.MaHodnotu(pbLookUpEditMJ.EditValue), pbLookUpEditMJ.EditValue, Nothing), tMJ)
        If Loaded Then
            EditPolozka.NastavCenuPodlaMJ()
        End If

        Me.BindingContext(EditCollection).EndCurrentEdit()

        'Zobrazovat pocet v MJ alebo v jednotkach?

        If EditPolozka.MJPV Is Nothing OrElse EditPolozka.MJPV.Typ = eTypMJ.Ostatna Then
            'defaukt
            SetCalcEditKusyBinding(GetPv())
            ' With no MJPV, or an Ostatna one, the main editor binds to GetPv(). The second editor
            ' binds to GetPvMJ() for Ostatna and to GetPv() otherwise. Any other MJPV type binds
            ' the main editor to Balenie instead.
            If Not EditPolozka.MJPV Is Nothing AndAlso EditPolozka.MJPV.Typ = eTypMJ.Ostatna Then
                SetCalcEditKusyMjBinding(GetPvMJ())
            Else
                SetCalcEditKusyMjBinding(GetPv())
            End If
        Else
            SetCalcEditKusyMjBinding(GetPv())

            SetCalcEditKusyBinding("Balenie")

        End If

        ' This runs after the bindings are set, so it replaces the mask set in
        ' SetCalcEditKusyMjBinding, except under Tallafen.
        NastavMaskuNedelitelnaMJ()

        ' Visibility and recalculation wait for the load. The summary refresh does not.
        If Loaded Then NastavMJVisibility()
        If Loaded Then EditPolozka.PrepocetMJ(False)
        AktualizujSumar()

    End Sub

    Private Sub NastavMaskuNedelitelnaMJ()
        If pbCalcEditKusy IsNot Nothing Then
            ' A missing MJ gives Nothing, which falls to the quantity mask. Indivisible units take
            ' whole numbers only, except under Tallafen.
            If EditPolozka.MJ?.Nedelitelna And Not AplikaciaDataEcoSun.SpolocneAppData.Tallafen Then
                CType(pbCalcEditKusy.Properties, RepositoryItemTextEdit).Mask.EditMask = "n0"
            Else
                CType(pbCalcEditKusy.Properties, RepositoryItemTextEdit).Mask.EditMask = DajMaskuMnozstva()
            End If
        End If
        ' Under Tallafen the second editor keeps the mask SetCalcEditKusyMjBinding set from MJ.
        ' Otherwise the mask follows the MJPV's ReferencnaMJ.
        If pbCalcEditKusyMJ IsNot Nothing And Not AplikaciaDataEcoSun.SpolocneAppData.Tallafen Then
            If EditPolozka.MJPV?.ReferencnaMJ?.Nedelitelna Then
                CType(pbCalcEditKusyMJ.Properties, RepositoryItemTextEdit).Mask.EditMask = "n0"
            Else
                CType(pbCalcEditKusyMJ.Properties, RepositoryItemTextEdit).Mask.EditMask = DajMaskuMnozstva()
            End If
        End If
    End Sub

    Private Sub SetCalcEditKusyBinding(Pole As String)
        ' Assumes the editor has a binding at index 0, and does nothing when it is already bound
        ' to the field. Example: switching to Balenie with 12 typed writes 12 into Balenie once
        ' loaded.
        If pbCalcEditKusy.DataBindings(0).BindingMemberInfo.BindingField = Pole Then Exit Sub
        pbCalcEditKusy.DataBindings.Remove(pbCalcEditKusy.DataBindings(0))
        BindXpoTextEdit(pbCalcEditKusy, Pole)

        If Loaded Then EditPolozka.SetMemberValue(Pole, OldKusy)

    End Sub

    Private Sub SetCalcEditKusyMjBinding(Pole As String)
        ' The second editor is optional. Unlike the main editor, its rebinding carries no OldKusy
        ' value over.
        If pbCalcEditKusyMJ Is Nothing Then Exit Sub

        ' The mask is also the display format, so the n0 or quantity mask set below controls how
        ' the value is shown.
        CType(pbCalcEditKusyMJ.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True

        If pbCalcEditKusyMJ.DataBindings(0).BindingMemberInfo.BindingField <> Pole Then
            pbCalcEditKusyMJ.DataBindings.Remove(pbCalcEditKusyMJ.DataBindings(0))
            BindXpoTextEdit(pbCalcEditKusyMJ, Pole)
        End If

        'nastavenie masky pri nedelitelnej MJ
        If EditPolozka.MJ?.Nedelitelna Then
            CType(pbCalcEditKusyMJ.Properties, RepositoryItemTextEdit).Mask.EditMask = "n0"
        Else
            CType(pbCalcEditKusyMJ.Properties, RepositoryItemTextEdit).Mask.EditMask = DajMaskuMnozstva()
        End If

    End Sub

    ''' <summary>
    ''' Clears the three labels, then rebuilds them from the card's catalog, the MJPV and the active
    ''' price editor.
    ''' </summary>
    Private Sub AktualizujMJtext()
        Dim NoteZa As String = ""
        Dim NofeX As String = ""

        SetLabelText(plblMJ, "")
        SetLabelText(plblZaMj, "")
        SetLabelText(plblZaMjZah, "")

        'Nasleduje v katalogu aj zobrazovanie MJ - ak je tam (pocet MJ v MJ) <> 1 - pripad napr. Vrecia 25 kg

        If EditPolozka.SkladKarta?.Katalog?.GetPocetMJ <> 1 Then
            NoteZa = String.Format(" za {0} {1}", EditPolozka.SkladKarta.Katalog.GetPocetMJ, If(EditPolozka.SkladKarta.Katalog?.MJ?.Kod, ""))
            NofeX = String.Format(" (x {0} {1})", EditPolozka.SkladKarta.Katalog.GetPocetMJ, If(EditPolozka.SkladKarta.Katalog?.MJ?.Kod, ""))
            If AktivnyEditCeny() Is pbCalcEditCena Or AktivnyEditCeny() Is pbCalcEditCenaDPH Then
                SetLabelText(plblZaMj, NoteZa)
            Else
                SetLabelText(plblZaMjZah, NoteZa)
            End If
        End If

        If Not EditPolozka.MJPV Is Nothing Then
            SetLabelText(plblMJ, String.Format("{0}", EditPolozka.SkladKarta?.Katalog.MJ?.Kod))

            ' Ostatna labels the price with the MJPV's own unit, e.g. "za vrece (x 25 kg)". Other
            ' types use the catalog base unit.
            If EditPolozka.MJPV.Typ = eTypMJ.Ostatna Then
                If AktivnyEditCeny() Is pbCalcEditCena Or AktivnyEditCeny() Is pbCalcEditCenaDPH Then
                    SetLabelText(plblZaMj, "za " & EditPolozka.MJPV.MJ.Kod & NofeX)
                Else
                    SetLabelText(plblZaMjZah, "za " & EditPolozka.MJPV.MJ.Kod & NofeX)
                End If
            Else
                If AktivnyEditCeny() Is pbCalcEditCena Or AktivnyEditCeny() Is pbCalcEditCenaDPH Then
                    SetLabelText(plblZaMj, "za " & EditPolozka.SkladKarta?.Katalog.MJ?.Kod & NofeX)
                Else
                    SetLabelText(plblZaMjZah, "za " & EditPolozka.SkladKarta?.Katalog.MJ?.Kod & NofeX)
                End If
            End If
        End If
        'viacnasobok
        If CType(AktivnyEditCeny(), bCalcEditPC)?.Properties.Buttons.Count > 1 Then
            If Not EditPolozka.MJPV Is Nothing Then
                AktivnyEditCeny.btnCenaZaBalenie.Visible = True
            Else
                AktivnyEditCeny.btnCenaZaBalenie.Visible = False
            End If
        End If


    End Sub

    Private Sub NastavMJVisibility()
        ' No MJPV hides the second editor. Ostatna shows it, enabled only when ZadavatObeMJ is
        ' set. Other types show it, enabled unless Sustava.
        If EditPolozka?.MJPV Is Nothing OrElse EditPolozka?.MJPV.Typ = eTypMJ.Ostatna Then
            If Not pLayEditKusyMJ Is Nothing Then
                If EditPolozka?.MJPV Is Nothing Then
                    pLayEditKusyMJ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Else
                    pLayEditKusyMJ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    pbCalcEditKusyMJ.Enabled = False
                    If EditPolozka.MJPV.ZadavatObeMJ Then pbCalcEditKusyMJ.Enabled = True
                End If
            End If
        Else
            pLayEditKusyMJ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            pbCalcEditKusyMJ.Enabled = Not EditPolozka.MJPV.Typ = eTypMJ.Sustava
        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposes the designer component container before the base form releases its own
        ' resources.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
