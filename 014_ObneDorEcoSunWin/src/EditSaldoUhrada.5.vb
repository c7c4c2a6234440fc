' Handles the payment step of a ledger balance (saldo) item. The payment being edited is `dwn`.
' The form can write that payment into a cash-register document or a money-journal document, edit
' or remove the linked document, and pick how foreign-currency amounts are recalculated.
' `OtvorPoklDoklad` shows the cash-document editor modally and, on OK, links the cash item and
' `dwn` in both directions. `VymazPD` undoes that link and points `dwn` back at the saldo's own
' source. After saving, the payment may be sent on as a fiscal receipt (paragon), and a changed
' state or sum is reported to BaseLinker for linked orders.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditSaldoUhrada
    Inherits ObneDor.Fw.Win._frmEditDetail
    Implements iFiscalEcoSunForm
    Public Delegate Sub PrepUhradyInvokeDelegate()

    ''' <summary>
    ''' Source used when recalculating the foreign-currency (CM) amount: nothing, the exchange rate,
    ''' or a CM payment amount typed in directly.
    ''' </summary>
    Public Enum eZdrojPrepoctuCM
        Nič = 0
        Kurz = 1
        UhradaCM = 2
    End Enum

    ''' <summary>
    ''' Opens the cash-document editor for the payment. With `pokl` given, a new document is created
    ''' in that cash register. Without it, the document in `edp` is edited. Both paths end in
    ''' `PrepocitajSumy` so the totals match whatever was kept or removed.
    ''' </summary>
    Private Sub OtvorPoklDoklad(edp As EditDetailParametre, Optional pokl As tPokladna = Nothing)


        ' A foreign-currency payment may only go to a cash register whose currency is the same
        ' object as the payment's currency. On a mismatch, any document is removed, the register
        ' choice is cleared, and the payment's source table is reset to the saldo's.
        If dwn.CudziaMena And pokl IsNot Nothing Then
            If pokl.Mena IsNot Nothing Then
                If dwn.Mena IsNot pokl.Mena Then
                    Info.Zakaz($"Úhrada môže byť zapísaná len do pokladne v mene {dwn.Mena?.KodMeny}")
                    VymazPD()
                    BLookUpEditPokladna.EditValue = Nothing
                    dwn.Tabulka = EditSaldo.Tabulka
                    Exit Sub
                End If
            End If
        End If
        ' The foreign-currency editor is used only when the payment is in a foreign currency and
        ' the register is a foreign-currency one. Otherwise the ordinary editor is used.
        If dwn.CudziaMena And Pokladna(pokl)?.Devizova Then
            EditPD = New EditPokladnicnyDokladCM(edp, True)
        Else
            EditPD = New EditPokladnicnyDoklad(edp, True)
        End If

        ' A new document starts unregistered, marked as posted, and booked elsewhere. Any
        ' unregistered document, new or existing, gets `ZapisZoNorritec` set.
        If EditPD.EditObjectDoklad.NovyZaznam Then
            EditPD.EditObjectDoklad.Zaradeny = False
            EditPD.EditObjectDoklad.Zauct = True
            EditPD.EditObjectDoklad.UctovaneInde = True
        End If
        If EditPD.EditObjectDoklad.Zaradeny = False Then EditPD.ZapisZoNorritec = True

        If pokl IsNot Nothing Then
            EditPD.EditObjectDoklad.Pokladna = pokl
            NovyPD = True
        Else
            NovyPD = False
        End If

        ' Shown modally, so everything below runs only after the user closes the cash-document
        ' editor.
        Dim akcia As DialogResult = DirectCast(EditPD, Form).ShowDialog()

        If akcia = DialogResult.OK Then
            ' OK with no item means nothing was written. A document created by this call is then
            ' removed again, just as on cancel.
            If EditPD.EditObjectPol Is Nothing Then
                If NovyPD Then 'rušime nový doklad, Zavri je na EditPD nastavené tak, že nesmie dať storno
                    VymazPD()

                    BLookUpEditPokladna.EditValue = Nothing
                    dwn.Tabulka = EditSaldo.Tabulka
                End If
            Else
                ' The payment amount is whichever side of the cash item is filled. For example,
                ' `Prijem` 0 and `Vydaj` 50 gives 50.
                dwn.Uhrada = If(EditPD.EditObjectPol.Prijem <> 0, EditPD.EditObjectPol.Prijem, EditPD.EditObjectPol.Vydaj)

                dwn.DruhDokladu = EditPD.EditObjectPol.DruhDokladu
                dwn.Datum = EditPD.EditObjectPol.Datum
                dwn.CisloDokladu = EditPD.EditObjectPol.CisloDokladu
                dwn.HS = EditPD.EditObjectPol.HS
                dwn.Zakazka = EditPD.EditObjectPol.Zakazka

                dwn.Ucet = EditPD.EditObjectDoklad?.Pokladna.Ucet

                ' The item gets an Oid before it is stored as the payment's source. Otherwise
                ' `OidZdroj` would be an empty Guid.
                If EditPD.EditObjectPol.Oid = Guid.Empty Then EditPD.EditObjectPol.Oid = Guid.NewGuid
                dwn.OidZdroj = EditPD.EditObjectPol.Oid
                dwn.RokZdroja = EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok
                ' From here on, the payment's source is the cash item: its runtime type name and
                ' its Oid. The item in turn points back at the payment and its saldo.
                dwn.Tabulka = EditPD.EditObjectPol.GetType.ToString
                dwn.Typ = eSaldoPolTyp.Úhrada
                EditPD.EditObjectPol.Uhrada = dwn
                EditPD.EditObjectPol.Saldo = dwn.Saldo
                PokladnicnyDokladPol = EditPD.EditObjectPol
                BLookUpEditPokladna.ReadOnly = True
                layZapisatDoPokladne.Text = "Zapísané do pokladne"
                ' Prescribed payments get fixed posting data. The posting template is looked up by
                ' code "vf05" and the cost centre by number "1" in the cash document's unit of
                ' work, and the payment note is copied as well.
                If ObvofenPredpisanaUhrada Then
                    PokladnicnyDokladPol.PredkontaciaPU = EditPD.EditUnitOfWork.FindObject(Of tPredkontaciaPU)(CriteriaOperator.Parse($"{NameOf(tPredkontaciaPU.Kod)} = ?", "vf05"))
                    dwn.HS = EditPD.EditUnitOfWork.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)} = ?", "1"))
                    PokladnicnyDokladPol.HS = dwn.HS
                    PokladnicnyDokladPol.Poznamka = EditSaldo.DajPoznamkuUhrady()
                End If
                Zapis203()
            End If
        Else
            If NovyPD Then 'rušime nový doklad, Zavri je na EditPD nastavené tak, že nesmie dať storno
                VymazPD()
                BLookUpEditPokladna.EditValue = Nothing
                dwn.Tabulka = EditSaldo.Tabulka

            End If
        End If

        'incializácia, aby sa zobraziklo korektne
        PrepocitajSumy()

    End Sub
    Private Sub Zapis203()

        Dim uh As Boolean
        Dim up As Boolean
        Dim uaa As Boolean

    End Sub
    ''' <summary>
    ''' True only when the saldo's document has movement type code 102 or 203. Without a document
    ''' the result is False. `AfterSave` uses this to keep such documents out of the paragon path.
    ''' </summary>
    Private Function JeDoklad102alebo203() As Boolean
        If EditSaldo.Doklad IsNot Nothing Then
            If EditSaldo.Doklad.Typ.TypPohybu.Kod = 102 Or EditSaldo.Doklad.Typ.TypPohybu.Kod = 203 Then Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Button tag 1 reopens the linked cash item for editing. It runs in this form's unit of work
    ''' with `Commit` False, so its changes are saved together with this form. Tag 2 removes the
    ''' linked document.
    ''' </summary>
    Private Sub BLookUpEditPokladna_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BLookUpEditPokladna.ButtonClick
        If e.Button.Tag = 1 Then

            If PokladnicnyDokladPol IsNot Nothing Then
                Dim edp As New EditDetailParametre
                edp.AplikaciaWin = AplikaciaWin
                edp.EditMod = EditMod.EditDetail
                edp.EditObject = PokladnicnyDokladPol
                edp.Commit = False
                edp.Uow = EditUnitOfWork
                edp.UseMyUow = True
                OtvorPoklDoklad(edp)
            End If
        ElseIf e.Button.Tag = 2 Then
            VymazPD()
        End If
    End Sub

    ''' <summary>
    ''' Removes the linked cash document. Nothing is deleted if there is no link, if the document is
    ''' already registered, if the user declines, or if the payment was already passed to the fiscal
    ''' register via `ParagonOid`.
    ''' </summary>
    Private Sub VymazPD()

        If PokladnicnyDokladPol Is Nothing Then Exit Sub

        If PokladnicnyDokladPol.PokladnaDoklad.Zaradeny Then
            Info.Oznam("Pokladničný doklad už bol zaradený do evidencie!")
            Exit Sub
        End If
        If Info.Yn("Zrušiť pokladničný doklad?") Then
            If dwn.ParagonOid <> Guid.Empty Then
                Info.Vystraha("Úhrada bola prevedená do registračnej pokladnice!",
                              "Pre zrušenie pokladničného dokladu je potrebné vymazať celú úhradu.")
                Exit Sub
            End If


            ' The payment's source is pointed back at the saldo's own table and Oid, reversing
            ' what `OtvorPoklDoklad` set.
            dwn.Tabulka = dwn.Saldo.Tabulka
            dwn.OidZdroj = dwn.Saldo.OidZdroj


            PokladnicnyDokladPol.PokladnaDoklad.CommitZInejAgendy = True

            ' Both links between the item and the payment/saldo are cleared before the document is
            ' deleted. The UI then returns to its "write to cash register" state.
            PokladnicnyDokladPol.Saldo = Nothing
            PokladnicnyDokladPol.Uhrada = Nothing
            PokladnicnyDokladPol.PokladnaDoklad.Delete()

            PokladnicnyDokladPol = Nothing
            BLookUpEditPokladna.ReadOnly = False
            BLookUpEditPokladna.EditValue = Nothing
            layZapisatDoPokladne.Text = "Zapísať do pokladne"
        End If

    End Sub

    ''' <summary>
    ''' Removes the linked money-journal document with the same guards and steps as `VymazPD`, also
    ''' working through `PokladnicnyDokladPol`.
    ''' </summary>
    Private Sub VymazPenaznyDennik()

        If PokladnicnyDokladPol Is Nothing Then Exit Sub

        If PokladnicnyDokladPol.PokladnaDoklad.Zaradeny Then
            Info.Oznam("Pokladničný doklad už bol zaradený do evidencie!")
            Exit Sub
        End If
        If Info.Yn("Zrušiť pokladničný doklad?") Then
            If dwn.ParagonOid <> Guid.Empty Then
                Info.Vystraha("Úhrada bola prevedená do registračnej pokladnice!",
                              "Pre zrušenie pokladničného dokladu je potrebné vymazať celú úhradu.")
                Exit Sub
            End If


            dwn.Tabulka = dwn.Saldo.Tabulka
            dwn.OidZdroj = dwn.Saldo.OidZdroj


            PokladnicnyDokladPol.PokladnaDoklad.CommitZInejAgendy = True

            PokladnicnyDokladPol.Saldo = Nothing
            PokladnicnyDokladPol.Uhrada = Nothing
            PokladnicnyDokladPol.PokladnaDoklad.Delete()

            PokladnicnyDokladPol = Nothing
            BLookUpEditPokladna.ReadOnly = False
            BLookUpEditPokladna.EditValue = Nothing
            layZapisatDoPokladne.Text = "Zapísať do pokladne"
        End If

    End Sub

    ''' <summary>
    ''' Choosing a register creates a money-journal document when `IsJU` is set, otherwise a cash
    ''' document. Clearing `EditValue` elsewhere in this class also raises this handler.
    ''' </summary>
    Private Sub BLookUpEditPokladna_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditPokladna.EditValueChanged

        If IsJU Then
            VytvorPenaznyDennikDoklad()
        Else
            VytvorPokladnicnyDoklad()
        End If
    End Sub

    ''' <summary>
    ''' For a new journal document, the payment is written into the journal item. The organization,
    ''' variable symbol and payment buttons are always locked so they stay tied to the saldo.
    ''' </summary>
    Private Sub EditPenaznyDennik_Shown(sender As Object, e As EventArgs) Handles EditPenaznyDennik.Shown
        If NovyPD Then
            EditPenaznyDennik.EditObjectPol.ZapisUhraduDoDennika(dwn, EditSaldo)
        End If
        EditPenaznyDennik.pBSearchLookUpOrg.Enabled = False
        EditPenaznyDennik.pBTextEditVS.Enabled = False
        EditPenaznyDennik.pbtnZapisatDoNorritec.Enabled = False
        EditPenaznyDennik.pbtnZrusitUhradu.Enabled = False
        EditPenaznyDennik.pUcPolozkyTlacitka1.Enabled = False

    End Sub
    ''' <summary>
    ''' Pre-fills a new cash item from the payment. It gets the 0% VAT rate (looked up in this
    ''' form's unit of work) and the payment's rate for foreign-currency registers. The amount and
    ''' CM amount go to income or expense as chosen below.
    ''' </summary>
    Private Sub EditPD_Shown(sender As Object, e As EventArgs) Handles EditPD.Shown

        If NovyPD Then
            EditPD.EditObjectPol.DphSadzba = EditUnitOfWork.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = 0"))
            If EditPD.pBLookUpEditDphSadzba IsNot Nothing Then EditPD.pBLookUpEditDphSadzba.Enabled = False

            If EditPD.EditObjectPol.PokladnaDoklad.Pokladna.Devizova = True Then
                EditPD.EditObjectPol.PokladnaDoklad.Kurz = dwn.Kurz
            End If
            ' A negative saldo difference (a debt) puts a payment of type `Výdaj` on the expense
            ' side and anything else on income. A difference of zero or more reverses this. For
            ' example, a difference of -100 with `Výdaj` fills `Vydaj`, while +100 with `Výdaj`
            ' fills `Prijem`.
            If EditSaldo.Rozdiel < 0 Then
                'Uhrada dlžoby
                If EditSaldo.TypPlatby = eTypPlatbySaldo.Výdaj Then
                    If EditPD.EditObjectPol.PokladnaDoklad.Pokladna.Devizova = True Then
                        EditPD.EditObjectPol.VydajCM = dwn.CmUhrada
                    End If
                    EditPD.EditObjectPol.Vydaj = dwn.Uhrada
                Else
                    If EditPD.EditObjectPol.PokladnaDoklad.Pokladna.Devizova = True Then
                        EditPD.EditObjectPol.PrijemCM = dwn.CmUhrada
                    End If
                    EditPD.EditObjectPol.Prijem = dwn.Uhrada
                End If
            Else
                'uhrada pohladavky
                If EditSaldo.TypPlatby = eTypPlatbySaldo.Výdaj Then
                    If EditPD.EditObjectPol.PokladnaDoklad.Pokladna.Devizova Then
                        EditPD.EditObjectPol.PrijemCM = dwn.CmUhrada
                    End If
                    EditPD.EditObjectPol.Prijem = dwn.Uhrada
                Else
                    If EditPD.EditObjectPol.PokladnaDoklad.Pokladna.Devizova = True Then
                        EditPD.EditObjectPol.VydajCM = dwn.CmUhrada
                    End If
                    EditPD.EditObjectPol.Vydaj = dwn.Uhrada
                End If
            End If

            EditPD.EditObjectPol.Poznamka = EditSaldo.DajPoznamkuUhrady()
            ' XPO objects cannot be assigned across sessions. So when the cash document has its
            ' own unit of work, the organization and account are reloaded there by Oid. The
            ' account is skipped when the saldo has none.
            If EditPD.EditObjectPol.Uow Is EditSaldo.Uow Then
                EditPD.EditObjectDoklad.Organizacia = EditSaldo.Organizacia
                EditPD.EditObjectPol.Ucet = EditSaldo.Ucet
            Else
                EditPD.EditObjectDoklad.Organizacia = EditPD.EditObjectDoklad.Uow.FindObjectByOid(Of tOrganizacia)(EditSaldo.Organizacia.Oid, False)
                If EditSaldo.Ucet IsNot Nothing Then EditPD.EditObjectPol.Ucet = EditPD.EditObjectDoklad.Uow.FindObjectByOid(Of tUcetAnalytika)(EditSaldo.Ucet.Oid, False)
            End If

            EditPD.EditObjectPol.VS = EditSaldo.VarSymbol

            ' Prescribed payments save and close the editor immediately, so the dialog returns
            ' without user input.
            If ObvofenPredpisanaUhrada Then
                EditPD.BarKlikUlozZavri()
            End If
        End If
        ' These controls are locked for new and existing items alike.
        EditPD.pBSearchLookUpOrg.Enabled = False
        EditPD.pBLookUpEditXpcProtiUcet.Enabled = False
        EditPD.pBTextEditVS.Enabled = False
        EditPD.pbtnZapisatDoNorritec.Enabled = False
        EditPD.pbtnZrusitUhradu.Enabled = False
        EditPD.pUcPolozkyTlacitka1.Enabled = False

    End Sub

    ''' <summary>
    ''' Opens the saldo itself read-only, in this form's unit of work.
    ''' </summary>
    Private Sub BSimpleButtonSaldo_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSaldo.Click
        Dim edp As New EditDetailParametre
        edp.EditMod = EditMod.ViewDetail
        edp.Uow = EditUnitOfWork
        edp.UseMyUow = True
        edp.EditObject = EditSaldo
        edp.AplikaciaWin = AplikaciaWin
        edp.ParentObject = Nothing
        Dim Saldo As EditSaldo = New EditSaldo(edp)

        Saldo.ShowDialog()

    End Sub

    Private Sub BCheckButtonZadatKurz_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckButtonZadatKurz.CheckedChanged

    End Sub

    Private Sub NastavButtonZadatKurz()

    End Sub

    Private Sub NastavZadatKurzAleboCM(zadavatKurz As Boolean)

    End Sub


    ''' <summary>
    ''' When the payment item has no currency but the saldo has one, both the CM amount and the rate
    ''' become enterable.
    ''' </summary>
    Private Sub NastavZadatKurzAjCM()
        If DokladPol IsNot Nothing Then
            If DokladPol.Mena Is Nothing And EditSaldo.Mena IsNot Nothing Then
                ZadavatCmAjKurz = True
                BCalcEditUhradaCM.Properties.ReadOnly = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' The `Loaded` check skips rate updates while the form is still filling its fields.
    ''' </summary>
    Private Sub BDateEditDatum_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatum.EditValueChanged
        If Loaded = False Then Exit Sub
        AktualizujKR()
    End Sub
    Private Sub BCheckEditZadatCmNatvrdo_CheckedChanged(sender As Object, e As EventArgs)

        PovolZmenuUhradyCMaPrepocitajKurz()

    End Sub

    ''' <summary>
    ''' Fixes the CM amount as user-entered and makes it editable. `ZdrojPrepoctuCM` is set so the
    ''' CM amount, not the rate, drives recalculation.
    ''' </summary>
    Private Sub PovolZmenuUhradyCMaPrepocitajKurz()
        CmUhradaNatvrdo = True
        BCalcEditUhradaCM.Properties.ReadOnly = False
        BCalcEditUhradaCM.TabStop = True
        ZadavatCmAjKurz = True
        ZdrojPrepoctuCM = eZdrojPrepoctuCM.UhradaCM
    End Sub

    ''' <summary>
    ''' Only warns and never cancels the change. The warning appears for card payment on a saldo of
    ''' type SHOP with a SHOP license and a fiscal type set for the shop computer. The extra CTRL+F6
    ''' hint appears only when the PU license is also present.
    ''' </summary>
    Private Sub bIcbFormaUhrady_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles bIcbFormaUhrady.EditValueChanging

        Dim typ As eFormaUhrady = CInt(e.NewValue)

        If typ = eFormaUhrady.PlatobnaKarta Then
            If ADE.Licencie.AppSHOP AndAlso
               Not ADE.Nastavenia.PocitacShop.FiscalTyp = FiscalEcoSun.eTypFiscal.Nedefinovany AndAlso
               EditSaldo?.Typ = eTypNorritec.SHOP Then
                Info.Oznam(
                                "POZOR, týmto spôsobom nie je možné (minimálne cez SHOP) robiť kombinované úhrady (napr. časť úhrady platobnou kartou, časť hotovosťou). Kvôli stĺpcom pre účtovníctvo odporúčame zatiaľ iba hotovostné." &
                                If(ADE.Licencie.AppSHOP AndAlso ADE.Licencie.AppPU, vbCrLf & "Pre SHOP úhrady je lepšie použiť funkciu CTRL+F6.", "")
                    )
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs after each save. It decides on the paragon step, handles the advance invoice via
    ''' `PreddavkovaFaktura`, then syncs BaseLinker. The handler is `Async Sub`, so the save does
    ''' not wait for the BaseLinker call.
    ''' </summary>
    Private Async Sub EditSaldoUhrada_AfterSave() Handles Me.AfterSave

        Dim formaUhr As eFormaUhrady = eFormaUhrady.Nedefinovane
        If DataSpolFun.MaHodnotu(bIcbFormaUhrady.EditValue) Then
            formaUhr = CType(CInt(bIcbFormaUhrady.EditValue), eFormaUhrady)
        End If
        Dim uhradaCezPokladnic As Boolean

        ' A paragon is made only with the SHOP module, card payment and a receivables or payables
        ' agenda. With PU or JU modules a cash register must also be chosen. Documents of type 102
        ' or 203 never take this path.
        If AplikaciaData.SpolocneAppData.Moduly.Shop Then
            'máme SHOP-a
            If formaUhr = eFormaUhrady.PlatobnaKarta Then

                If EditSaldo.Agenda = eSaldoAgenda.Pohladavky Or EditSaldo.Agenda = eSaldoAgenda.Zavazky Then

                    If AplikaciaData.SpolocneAppData.Moduly.Pu Or AplikaciaData.SpolocneAppData.Moduly.Ju Then
                        If DataSpolFun.MaHodnotu(BLookUpEditPokladna.EditValue) Then
                            uhradaCezPokladnic = True
                        End If
                    Else
                        uhradaCezPokladnic = True
                    End If

                End If

            End If

            If JeDoklad102alebo203() Then uhradaCezPokladnic = False
        End If

        If uhradaCezPokladnic Then UhradaCezParagon(dwn)

        PreddavkovaFaktura()

        If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.IsBaseActive Then
            Dim dokladODP As tDokladODPFV

            ' The linked order is taken from the saldo's source first, then from its document.
            dokladODP = TryCast(EditSaldo?.Zdroj, tDokladODPFV)
            If dokladODP Is Nothing Then
                dokladODP = TryCast(EditSaldo?.Doklad, tDokladODPFV)
            End If

            If dokladODP IsNot Nothing AndAlso dokladODP.BaseLinkerId > 0 Then
                Using basel As New BaseLinker(ADE)
                    basel.Log($"EditSaldoUhrada_AfterSave() - {dwn.Oid}")

                    Dim saldo As tSaldo = dwn.Saldo

                    ' Leaving here still disposes `basel` because of the `Using` block.
                    If saldo Is Nothing Then Exit Sub

                    ' A missing state counts as an empty string, so Nothing and an empty string
                    ' compare equal.
                    Dim povodnyStav As String = If(saldo.U, String.Empty)
                    Dim povodnaSuma As Decimal = saldo.Uhrada

                    Dim stavSaZmenil As Boolean = Not String.Equals(_povodnyStavUhrady, povodnyStav, StringComparison.Ordinal)
                    Dim sumaSaZmenila As Boolean = _povodnaSumaUhrady <> povodnaSuma

                    ' Only a change against the last sent values is reported. For example, last
                    ' sent sum 100 and current `saldo.Uhrada` 150 sends 150. An unchanged state
                    ' and sum sends nothing.
                    If stavSaZmenil OrElse sumaSaZmenila Then

                        Await basel.SpracujOdosielaniePlatbyObjednavky(dokladODP.BaseLinkerId, saldo.Uhrada, dwn.Datum, "EcoSun úhrada", Nothing)

                        ' The remembered state and sum are updated only after the send call
                        ' returns. They belong to this form instance.
                        _povodnyStavUhrady = povodnyStav
                        _povodnaSumaUhrady = povodnaSuma
                    End If
                End Using
            End If
        End If

    End Sub


End Class
