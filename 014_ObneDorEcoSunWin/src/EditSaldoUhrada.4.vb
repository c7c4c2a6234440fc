' Edits a payment on a balance item. It recomputes the remaining amounts, decides which editors
' are usable from the payment form and any linked documents, and opens cash-register or
' cash-journal documents that back the payment. Changing the payment form runs NastavEnabled and
' GetDisabled. Choosing a register leads to VytvorPokladnicnyDoklad or VytvorPenaznyDennikDoklad,
' which open a child editor on the form's own unit of work; OtvorPenaznyDennik then copies the
' result into dwn and ends with PrepocitajSumy. Exchange-rate edits queue PocitajUhradu through
' BeginInvoke, and further helpers issue a fiscal receipt and offer an advance invoice.
Option Strict Off

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms
Imports ObneDor.Fw.Win.Const
Imports ObneDor.Fw.Win.Enums
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Win.Shop

Partial Public Class EditSaldoUhrada
    Inherits _frmEditDetail
    Implements iFiscalEcoSunForm


    ''' <summary>
    ''' Recomputes the remaining amount in domestic and foreign currency, then shows and binds the
    ''' correcting-entry (KR) group or hides and unbinds it, depending on whether EditSaldoKR
    ''' exists.
    ''' </summary>
    Private Sub PrepocitajSumy()
        ' An empty payment counts as 0, so prescribed 100, paid so far 30 and payment 50 give 20,
        ' and an empty payment gives 70.
        BCalcEditRozdiel.EditValue = BCalcEditPredpis.EditValue - BCalcEditDoterazUhradene.EditValue - (If(DataSpolFun.MaHodnotu(BCalcEditUhrada.EditValue), BCalcEditUhrada.EditValue, 0))
        BCalcEditRozdielCM.EditValue = BCalcEditPredpisCM.EditValue - BCalcEditDoterazUhradeneCM.EditValue - (If(DataSpolFun.MaHodnotu(BCalcEditUhradaCM.EditValue), BCalcEditUhradaCM.EditValue, 0))
        AktualizujKR()
        If EditSaldoKR IsNot Nothing Then
            If Me.EditSaldo.CudziaMena Then
                ' Editors are bound only while they have no binding yet, so repeated recalculation
                ' does not stack duplicate bindings; the else branch clears them so a later
                ' EditSaldoKR can be bound afresh.
                If BLookUpEditDruhKR.DataBindings.Count = 0 Then
                    BindXpoLookupView(BLookUpEditDruhKR, "Druh", GetView(Of tDruhUctDokladu)(), BindProperty(NameOf(tSaldoPol.DruhDokladu)), New String() {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, EditSaldoKR, 0, -1, NameOf(bLookUpEditBase.EditValue))
                    BindXpoTextEdit(BTextEditCisloKR, NameOf(tSaldoPol.CisloDokladu), EditSaldoKR, EditSaldoKR, False)
                    ' Under JU the account editor binds the movement classification by its Oid;
                    ' otherwise it binds an analytic account filtered by DajCriteriaAnalytUcet.
                    If IsJU Then
                        BindXpoLookupView(BLookUpEditUcetKR, NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), GetView(Of tPohybCleneniePenaznyDennik)(), NameOf(tSaldoPol.PohybClenenieOid), New String() {NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), NameOf(tPohybCleneniePenaznyDennik.NazovPohybu)}, EditSaldoKR, 0, -1, NameOf(bLookUpEditBase.EditValue))
                    Else
                        BindXpoLookupView(BLookUpEditUcetKR, NameOf(tSaldoPol.Ucet), GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet()), BindProperty(NameOf(tSaldoPol.Ucet)), {NameOf(tUcetAnalytika.Ucet), NameOf(tUcetAnalytika.Nazov)}, EditSaldoKR, 0, -1, NameOf(bLookUpEditBase.EditValue))
                    End If
                    BindXpoLookupView(BLookUpEditHSKR, tHS.Fields.Cislo.PropertyName, GetView(Of tHS)(), BindProperty(NameOf(tSaldoPol.HS)), {tHS.Fields.Cislo.PropertyName, tHS.Fields.Nazov.PropertyName}, EditSaldoKR, 0, -1, NameOf(bLookUpEditBase.EditValue))
                    BindXpoTextEdit(BCalcEditKR, NameOf(tSaldoPol.Uhrada), EditSaldoKR, EditSaldoKR, False)
                    BCalcEditKR.NastavZaokruhlenie(eZaokruhlenie.NaDveDesatinne, "")
                End If
            End If
            grpKR.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            grpKR.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            ' Clearing every KR binding keeps hidden editors from writing into a correcting item
            ' that no longer applies.
            BLookUpEditDruhKR.DataBindings.Clear()
            BLookUpEditUcetKR.DataBindings.Clear()
            BLookUpEditHSKR.DataBindings.Clear()
            BCalcEditKR.DataBindings.Clear()
            BTextEditCisloKR.DataBindings.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Ignored until the form has loaded, so initial data binding does not trigger a recalculation.
    ''' </summary>
    Private Sub ButtonEditKurz_Validated(sender As Object, e As EventArgs) Handles ButtonEditKurz.Validated

        If Not Loaded Then
            Return
        End If
        ' Marks the exchange rate as the value that drives the foreign-currency conversion before
        ' the payment is recalculated.
        ZdrojPrepoctuCM = eZdrojPrepoctuCM.Kurz
        ' BeginInvoke defers PocitajUhradu until the current validation event has finished.
        BeginInvoke(New PrepUhradyInvokeDelegate(Function() PocitajUhradu()))

    End Sub

    Private Sub ButtonEditKurz_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEditKurz.EditValueChanged
        ' While the user is still typing the value is not final, so nothing is written or
        ' recalculated until the editor closes.
        If ButtonEditKurz.IsEditorActive Then
            Return
        End If
        ' Pushes the new rate into the bound object before PocitajUhradu reads it; this requires
        ' the editor to have at least one binding.
        ButtonEditKurz.DataBindings(0).WriteValue()

        If Not Loaded Then
            Return
        End If
        ZdrojPrepoctuCM = eZdrojPrepoctuCM.Kurz

        Try
            ' Any exception raised while queuing the recalculation is discarded.
            BeginInvoke(New PrepUhradyInvokeDelegate(Function() PocitajUhradu()))

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Refreshes editability, then flags a missing register as a critical error when the payment
    ''' form is cash (HOT), unless NerobValidaciu suppresses the check.
    ''' </summary>
    Private Sub bIcbFormaUhrady_EditValueChanged(sender As Object, e As EventArgs) Handles bIcbFormaUhrady.EditValueChanged
        NastavEnabled()
        ' The previous error mark is removed first so it disappears once the form is no longer
        ' cash or a register has been picked.
        ExtensionsControl.NastavCervenyErrorKruzokSBielymKrizikom_Zrus(BLookUpEditPokladna)
        If (DataSpolFun.MaHodnotu(bIcbFormaUhrady.EditValue) AndAlso CInt(bIcbFormaUhrady.EditValue) = eFormaUhrady.HOT) Then
            If Not DataSpolFun.MaHodnotu(BLookUpEditPokladna.EditValue) Then
                If Not NerobValidaciu Then
                    ExtensionsControl.NastavCervenyErrorKruzokSBielymKrizikom(BLookUpEditPokladna, String.Format("Pri forme úhrady ""{0}"" musí byť zvolená pokladňa v kolónke ""{1}""", EnumHelper.GetDescription(eFormaUhrady.HOT), Me.layZapisatDoPokladne.Text), DXErrorProvider.ErrorType.Critical)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets enabled and read-only states of the payment editors; later statements deliberately
    ''' override earlier ones, so the order of the blocks decides the final state.
    ''' </summary>
    Private Sub NastavEnabled()
        Dim hodnotyZakazane As Boolean = GetDisabled()
        Dim fu As eFormaUhrady
        Dim juagenda As eJUagenda
        If DataSpolFun.MaHodnotu(bIcbFormaUhrady.EditValue) Then
            fu = CInt(bIcbFormaUhrady.EditValue)

            ' Under JU the register lookup's XPView is filtered to the agenda that matches the
            ' payment form, and the filter is changed only while the values are editable.
            If IsJU Then
                juagenda = DajJuAgenduEnum(fu)
                If Not hodnotyZakazane Then
                    CType(BLookUpEditPokladna.Properties.DataSource, XPView).Criteria = GetCriteriaJuAgenda(juagenda)
                End If

                BLookUpEditPokladna.Enabled = Not hodnotyZakazane
            Else
                ' Outside JU a register can be chosen only for cash payments.
                BLookUpEditPokladna.Enabled = CInt(bIcbFormaUhrady.EditValue) = eFormaUhrady.HOT
            End If

            BDateEditDatum.Enabled = Not hodnotyZakazane
            BLookUpEditDruh.Enabled = Not hodnotyZakazane
            BTextEditCisloUhrady.Enabled = Not hodnotyZakazane
            BLookUpEditUcet.Enabled = Not hodnotyZakazane
            BLookUpEditHS.Enabled = Not hodnotyZakazane
            ' With Efn set, document type, number, account and HS stay editable even when the
            ' other values are locked.
            If AplikaciaData.SpolocneAppData.Efn Then
                BLookUpEditDruh.Enabled = True
                BTextEditCisloUhrady.Enabled = True
                BLookUpEditUcet.Enabled = True
                BLookUpEditHS.Enabled = True
            End If

            BSearchLookUpEditZakazka.Enabled = Not hodnotyZakazane
            bCheckButtonZadavatVMene.Enabled = Not hodnotyZakazane

            ' For a foreign-currency item this block leaves the rate editor's state unchanged.
            If dwn.CudziaMena = False Then
                ButtonEditKurz.Enabled = Not hodnotyZakazane

            End If
            BCalcEditUhrada.Properties.ReadOnly = hodnotyZakazane
            BCalcEditUhradaCM.Properties.ReadOnly = hodnotyZakazane


        End If

        If AplikaciaData.SpolocneAppData.Moduly.Ju Then
            ' In edit mode for a 102 or 203 document that already has a linked journal or cash
            ' item, the amount is unlocked again; outside JU only while the cash document is not
            ' yet filed (Zaradeny).
            If EditMod = EditMod.Edit AndAlso JeDoklad102alebo203() AndAlso PenaznyDennikPol IsNot Nothing Then
                BCalcEditUhrada.Properties.ReadOnly = False
            End If
        Else
            If EditMod = EditMod.Edit AndAlso JeDoklad102alebo203() AndAlso PokladnicnyDokladPol IsNot Nothing Then
                If Not PokladnicnyDokladPol.PokladnaDoklad.Zaradeny Then
                    BCalcEditUhrada.Properties.ReadOnly = False
                End If
            End If
        End If

        ' Glyph buttons tagged 1 or 2 appear only once a journal or cash item is linked, and
        ' button 2 is disabled when editing a 102 or 203 document.
        For Each b As EditorButton In BLookUpEditPokladna.Properties.Buttons
            If b.Kind = ButtonPredefines.Glyph AndAlso (CInt(b.Tag) = 1 OrElse CInt(b.Tag) = 2) Then
                b.Visible = PokladnicnyDokladPol IsNot Nothing OrElse PenaznyDennikPol IsNot Nothing
            End If

            If EditMod = EditMod.Edit AndAlso JeDoklad102alebo203() AndAlso b.Kind = ButtonPredefines.Glyph AndAlso CInt(b.Tag) = 2 Then
                b.Enabled = False

            End If
        Next

        ' A linked item fixes the register; the payment form can change only while no register is
        ' selected.
        BLookUpEditPokladna.Properties.ReadOnly = PokladnicnyDokladPol IsNot Nothing OrElse PenaznyDennikPol IsNot Nothing
        bIcbFormaUhrady.Enabled = Not DataSpolFun.MaHodnotu(BLookUpEditPokladna.EditValue)

        ' When the payment comes from a document item, the register is locked; the payment form
        ' stays editable only for a tDennik item, and the rate is locked when the item uses the
        ' very same currency object as the balance.
        If DokladPol IsNot Nothing Then

            If TypeOf DokladPol IsNot tDennik Then
                bIcbFormaUhrady.Enabled = False
            End If

            BLookUpEditPokladna.Enabled = False

            If DokladPol.Mena Is EditSaldo.Mena Then
                ButtonEditKurz.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps a payment form to the JU agenda whose registers may be offered: cash (HOT) goes to
    ''' Pokladna, DOB, PP, Inkaso, ZAP and ZauctPreddavku go to FakturyPrijate, and any other form
    ''' goes to PenaznyDennik.
    ''' </summary>
    Private Function DajJuAgenduEnum(forma As eFormaUhrady) As eJUagenda
        Select Case forma
            Case eFormaUhrady.DOB
                Return eJUagenda.FakturyPrijate
            Case eFormaUhrady.HOT
                Return eJUagenda.Pokladna
            Case eFormaUhrady.PP
                Return eJUagenda.FakturyPrijate
            Case eFormaUhrady.Inkaso
                Return eJUagenda.FakturyPrijate
            Case eFormaUhrady.ZAP
                Return eJUagenda.FakturyPrijate
            Case eFormaUhrady.ZauctPreddavku
                Return eJUagenda.FakturyPrijate
        End Select

        Return eJUagenda.PenaznyDennik
    End Function

    ''' <summary>
    ''' Returns True when the payment values must stay locked: a source document item exists, an
    ''' externally created payment is being edited (this also disables the payment form), or a cash
    ''' payment already has a register.
    ''' </summary>
    Private Overloads Function GetDisabled() As Boolean
        Dim result As Boolean = False

        If DokladPol IsNot Nothing Then
            result = True
        ElseIf EditMod = EditMod.Edit And dwn.UhradaZvonku Then
            bIcbFormaUhrady.Enabled = False
            result = True
        ElseIf DataSpolFun.MaHodnotu(bIcbFormaUhrady.EditValue) AndAlso (CInt(bIcbFormaUhrady.EditValue) = eFormaUhrady.HOT And DataSpolFun.MaHodnotu(BLookUpEditPokladna.EditValue)) Then
            result = True
        End If

        Return result
    End Function

    ''' <summary>
    ''' Offers to create an advance invoice for the current payment, but only when the
    ''' advance-invoice offer, the Fenrevel module and its invoice and balance settings are all on
    ''' and the company is a VAT payer.
    ''' </summary>
    Private Sub PreddavkovaFaktura()
        Dim aplikacia As AplikaciaDataEcosun = DirectCast(AplikaciaData, AplikaciaDataEcosun)

        If Not (aplikacia.Nastavenia.GlobalOasis.PonuknutPreddavkovuFakturu AndAlso
                aplikacia.SpolocneAppData.Moduly.Fenrevel AndAlso aplikacia.Nastavenia.Global.FenrevelModulyFaktury AndAlso
                aplikacia.Nastavenia.Global.FenrevelModulySaldo) OrElse aplikacia.PlatcaDPH = False Then
            Return
        End If

        Dim typ As eTpoh
        Dim polozka As tSaldoPol = dwn
        ' Applies only to a payment with a nonzero amount for the advance that is not already an
        ' advance and is not marked NeponukatDoPreddavku.
        If polozka IsNot Nothing AndAlso polozka.Saldo IsNot Nothing AndAlso polozka.Typ = eSaldoPolTyp.Úhrada AndAlso polozka.SumaPrePreddavok <> 0 AndAlso polozka.Preddavok = False Then
            If polozka.NeponukatDoPreddavku Then
                Return
            End If

            Dim doklad As String
            ' Receivables produce an issued advance invoice (PDFV) and payables a received one
            ' (PDFD); any other balance type ends without asking.
            Select Case polozka.Saldo.Typ
                Case eTypNorritec.Pohľadávky
                    typ = eTpoh.PDFV
                    doklad = "vystavenú"
                Case eTypNorritec.Záväzky
                    typ = eTpoh.PDFD
                    doklad = "došlú"
                Case Else
                    Return
            End Select

            If Not Info.Yn({String.Format("Chcete vytvoriť preddavkovú faktúru {0}?", doklad)}) Then
                Return
            End If


            If MostikyWinEcosun.Instance.MostikFenrevel.VytvorPreddavkovuFakturu(AplikaciaWin, polozka, typ, Me) Then
                ' After a successful creation the item is reloaded from the unit of work so the
                ' form shows what the creation changed.
                EditUnitOfWork.Reload(polozka, False)
            End If


        End If

    End Sub

    ''' <summary>
    ''' Issues a fiscal receipt for a payment through the SHOP register, using application data
    ''' built for the current year and month and a fresh unit of work on that data.
    ''' </summary>
    Private Sub UhradaCezParagon(Uhrada As tSaldoPol)
        Dim aw As AplikaciaWinEcoSun = DirectCast(DatoveFunkcieEcosun.VytvorAppDataPodlaRokuAObdobia(AplikaciaData, DateAndTime.Year(Now), DateAndTime.Month(Now), AplikaciaData.ROT.Aplikacia).odkazAplikaciaWin, AplikaciaWinEcoSun)
        Dim ad As AplikaciaDataEcosun = DirectCast(aw.AplikaciaData, AplikaciaDataEcosun)
        Dim uow As New UnitOfWorkEcoSun(ad)

        Dim paragon As tParagon

        ' An existing receipt is looked up first in the payment's own unit of work and then in the
        ' new one; a closed receipt blocks the whole operation.
        If Not ExtensionsGuid.IsEmpty(Uhrada.ParagonOid) Then
            paragon = CType(Uhrada.Uow, UnitOfWorkSun).FindObjectByOid(Of tParagon)(Uhrada.ParagonOid, False)
            If paragon Is Nothing Then
                paragon = CType(uow, UnitOfWorkSun).FindObjectByOid(Of tParagon)(Uhrada.ParagonOid, False)
            End If

            If paragon IsNot Nothing Then
                If paragon.Stav = eDiagramStav.Uzavrety Then
                    Info.Zakaz("Paragón už je uzavretý")
                    Return
                End If
            End If
        End If

        If Not FiscalInicializacia() Then
            Info.Zakaz("Nepodarilo sa inicializovať SHOP pokladňu")
            Return
        Else
            Dim storno = uPanelGridSaldoPol.DajStornoInfoPriHotovostnychUhradach(aw, Uhrada)

            ' The receipt is committed, its Oid is stored on the payment and committed, and only
            ' then is the follow-up action called with that Oid and the same unit of work.
            paragon = Fiscal.VratParagonUhradaFaktury(uow, Uhrada, storno)
            paragon.SaveAndCommit()
            Uhrada.ParagonOid = paragon.Oid
            Uhrada.SaveAndCommit()

            MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(AplikaciaWin, eVolbyNaAplikacii.SpracovatNaformatovanyPoklDopladDokladNaFormatovanyPD, New MostikParams With {
                .ParagonOid = Uhrada.ParagonOid,
                .PomocnyObjekt = uow
            })

        End If

    End Sub

    ''' <summary>
    ''' Pending control edits are ended first so the chosen register and the payment fields are
    ''' current before a new journal document is opened.
    ''' </summary>
    Private Sub VytvorPenaznyDennikDoklad()
        Me.BindingContext(EditCollection).EndCurrentEdit()
        If DataSpolFun.MaHodnotu(BLookUpEditPokladna.EditValue) Then
            If PenaznyDennikPol Is Nothing Then
                Dim pokladna As tAgendaPenaznyDennik = DirectCast(BLookUpEditPokladna.EditValueObject, tAgendaPenaznyDennik)
                ' The child editor inserts without committing and shares this form's unit of work,
                ' so the new document is saved or discarded together with the payment.
                Dim edp As New EditDetailParametre
                With edp
                    .AplikaciaWin = Me.AplikaciaWin
                    .EditMod = EditMod.Insert

                    .EditObjectType = GetType(tPenaznyDennikDoklad)
                    .Commit = False
                    .Uow = Me.EditUnitOfWork
                    .UseMyUow = True
                End With

                dwn.Tabulka = GetType(tPenaznyDennik).ToString

                OtvorPenaznyDennik(edp, pokladna)
            End If
        End If

        ' Runs even when nothing was opened, so the editors reflect the register selection either
        ' way.
        NastavEnabled()

    End Sub

    ''' <summary>
    ''' Same flow as the journal variant, but for a cash-register document created from a tPokladna.
    ''' </summary>
    Private Sub VytvorPokladnicnyDoklad()
        Me.BindingContext(EditCollection).EndCurrentEdit()
        If DataSpolFun.MaHodnotu(BLookUpEditPokladna.EditValue) Then
            If PokladnicnyDokladPol Is Nothing Then
                Dim pokladna As tPokladna = DirectCast(BLookUpEditPokladna.EditValueObject, tPokladna)
                Dim edp As New EditDetailParametre
                With edp
                    .AplikaciaWin = Me.AplikaciaWin
                    .EditMod = EditMod.Insert

                    .EditObjectType = GetType(tPokladnicnyDoklad)
                    .Commit = False
                    .Uow = Me.EditUnitOfWork
                    .UseMyUow = True
                End With
                dwn.Tabulka = GetType(tPokladnicnyDokladPol).ToString
                OtvorPoklDoklad(edp, pokladna)
            End If
        End If
        NastavEnabled()

    End Sub

    ''' <summary>
    ''' Returns the given register, or falls back to the one on the cash-document editor already
    ''' open; yields Nothing when neither exists.
    ''' </summary>
    Private Function Pokladna(pokl As tPokladna) As tPokladna
        If pokl IsNot Nothing Then
            Return pokl
        End If

        Return EditPD?.EditObjectDoklad?.Pokladna
    End Function

    ''' <summary>
    ''' Journal counterpart: falls back to the agenda on the open journal editor's document.
    ''' </summary>
    Private Function Pokladna(pokl As tAgendaPenaznyDennik) As tAgendaPenaznyDennik
        If pokl IsNot Nothing Then
            Return pokl
        End If

        Return EditPenaznyDennik?.EditObjectDoklad?.AgendaDennik
    End Function

    ''' <summary>
    ''' Opens the journal editor for the payment and, on OK, takes the resulting journal item as the
    ''' payment's source.
    ''' </summary>
    Private Sub OtvorPenaznyDennik(edp As EditDetailParametre, Optional pokl As tAgendaPenaznyDennik = Nothing)
        ' A foreign-currency payment may go only to an agenda with no currency or with the same
        ' currency object; otherwise the draft is dropped, the register cleared and the table name
        ' restored from EditSaldo.
        If dwn.CudziaMena And pokl IsNot Nothing Then
            ' v pokladni mam ine meny
            If pokl.Mena IsNot Nothing AndAlso dwn.Mena IsNot pokl.Mena Then
                Info.Zakaz($"Úhrada môže byť zapísaná len do pokladne v mene {dwn.Mena?.KodMeny}")
                VymazPD()
                BLookUpEditPokladna.EditValue = Nothing
                dwn.Tabulka = Me.EditSaldo.Tabulka

                Return

            End If
        End If

        If Pokladna(pokl)?.Devizova AndAlso dwn.CudziaMena Then
            Me.EditPenaznyDennik = New EditPenaznyDennik(edp, True, pokl)
        Else
            Me.EditPenaznyDennik = New EditPenaznyDennik(edp, True, pokl)

        End If

        ' A new journal document defaults its VAT claim to a future period.
        If EditPenaznyDennik.EditObjectDoklad.NovyZaznam Then
            EditPenaznyDennik.EditObjectPol.UplatnenieDPH = eJuUplatnenieDPH.UDPH_Buduce_Obdobie
        End If

        If pokl IsNot Nothing Then
            Me.EditPenaznyDennik.EditObjectDoklad.AgendaDennik = pokl
            ' NovyPD records that a new document was started with this agenda, so a cancelled or
            ' empty result can be rolled back.
            NovyPD = True
        Else
            NovyPD = False
        End If

        ' This local variable hides the form member of the same name; Me.PenaznyDennikPol sets the
        ' member only after a successful dialog.
        Dim PenaznyDennikPol = EditPenaznyDennik.EditObjectPol
        Select Case EditPenaznyDennik.ShowDialog
            Case DialogResult.OK
                If PenaznyDennikPol Is Nothing Then
                    If NovyPD Then
                        VymazPD()
                        BLookUpEditPokladna.EditValue = Nothing
                        dwn.Tabulka = Me.EditSaldo.Tabulka
                    End If
                Else
                    ' The payment takes its amount from RozuctovanieUhradyJU and copies type,
                    ' date, number, HS and order from the journal item.
                    dwn.Uhrada = RozuctovanieUhradyJU.DajSumuPreSaldo(PenaznyDennikPol)
                    dwn.DruhDokladu = PenaznyDennikPol.DruhDokladu
                    dwn.Datum = PenaznyDennikPol.Datum
                    dwn.CisloDokladu = PenaznyDennikPol.CisloDokladu
                    dwn.HS = PenaznyDennikPol.HS
                    dwn.Zakazka = PenaznyDennikPol.Zakazka

                    ' An Oid is assigned when missing so that OidZdroj and OidPenaznyDennikPol
                    ' point to a real key.
                    If PenaznyDennikPol.Oid = Guid.Empty Then
                        PenaznyDennikPol.Oid = Guid.NewGuid
                    End If

                    dwn.OidZdroj = PenaznyDennikPol.Oid
                    dwn.RokZdroja = EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok
                    dwn.Tabulka = PenaznyDennikPol.GetType.ToString
                    dwn.OidPenaznyDennikPol = PenaznyDennikPol.Oid
                    dwn.Typ = eSaldoPolTyp.Úhrada
                    ' Links the journal item and the payment both ways and ties the item to the
                    ' same balance.
                    PenaznyDennikPol.Uhrada = dwn
                    PenaznyDennikPol.Saldo = dwn.Saldo

                    Me.PenaznyDennikPol = PenaznyDennikPol

                    BLookUpEditPokladna.ReadOnly = True
                    layZapisatDoPokladne.Text = "Zapísané do pokladne"


                    Zapis203()
                End If
            ' Cancelling a dialog that started a new document discards the draft and restores the
            ' register and the table name.
            Case Else
                If NovyPD Then
                    VymazPD()
                    BLookUpEditPokladna.EditValue = Nothing
                    dwn.Tabulka = Me.EditSaldo.Tabulka
                End If
        End Select
        ' Recomputes the remaining amounts and the KR section whatever the dialog returned.
        PrepocitajSumy()

    End Sub

End Class
