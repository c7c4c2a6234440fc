' Part of a shop sales grid panel that works on receipts (tParagon): it turns period filter names
' into date ranges, stops deletion of closed receipts, attaches a customer card to a receipt and
' prints two texts on the fiscal printer, a warehouse issue slip and a sales summary. Each
' printing or card path first requires FiscalInicializacia(False) to return True, and the printing
' paths show a wait form while the printer works. Option Compare Text makes every = string
' comparison here, including the Select Case period names, ignore case, while Contains, Distinct
' and StartsWith keep their own comparison rules.
Option Compare Text

Imports DevExpress.Export
Imports DevExpress.Printing.Core
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridShopPredaj
    Inherits uPanelGridShopFiscal

    ''' <summary>
    ''' Returns start and end dates for a period filter name. For named periods the end is one day
    ''' past the period's last day, so it works as an exclusive bound. In the Case Else scan the end
    ''' is the latest row date itself.
    ''' </summary>
    Public Function DajHraniceDatumov(obdobie As String) As Tuple(Of DateTime, DateTime)
        ' Start and end begin as opposite extremes so the first grid row's date replaces both.
        ' Whatever is still unset at the end is replaced by the current time.
        Dim zaciatok As DateTime = DateTime.MaxValue
        Dim koniec As DateTime = DateTime.MinValue
        Select Case obdobie
            Case "Aktuálne obdobie"
                If oAplikaciaData.ROT.AppRok.JeKalendarny Then
                    ' In a calendar year, Obdobie is used directly as the month number. For
                    ' example, Obdobie 3 gives the first of month 3 of the year, and the end is
                    ' the day after PoslednyDenMesiac of that date.
                    zaciatok = New Date(oAplikaciaData.ROT.AppRok.RokuZaciatok.Year, oAplikaciaData.ROT.Obdobie, 1)
                    koniec = PoslednyDenMesiac(zaciatok).AddDays(1)
                Else
                    zaciatok = oAplikaciaData.ROT.AppRok.ZaciatokObdobia(oAplikaciaData.ROT.Obdobie)
                    koniec = oAplikaciaData.ROT.AppRok.KoniecObdobia(oAplikaciaData.ROT.Obdobie).AddDays(1)
                End If
            Case "Minulý mesiac"
                zaciatok = PrvyDenMesiac(DateAndTime.Now.AddMonths(-1))
                koniec = PoslednyDenMesiac(zaciatok).AddDays(1)
            ' Only the start is set here, so the end falls through to Date.Now below.
            Case "Aktuálný rok"
                zaciatok = New Date(DateAndTime.Now.Year, 1, 1)
            Case "Minulý rok"
                zaciatok = New Date(DateAndTime.Now.Year - 1, 1, 1)
                koniec = zaciatok.AddYears(1)
            Case Else
                ' Any other name takes the earliest and latest Datum among the rows currently in
                ' the view. With no rows, both values become Date.Now.
                For i = 0 To GridView.DataRowCount - 1
                    Dim row = CType(GridView.GetRow(GridView.GetRowHandle(i)), tParagon)
                    If row.Datum < zaciatok Then zaciatok = row.Datum
                    If row.Datum > koniec Then koniec = row.Datum
                Next
        End Select
        If zaciatok = DateTime.MaxValue Then
            zaciatok = Date.Now
        End If
        If koniec = DateTime.MinValue Then
            koniec = Date.Now
        End If
        Return New Tuple(Of DateTime, DateTime)(zaciatok, koniec)
    End Function

    ''' <summary>
    ''' A receipt with Stav "U" counts as closed. Its deletion is cancelled with a message unless
    ''' Ctrl is held, in which case the delete goes ahead.
    ''' </summary>
    Private Sub uPanelGridShopPredaj_BeforeDelete(DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles Me.BeforeDelete
        Dim oParagon = CType(DeleteObject, tParagon)
        If oParagon Is Nothing Then
            Return
        End If
        If (oParagon.Stav = "U"c) Then
            If (My.Computer.Keyboard.CtrlKeyDown = False) Then
                HlaskaMazania.Add("Bloček je už uzatvorený!")
                CancelDelete = True
            Else
                'Pokusime sa ho vymazat
            End If
        Else
            'Neuzavrety blocek mozno zmazat bez problemu
        End If
    End Sub

    ''' <summary>
    ''' The receipt is reloaded by Oid into its own unit of work, so the card change is saved and
    ''' committed there. The grid is then refreshed to show it.
    ''' </summary>
    Private Sub BarButtonItemZakaznickaKartaPriradit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZakaznickaKartaPriradit.ItemClick
        Dim oEditParagonOid = VratEditParagonOid()
        If oEditParagonOid.IsEmpty Then
            Exit Sub
        End If
        Dim uow = New UnitOfWorkEcoSun(ADE)
        Dim oParagon = uow.FindObjectByOid(Of tParagon)(oEditParagonOid, False)
        If oParagon Is Nothing Then
            Exit Sub
        End If
        Dim FiskalInicializovany = FiscalInicializacia(False)
        If FiskalInicializovany = False Then
            Exit Sub
        End If
        Dim frm As New ShopPredajZakaznickaKarta(AWE, FindForm(), oParagon)
        If frm.ShowDialog() = DialogResult.OK Then
            oParagon.ZakaznickaKarta = frm.ZakaznickaKarta
            ' Movement data tied to the card is updated before the commit, so both are saved
            ' together.
            oParagon.ZakaznickaKartaPohybAktualizovat() 'Tu by mali prepocitat suvzattosti klubov
            oParagon.SaveAndCommit()
            RefreshGrid()
        End If

    End Sub

    Private Sub BarButtonItemTlacVydajkaTormero_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTlacVydajkaTormero.ItemClick
        Dim oParagon = VratEditParagon()
        If oParagon Is Nothing Then
            Return
        End If
        Dim FiskalInicializovany = FiscalInicializacia(False)
        If FiskalInicializovany = False Then
            Exit Sub
        End If
        ' The wait form is shown before printing and hidden after it.
        SpolFun.WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP", Nothing, Nothing, False)
        TlacVydajkaTormero(oParagon)
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
    End Sub

    ''' <summary>
    ''' Builds an issue slip from the items whose card has both a catalog and a warehouse and whose
    ''' storage position name starts with "sklad" in any case. It groups them by trimmed position
    ''' name, and nothing is printed if no item qualifies.
    ''' </summary>
    Private Sub TlacVydajkaTormero(pParagon As tParagon)
        Dim textNaVydajku As String = String.Empty
        Dim mnoziny As New List(Of (String, tParagonPol))
        For Each poloz As tParagonPol In pParagon.Polozky
            ' The ?. operators give Nothing for a missing card, so a missing card also skips the
            ' item, even though Or evaluates both sides.
            If poloz.SkladKarta?.Katalog Is Nothing Or poloz.SkladKarta?.Sklad Is Nothing Then Continue For
            If String.IsNullOrEmpty(poloz.SkladKarta?.SkladovaPozicia?.Nazov) Then Continue For
            If poloz.SkladKarta.SkladovaPozicia.Nazov.ToLower.StartsWith("sklad") = False Then Continue For
            mnoziny.Add((poloz.SkladKarta.SkladovaPozicia.Nazov.Trim, poloz))
        Next
        If mnoziny.Count = 0 Then
            Exit Sub
        End If
        ' The header lists each distinct warehouse of the chosen items once, separated by commas.
        textNaVydajku &= $"Výdajka zo skladu: {String.Join(", ", mnoziny.Select(Function(zoz) zoz.Item2.SkladKarta.Sklad.CisloNazov).Distinct())}" & vbCrLf
        textNaVydajku &= $"Dátum a čas: {pParagon.DatumUzatvorenia:g}" & vbCrLf
        textNaVydajku &= $"Doklad číslo: {pParagon.CisloDokladu}" & vbCrLf & vbCrLf
        ' Positions are printed in name order. Within each position, items follow Poradie.
        For Each skl In mnoziny.Select(Function(x) x.Item1).OrderBy(Function(x) x).Distinct
            textNaVydajku &= $"Sklad: {skl}" & vbCrLf
            For Each poloz In mnoziny.Where(Function(x) x.Item1 = skl).OrderBy(Function(x) x.Item2.Poradie)
                textNaVydajku &= TlacVydajkaTormeroRiadok("číslo:", poloz.Item2.SkladKarta.Katalog.Cislo)
                textNaVydajku &= TlacVydajkaTormeroRiadok("EAN  :", poloz.Item2.SkladKarta.Katalog.EAN)
                textNaVydajku &= TlacVydajkaTormeroRiadok("názov:", poloz.Item2.SkladKarta.Katalog.Nazov)
                textNaVydajku &= TlacVydajkaTormeroRiadok("počet:", $"{TlacVydajkaTormeroRiadokMJ(poloz.Item2)}")
                textNaVydajku &= vbCrLf
            Next
            textNaVydajku &= vbCrLf
        Next

        ' The text passes through OdstranDuplicitneEntery(2). Any CR or LF characters left at
        ' either end are then trimmed before direct printing.
        textNaVydajku = textNaVydajku.OdstranDuplicitneEntery(2)
        textNaVydajku = textNaVydajku.Trim(ControlChars.CrLf.ToCharArray)
        Fiscal.PriamaTlac(textNaVydajku)
    End Sub

    ''' <summary>
    ''' Returns an empty string when either part is empty, so fields without a value leave no line.
    ''' For example, ("EAN  :", "123") gives two spaces, "EAN  : 123" and a line break.
    ''' </summary>
    Private Function TlacVydajkaTormeroRiadok(pNazov As String, pHodnota As String) As String
        If pNazov.IsEmpty() Or pHodnota.IsEmpty() Then Return String.Empty
        Return $"  {pNazov} {pHodnota}" & vbCrLf
    End Function

    ''' <summary>
    ''' Quantity and unit code, such as "2 ks". A secondary-unit quantity or a packaging breakdown
    ''' is appended in parentheses, giving "2 ks (0.5)" when MJPVJe holds and MnozstvoVoVedlMJ is
    ''' 0.5. The secondary-unit check wins over the packaging check.
    ''' </summary>
    Private Function TlacVydajkaTormeroRiadokMJ(pPolozka As tParagonPol) As String
        Dim riadok = $"{pPolozka.Vydaj} {pPolozka.MjPohybu.Kod}"
        If pPolozka.MJPVJe Then
            riadok = $"{riadok} ({pPolozka.MnozstvoVoVedlMJ})"
        ElseIf pPolozka.MJPVJeBalenie Then
            riadok = $"{riadok} ({pPolozka.RozpisVedlajsejMJ})"
        End If
        Return riadok
    End Function

    Private Sub BarButtonItemPredajPoTsSkladoch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPredajPoTsSkladoch.ItemClick
        TlacPredajPoTsSkladoch()
    End Sub

    Private Sub TlacSumarnyPrehladPredaja()
        Dim mojeDKP As String = If(FiskalPokladna?.DKP, String.Empty)
        ' Choosing other cash registers (DKP) needs both the SHOP_PREHLADINYCHDKP right and
        ' ShopPredaj read access that is not forbidden.
        Dim vsetciUzivateliaMajuPristup = (ADE.AktualnyUzivatel.Pristup("SHOP_PREHLADINYCHDKP") = ePristup.Povolene) AndAlso ADE.AktualnyUzivatel.PristupAgendyCZV("ShopPredaj", eOpravnenieAgendaCo.Citanie, False) <> eOpravnenieAgendaUzivatel.Zakazane

        ' In Predaj mode the register is always this workstation's own DKP. Otherwise it comes
        ' from the grid's DKP filter.
        Dim dkp = If(TypZobrazeniaGridu = eTypZobrazeniaGridu.Predaj, mojeDKP, Convert.ToString(BarEditItemBlockyDKPFilter.EditValue))
        Dim obdobie = Convert.ToString(BarEditItemBlockyObdobieFilter.EditValue)
        ' The default range is the whole application year. It stays unchanged for "Všetky" or an
        ' unknown period name.
        Dim HoraniceDatumov = ADE.ROT.AppRok
        Dim datumOd = HoraniceDatumov.RokuZaciatok.[Date]
        Dim datumDo = HoraniceDatumov.RokuKoniec.[Date]
        ' Unlike DajHraniceDatumov, these ends are inclusive last days, and "Aktuálne obdobie"
        ' here ignores whether the year is calendar.
        Dim vsetkyObdobia = (obdobie = "Všetky")
        If Not vsetkyObdobia Then
            Select Case obdobie
                Case "Aktuálne obdobie"
                    datumOd = HoraniceDatumov.ZaciatokObdobia(ADE.ROT.Obdobie)
                    datumDo = HoraniceDatumov.KoniecObdobia(ADE.ROT.Obdobie)
                Case "Minulý mesiac"
                    datumOd = PrvyDenMesiac(Date.Today.AddMonths(-1))
                    datumDo = PoslednyDenMesiac(datumOd)
                Case "Aktuálný rok"
                    datumOd = New Date(Date.Today.Year, 1, 1)
                    datumDo = Date.Today
                Case "Minulý rok"
                    datumOd = New Date(Date.Today.Year - 1, 1, 1)
                    datumDo = datumOd.AddYears(1).AddDays(-1)
            End Select
        End If
        Using uow = New UnitOfWorkEcoSun(ADE)
            ' Without the access rights, the list shrinks to the own DKP only. The own DKP is then
            ' added if it is missing, and duplicates are removed.
            Dim zoznamDkpNaVolbu = FiscalEcoSun.VratZoznamAktivnychDKP(uow, mojeDKP)
            If vsetciUzivateliaMajuPristup Then
                zoznamDkpNaVolbu.Add("Všetky")
            Else
                zoznamDkpNaVolbu = zoznamDkpNaVolbu.Where(Function(x) x = mojeDKP).ToList
            End If
            If Not String.IsNullOrEmpty(mojeDKP) AndAlso Not zoznamDkpNaVolbu.Contains(mojeDKP) Then zoznamDkpNaVolbu.Add(mojeDKP)
            zoznamDkpNaVolbu = zoznamDkpNaVolbu.Distinct.ToList
            If zoznamDkpNaVolbu.Count = 0 Then
                Info.Zakaz("Pre tlač sumárneho prehľadu nie je dostupné žiadne DKP.")
                Exit Sub
            End If
            ' A preselected DKP that is not offered falls back to the first entry in the list.
            If Not zoznamDkpNaVolbu.Contains(dkp) Then dkp = zoznamDkpNaVolbu.First

            Using frm = New ShopPredajTlacSumarNaFiskalParametre(AWE, zoznamDkpNaVolbu, dkp, TypZobrazeniaGridu, datumOd, datumDo, vsetkyObdobia)
                If frm.ShowDialog(FindForm) <> DialogResult.OK Then Exit Sub

                ' The text is built in the still-open uow from the values confirmed in the dialog,
                ' not from the defaults computed above.
                Dim textNaTlac = VytvorSumarnyPrehladPredajaPreBlockovuTlac(uow, frm.DKP, frm.DatumOd, frm.DatumDo, frm.VsetkyZaznamyNamiestoPodlaDatumu, frm.TypZobrazeniaGridu)
                Dim FiskalInicializovany = FiscalInicializacia(False)
                If FiskalInicializovany = False Then Exit Sub
                Dim uspech As Boolean
                SpolFun.WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP", Nothing, Nothing, False)
                ' Finally hides the wait form even if NefiskalnaTlac throws.
                Try
                    uspech = Fiscal.NefiskalnaTlac(textNaTlac)
                Finally
                    SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                End Try
                If uspech = False Then Info.Vystraha("Sumárny prehľad predaja sa nepodarilo vytlačiť.")
            End Using
        End Using

    End Sub
End Class
End Namespace
