' The form edits a payment entry against a balance record and keeps its domestic amount,
' foreign-currency amount, exchange rate and cash-register link consistent. Load picks the cash
' register from the entry's source or stored journal/receipt line, and NastavZalohu prefills the
' amount from a deposit on insert. Shown sets up the currency fields, rounding and read-only
' state, and handles the 102/203 document case. After that, validation events queue PocitajUhradu
' through BeginInvoke to recompute amounts, and BeforeSave checks the rate input before handing
' over to the base form. The methods share state through dwn, EditMod, ratamKurzom,
' ZdrojPrepoctuCM and FormShown.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.SearchLookUpEdit
Imports System.Diagnostics.CodeAnalysis

Partial Public Class EditSaldoUhrada
    Inherits _frmEditDetail
    Implements iFiscalEcoSunForm

    ''' <summary>
    ''' When the edited tSaldoPol has KurzovyRozdiel set and a ZdrojovaUhradaPreKR exists, the form
    ''' edits that source item instead. The swap happens before MyBase.InitOprava, so the base
    ''' initialisation runs on the replaced object.
    ''' </summary>
    Protected Overrides Sub InitOprava(EDP As EditDetailParametre)
        If CType(EDP.EditObject, tSaldoPol).KurzovyRozdiel Then
            Dim zdrojovaUhrada As tSaldoPol = CType(EDP.EditObject, tSaldoPol).ZdrojovaUhradaPreKR
            If zdrojovaUhrada IsNot Nothing Then EDP.EditObject = zdrojovaUhrada
        End If
        MyBase.InitOprava(EDP)
    End Sub

    Private Sub EditSaldoUhrada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then

            ' In insert mode the cash-register lookup starts empty; in other modes it is filled
            ' from an existing linked line.
            If EditMod = EditMod.Insert Then
                BLookUpEditPokladna.EditValue = Nothing
            Else
                ' The AppJU licence decides whether the link is a tPenaznyDennik or a
                ' tPokladnicnyDokladPol. In both branches the direct source dwn.Zdroj wins over
                ' the stored reference, and NovyPD becomes False whenever an existing line is
                ' found.
                If CType(AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
                    If TypeOf dwn.Zdroj Is tPenaznyDennik Then
                        PenaznyDennikPol = CType(dwn.Zdroj, tPenaznyDennik)
                        NovyPD = False
                        BLookUpEditPokladna.EditValue = PenaznyDennikPol.DennikDoklad.AgendaDennik.Oid
                    Else
                        If dwn.PenaznyDennikPol IsNot Nothing Then
                            PenaznyDennikPol = dwn.PenaznyDennikPol
                            NovyPD = False
                            BLookUpEditPokladna.EditValue = PenaznyDennikPol.DennikDoklad.AgendaDennik.Oid
                        End If
                    End If
                Else
                    If TypeOf dwn.Zdroj Is tPokladnicnyDokladPol Then
                        PokladnicnyDokladPol = CType(dwn.Zdroj, tPokladnicnyDokladPol)
                        NovyPD = False
                        BLookUpEditPokladna.EditValue = PokladnicnyDokladPol.PokladnaDoklad.Pokladna.Oid
                    Else
                        If dwn.PokladnicnyDokladPol IsNot Nothing Then
                            PokladnicnyDokladPol = dwn.PokladnicnyDokladPol
                            NovyPD = False
                            BLookUpEditPokladna.EditValue = PokladnicnyDokladPol.PokladnaDoklad.Pokladna.Oid
                        End If
                    End If
                End If
            End If

            If EditMod = EditMod.Modi Then
                If dwn.ParagonOid <> Guid.Empty Then
                End If
            End If

            ' If EditSaldo or TypDokladu is Nothing, the null-conditional yields a Nothing
            ' Boolean, which the If treats as False. The flag is forced on and its checkbox locked
            ' only for types starting with "4" whose source is a tDokladODPFV with
            ' NeponukatDoPreddavkov.
            If Me.EditSaldo?.TypDokladu?.StartsWith("4") Then
                If TypeOf Me.EditSaldo?.Zdroj Is tDokladODPFV Then
                    If (CType(Me.EditSaldo.Zdroj, tDokladODPFV)?.Typ?.NeponukatDoPreddavkov = True) Then
                        dwn.NeponukatDoPreddavku = True
                        BCheckEditNedavatDoPreddavku.Enabled = False
                    End If
                End If
            End If
            ' Runs last so that the deposit prefill sees the final edit state; it does nothing
            ' outside insert mode.
            NastavZalohu()
        End If
    End Sub

    Private Sub NastavZalohu()
        If Me.EditMod <> EditMod.Insert Then
            Exit Sub
        End If
        ' The deposit field is shown only when Zaloha is above zero. Example: Zaloha 100 and
        ' Uhrada 30 give dwn.Uhrada 70, while Uhrada 120 gives 0.
        If TypeOf Me.EditObject Is tSaldoPol AndAlso CType(Me.EditObject, tSaldoPol).Saldo.Zaloha > 0 Then
            LayoutControlItemZaloha.Visibility = LayoutVisibility.Always
            BCalcEditZaloha.EditValue = CType(Me.EditObject, tSaldoPol).Saldo.Zaloha
            If Me.EditSaldo.Uhrada < Me.EditSaldo.Zaloha Then
                dwn.Uhrada = (Me.EditSaldo.Zaloha - Me.EditSaldo.Uhrada)
            Else
                dwn.Uhrada = 0D
            End If
        Else
            LayoutControlItemZaloha.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Queued by BeginInvoke from the validation handlers, so it runs after the edited value has
    ''' been committed. It always returns True.
    ''' </summary>
    Private Function PocitajUhradu() As Boolean

        If ZadavatCmAjKurz Then
            If ZdrojPrepoctuCM = eZdrojPrepoctuCM.UhradaCM Then
                ' Derives the rate from both amounts only when the foreign amount was the field
                ' just edited. Example: CmUhrada 110 and Uhrada 100 give Kurz 1.1. A zero Uhrada
                ' leaves the rate unchanged and avoids a division by zero.
                If dwn.Uhrada <> 0D Then
                    dwn.Kurz = (dwn.CmUhrada / dwn.Uhrada)
                End If
            End If
        End If

        ' ratamKurzom blocks re-entry while the dwn properties are being set here, so one amount
        ' is not recomputed from the other in a loop.
        If Not ratamKurzom Then
            ratamKurzom = True
            If dwn.CudziaMena Then
                ' The toggle decides direction: unchecked computes the foreign amount from the
                ' domestic one, checked does the reverse. Both use Koruna rounding.
                If Not bCheckButtonZadavatVMene.Checked Then
                    dwn.CmUhrada = PrepoctyOasis.DajCenuZTuzemskej(dwn.Uhrada, dwn.Kurz, eZaokruhlenie.Koruna)
                Else
                    dwn.Uhrada = PrepoctyOasis.DajCenuZoZahranicnej(dwn.CmUhrada, dwn.Kurz, eZaokruhlenie.Koruna)
                End If
            Else
                dwn.CmUhrada = 0
            End If
            ratamKurzom = False
        End If
        ' Resetting the source stops a later call, such as one from the domestic field, from
        ' deriving the rate again.
        ZdrojPrepoctuCM = eZdrojPrepoctuCM.Nič

        PrepocitajSumy()
        Return True

    End Function

    Private Sub BCalcEditUhradaCM_Validated(sender As Object, e As EventArgs) Handles BCalcEditUhradaCM.Validated
        If Loaded Then
            ' The source is set before queueing so that PocitajUhradu treats the foreign amount as
            ' the input that fixes the rate.
            ZdrojPrepoctuCM = eZdrojPrepoctuCM.UhradaCM
            BeginInvoke(New PrepUhradyInvokeDelegate(AddressOf PocitajUhradu))
        End If
    End Sub

    Private Sub BCalcEditUhrada_Validated(sender As Object, e As EventArgs) Handles BCalcEditUhrada.Validated
        If Loaded Then
            If EditMod = EditMod.Modi Then
                ' In edit mode on 102/203 documents, the linked cash-receipt line follows the
                ' typed amount: Vydaj for movement code 102, otherwise Prijem.
                If JeDoklad102alebo203() Then
                    If PokladnicnyDokladPol IsNot Nothing Then
                        If Me.EditSaldo.Doklad.Typ.TypPohybu.Kod = 102 Then
                            PokladnicnyDokladPol.Vydaj = CType(BCalcEditUhrada.EditValue, Decimal)
                        Else
                            PokladnicnyDokladPol.Prijem = CType(BCalcEditUhrada.EditValue, Decimal)
                        End If
                    End If
                End If
            End If
            BeginInvoke(New PrepUhradyInvokeDelegate(AddressOf PocitajUhradu))
        End If
    End Sub

    Public Overrides Function BeforeSave(TypSave As Fw.Win.SavedType) As Fw.Win.OdpovedPredSaved
        ' ZmenaNorritec runs only when Commit is not set.
        If Not Commit Then
            dwn.ZmenaNorritec()
        End If

        ' For the Obvofen prescribed-payment case, the cash register is forced to the tPokladna
        ' whose Cislo is "0".
        If ObvofenPredpisanaUhrada Then
            BLookUpEditPokladna.EditValue = EditUnitOfWork.FindObject(Of tPokladna)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tPokladna.Cislo)), "0")).Oid
        End If


        ' If the line has no currency but the balance has one, either a rate or a foreign amount
        ' must be present, or the save is cancelled.
        If DokladPol?.Mena Is Nothing And EditSaldo?.Mena IsNot Nothing Then
            If dwn.Kurz = 0 And dwn.CmUhrada = 0 Then
                ObneDor.Fw.Win.Info.Zakaz("Musí byť zadaná čiastka v cudzej mene, alebo kurz")
                Return Fw.Win.OdpovedPredSaved.Zrus
            End If
        End If

        ' If both have a currency, a foreign amount without a rate is rejected.
        If DokladPol?.Mena IsNot Nothing And EditSaldo?.Mena IsNot Nothing Then
            If dwn.Kurz = 0 And dwn.CmUhrada <> 0 Then
                ObneDor.Fw.Win.Info.Zakaz("Musí byť zadaná čiastka v cudzej mene, alebo kurz")
                Return Fw.Win.OdpovedPredSaved.Zrus
            End If
        End If

        ' A GPC payment above 5000 needs confirmation. A yes returns Vyrieseny directly without
        ' calling MyBase.BeforeSave, and a no cancels.
        If dwn.FormaUhrady = eFormaUhrady.GPC Then
            If dwn.Uhrada > 5000 Then
                If Info.Yn($"Celková hodnota úhrady je nad {5000D:C2}. Pokračovať?") Then
                    Return Fw.Win.OdpovedPredSaved.Vyrieseny
                Else
                    Return Fw.Win.OdpovedPredSaved.Zrus
                End If
            End If
        End If
        Return MyBase.BeforeSave(TypSave)

    End Function

    ''' <summary>
    ''' Forces the GPC payment form and locks the fields that identify the payment. Shown calls it
    ''' after NastavEnabled, so these read-only settings are applied last.
    ''' </summary>
    Private Sub NastavObvofen()
        If Not ObvofenPredpisanaUhrada Then
            Exit Sub
        End If
        'forma uhrady GP
        bIcbFormaUhrady.EditValue = eFormaUhrady.GPC
        bIcbFormaUhrady.ReadOnly = True
        BLookUpEditPokladna.ReadOnly = True
        BDateEditDatum.ReadOnly = True
        BLookUpEditDruh.ReadOnly = True
        BTextEditCisloUhrady.ReadOnly = True
        BLookUpEditUcet.ReadOnly = True
        BLookUpEditHS.ReadOnly = True
        BSearchLookUpEditZakazka.ReadOnly = True
    End Sub

    Public ReadOnly Property ObvofenPredpisanaUhrada As Boolean
        Get
            ' Both the shared Obvofen flag and the user's PredpisanaUhrada setting must be True;
            ' And evaluates both sides.
            Return AplikaciaData.SpolocneAppData.Obvofen And CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis.PredpisanaUhrada
        End Get
    End Property

    ''' <summary>
    ''' Only one amount field is editable at a time: the toggle makes it editable, gives it a tab
    ''' stop and a bold caption, and moves focus to it with its content selected. The other field
    ''' becomes read-only.
    ''' </summary>
    Private Sub CheckButtonZadavatVMene_CheckedChanged(sender As Object, e As EventArgs) Handles bCheckButtonZadavatVMene.CheckedChanged
        If GetDisabled() Then
            Return
        End If
        LayoutControlItem2.AppearanceItemCaption.Options.UseFont = False
        LayoutControlItem13.AppearanceItemCaption.Options.UseFont = False

        If Not bCheckButtonZadavatVMene.Checked Then
            CType(BCalcEditUhradaCM.Properties, RepositoryItemCalcEdit).ReadOnly = True
            BCalcEditUhradaCM.TabStop = False
            CType(BCalcEditUhrada.Properties, RepositoryItemCalcEdit).ReadOnly = False
            BCalcEditUhrada.TabStop = True
            LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
            LayoutControlGroupCm.AppearanceGroup.Options.UseFont = False
            LayoutControlGroupDM.AppearanceGroup.Options.UseFont = True
            BCalcEditUhrada.Select()

            BCalcEditUhrada.SelectAll()
        Else
            CType(BCalcEditUhradaCM.Properties, RepositoryItemCalcEdit).ReadOnly = False
            BCalcEditUhradaCM.TabStop = True
            LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
            CType(BCalcEditUhrada.Properties, RepositoryItemCalcEdit).ReadOnly = True
            BCalcEditUhrada.TabStop = False
            LayoutControlGroupCm.AppearanceGroup.Options.UseFont = True
            LayoutControlGroupDM.AppearanceGroup.Options.UseFont = False
            BCalcEditUhradaCM.Select()
            BCalcEditUhradaCM.SelectAll()

        End If
    End Sub

    ''' <summary>
    ''' The order matters: currency setup and NastavEnabled come before the first PrepocitajSumy.
    ''' FormShown is set afterwards so that later recalculations can tell setup from user edits.
    ''' </summary>
    Private Sub EditSaldoUhrada_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        bIcbFormaUhrady.Select()

        If Not String.IsNullOrEmpty(EditSaldo.AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena?.KodMeny) Then
            lblUhradaEUR.Text = "Úhrada v " & EditSaldo.AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena.KodMeny
        End If

        If dwn.CudziaMena Then
            LayoutControlItemZadavat.ContentVisible = True
            LayoutControlItemKurz.ContentVisible = True
            CType(ButtonEditKurz.Properties, RepositoryItemButtonEdit).ReadOnly = False
            ButtonEditKurz.TabStop = True
            CType(BCalcEditUhradaCM.Properties, RepositoryItemCalcEdit).ReadOnly = False
            BCalcEditUhradaCM.TabStop = True

            ' Rounding defaults to Koruna unless the currency defines a non-zero
            ' ZaokruhleniePredajnychCienCM. The same rounding is applied to all four
            ' foreign-amount fields.
            Dim zaokruhlenie = eZaokruhlenie.Koruna
            If dwn.Mena IsNot Nothing AndAlso dwn.Mena.ZaokruhleniePredajnychCienCM <> 0 Then
                zaokruhlenie = dwn.Mena.ZaokruhleniePredajnychCienCM
            End If
            lblUhradaCM.Text = "Úhrada v " & EditSaldo.Mena?.KodMeny
            BCalcEditUhradaCM.NastavZaokruhlenie(zaokruhlenie, "")
            BCalcEditPredpisCM.NastavZaokruhlenie(zaokruhlenie, "")
            BCalcEditDoterazUhradeneCM.NastavZaokruhlenie(zaokruhlenie, "")
            BCalcEditRozdielCM.NastavZaokruhlenie(zaokruhlenie, "")

            LayoutControlGroupCm.Visibility = LayoutVisibility.Always
            ZobrazCheckPreddavok()
        Else
            LayoutControlItemZadavat.ContentVisible = False
            LayoutControlItemKurz.ContentVisible = False
            CType(ButtonEditKurz.Properties, RepositoryItemButtonEdit).ReadOnly = True
            ButtonEditKurz.TabStop = False
            CType(BCalcEditUhradaCM.Properties, RepositoryItemCalcEdit).ReadOnly = True
            BCalcEditUhradaCM.TabStop = False

            LayoutControlGroupCm.AppearanceGroup.Options.UseFont = False
            LayoutControlGroupDM.AppearanceGroup.Options.UseFont = True

            LayoutControlGroupCm.Visibility = LayoutVisibility.Never

        End If

        ' The write-to-cash-register option is shown when either the Pu or the Ju module is
        ' present.
        layZapisatDoPokladne.ContentVisible = AplikaciaData.SpolocneAppData.Moduly.Pu Or AplikaciaData.SpolocneAppData.Moduly.Ju

        NastavEnabled()

        lblNadpis.Text = EditSaldo.DajPoznamkuUhrady

        PrepocitajSumy()

        FormShown = True

        NastavObvofen()

        layZadatKurz.ContentVisible = False
        NastavZadatKurzAjCM()

        ' Foreign-currency lines with an exchange-difference balance are summed a second time
        ' after NastavZadatKurzAjCM has run.
        If DokladPol IsNot Nothing AndAlso DokladPol.Devizova Then
            If EditSaldoKR IsNot Nothing Then
                PrepocitajSumy()
            End If
        End If
        Nastav102alebo203()

        ' Foreign-amount editing and rate recomputation are enabled when the payment and balance
        ' currencies differ, or when the payment has its own currency.
        If (SaldovInejMeneAkoUhrada() OrElse (dwn.CudziaMena AndAlso dwn.Mena IsNot Nothing)) Then
            PovolZmenuUhradyCMaPrepocitajKurz()
        End If

    End Sub

    Private Function SaldovInejMeneAkoUhrada() As Boolean
        ' True only when both currencies are set and are different objects; the comparison is by
        ' reference, not by code.
        Return (dwn.Mena IsNot Nothing And dwn.Saldo?.Mena IsNot Nothing AndAlso dwn.Mena IsNot dwn.Saldo?.Mena)
    End Function

    Private Sub AktualizujKR()
        ' A Nothing CudziaMena counts as False. Only foreign-currency receivables and payables
        ' pass FormShown on to dwn.AktualizujKR.
        If EditSaldo?.CudziaMena Then
            If (EditSaldo?.Typ = eTypNorritec.Pohľadávky OrElse EditSaldo?.Typ = eTypNorritec.Záväzky) Then
                dwn.AktualizujKR(FormShown)
            End If
        End If

    End Sub

    Private Sub Nastav102alebo203()
        If Not JeDoklad102alebo203() Then
            Exit Sub
        End If

        If dwn.Saldo Is Nothing Then
            Exit Sub
        End If

        ' Looks for the first payment on the balance whose Tabulka names tPokladnicnyDoklad. A
        ' payment with a Nothing Tabulka raises NullReferenceException inside the query.
        If dwn.Saldo.Uhrady.Count > 0 Then
            Dim prva As tSaldoPol
            Dim dokladPe As tDokladPEVE
            Try
                If (CType(AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU) Then
                    prva = dwn.Saldo.Uhrady.Cast(Of tSaldoPol)().Where(Function(s) s.Tabulka.Contains(NameOf(tPokladnicnyDoklad))).Select(Of tSaldoPol)(Function(s) s).FirstOrDefault
                Else
                    prva = dwn.Saldo.Uhrady.Cast(Of tSaldoPol)().Where(Function(s) s.Tabulka.Contains(NameOf(tPokladnicnyDoklad))).Select(Of tSaldoPol)(Function(s) s).FirstOrDefault

                End If
            Catch ex As NullReferenceException
                ' Attaches a reason text to the exception's Data and rethrows it with its original
                ' stack trace, so the Exit Sub after it is never reached.
                ex.Data("Dôvod") = $"Niektorá úhrada (saldo položka) k tomuto dokladu {EditSaldo.Doklad.Typ} nemá vyplnený stĺpec ""tabuľka"" - napíšte prosím na podpora@firma.example ako táto položka vznikla a priložte túto chybovú hlášku"
                Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex).Throw()
                Exit Sub
            End Try

            ' When the first cash-document payment is this entry itself, its fields are left as
            ' they are and editable.
            If prva Is dwn Then
                Exit Sub
            End If
            dokladPe = EditSaldo.Doklad
            ' For non-cash document types with a DokladPol, the date, document type and number
            ' come from that line; otherwise they come from the document itself.
            dwn.Datum = If(dokladPe.Typ.BezhotovostnaPlatba AndAlso DokladPol IsNot Nothing, DokladPol.Datum, dokladPe.Datum)
            dwn.DruhDokladu = If(dokladPe.Typ.BezhotovostnaPlatba AndAlso DokladPol IsNot Nothing, EditUnitOfWork.GetObjectByOid(Of tDruhUctDokladu)(DokladPol.DruhDokladu), EditUnitOfWork.GetObjectByOid(Of tDruhUctDokladu)(EditSaldo.Doklad.DruhUctDokladu))
            dwn.CisloDokladu = If(dokladPe.Typ.BezhotovostnaPlatba AndAlso DokladPol IsNot Nothing, DokladPol.CisloDokladu, dokladPe.CisloFa)
            If EditMod = EditMod.Insert Then
                dwn.FormaUhrady = eFormaUhrady.HOT
            End If
            BLookUpEditDruh.Enabled = False
            BTextEditCisloUhrady.Enabled = False
            BLookUpEditPokladna.Enabled = False
            If AplikaciaData.SpolocneAppData.Efn Then
                'povolím to aby som mohol priradit znova k rovnakej úhrade, ktora je uz spárovaná, alebo preuctovervanie
                BTextEditCisloUhrady.Enabled = True
                BLookUpEditPokladna.Enabled = True
            End If
            ' GPC is removed from the payment-form choices unless it is already the selected
            ' value.
            If Not dwn.FormaUhrady = eFormaUhrady.GPC Then
                bIcbFormaUhrady.OdstranItem(eFormaUhrady.GPC)
            End If
        End If
    End Sub

End Class
