' Imports fixed-asset movements from DBF rows into XPO objects and adjusts a card's monthly and
' yearly depreciation records around disposals. ImportPohybMajetok finds or creates a
' tPohybMajetok, either by record key or by card, date, amount and kind. It then fills the
' movement from the row and from the Vfp fields of the card held in ImportHelper.XpObjekt.
' PridajPoOdpisani writes disposal corrections into monthly records, and PridajVyradeniaDoOdpisov
' reads those corrections back to spread them over the months. All new objects live in the
' caller's unit of work.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Ucto
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class FixedAssetVfpImport
    Inherits ImportVfpEcosun

    'uow je rozpracovana transakcia, do ktorej sa naimportovany objekt zara, po jej provedeni volajucou aplikaciou je importovana transakcia dokoncena 

    Private Sub PridajVyradeniaDoOdpisov(ByVal lOdpisovanyMajetok As tOdpisovanyMajetok, ByVal uow As UnitOfWorkEcoSun)
        'korekcia oprvaky keby vyradenie neslo c. 18 aky sa cely zbytok opravky da na danove i uctovne vyradenie
        Dim vsetkyMesiace = From o As tOdpisMesacnyMajetok In lOdpisovanyMajetok.OdpisyMesacne Where o.KorekciaOpravkyVyradenieDanove <> 0 Or o.KorekciaOpravkyVyradenieUctovne <> 0 Order By o.Rok, o.Mesiac
        ' The last month by year and month with a nonzero disposal correction anchors the spread;
        ' when no such month exists nothing changes.
        Dim posledny = vsetkyMesiace.LastOrDefault
        If posledny Is Nothing Then Exit Sub
        ' The divisor is one less than the number of monthly records, so a card with 13 months
        ' divides by 12.
        Dim pocetMesiacovVyradeny = lOdpisovanyMajetok.OdpisyMesacne.Count - 1
        Dim bol = False
        ' Walks the collection in its stored order, skipping every month before the anchor and
        ' handling the anchor and each month after it.
        For Each odpis As tOdpisMesacnyMajetok In lOdpisovanyMajetok.OdpisyMesacne
            If odpis Is posledny Then
                bol = True
            ElseIf Not bol Then
                Continue For
            End If
            ' Months after the anchor rebuild accumulated depreciation and remaining value from
            ' the previous month, carrying the anchor's adjusted totals forward.
            If Not odpis Is posledny Then
                'v poslednom mesiaci opravky nastavi vyradenie
                odpis.OpravkyDanove = odpis.PredchadzajuciOdpis.OpravkyDanove + odpis.OdpisDanovy
                odpis.OpravkyUctovne = odpis.PredchadzajuciOdpis.OpravkyUctovne + odpis.OdpisUctovny
                odpis.ZostatokDanovy = odpis.PredchadzajuciOdpis.ZostatokDanovy - odpis.OdpisDanovy
                odpis.ZostatokUctovny = odpis.PredchadzajuciOdpis.ZostatokUctovny - odpis.OdpisUctovny
            End If
            If odpis.KorekciaOpravkyVyradenieUctovne <> 0 Or odpis.KorekciaOpravkyVyradenieDanove <> 0 Then
                ' The correction is split into a per-month share rounded to cents, multiplied by
                ' Polozka minus one, then truncated; e.g. correction 1000, divisor 12, Polozka 13
                ' gives 83.33 × 12 = 999.96, truncated to 999.
                Dim rozlozenieDanove = Math.Round(odpis.KorekciaOpravkyVyradenieDanove / pocetMesiacovVyradeny, 2, MidpointRounding.AwayFromZero) * (odpis.Polozka - 1)
                Dim rozlozenieUctove = Math.Round(odpis.KorekciaOpravkyVyradenieUctovne / pocetMesiacovVyradeny, 2, MidpointRounding.AwayFromZero) * (odpis.Polozka - 1)
                rozlozenieDanove = Math.Truncate(rozlozenieDanove) 'pri vyradeni sa opravky nezhodovali so starou verziou, lebo pri odpisoch bola desatina a pri vyradeni nie. Zaokruhlenie nikdy nie je tak presne kolko treba medzi korekcie.
                rozlozenieUctove = Math.Truncate(rozlozenieUctove)
                ' In that example accumulated depreciation gains 999, remaining value gains the
                ' leftover 1, and the correction shrinks to that same 1.
                odpis.ZostatokDanovy += odpis.KorekciaOpravkyVyradenieDanove - rozlozenieDanove
                odpis.ZostatokUctovny += odpis.KorekciaOpravkyVyradenieUctovne - rozlozenieUctove
                odpis.OpravkyDanove += rozlozenieDanove
                odpis.OpravkyUctovne += rozlozenieUctove
                odpis.KorekciaOpravkyVyradenieDanove -= rozlozenieDanove
                odpis.KorekciaOpravkyVyradenieUctovne -= rozlozenieUctove
            End If
        Next
    End Sub
    ''' <summary>
    ''' Books each non-activation movement into the yearly and monthly records for its date, raising
    ''' accumulated depreciation and lowering disposal corrections; a card with no monthly records
    ''' is left untouched.
    ''' </summary>
    Private Sub PridajPoOdpisani(ByVal lOdpisovanyMajetok As tOdpisovanyMajetok, ByVal uow As UnitOfWorkEcoSun)
        Dim vsetkyMesiace = From o As tOdpisMesacnyMajetok In lOdpisovanyMajetok.OdpisyMesacne Order By o.Rok, o.Mesiac
        Dim posledny = vsetkyMesiace.LastOrDefault
        If Not posledny Is Nothing Then
            For Each pohyb As tPohybMajetok In (From p As tPohybMajetok In lOdpisovanyMajetok.Pohyby Where Not p.DruhPohybu.Typ = eTypPohybuMajetok.Aktivacia).ToList
                ' Processing stops at the first virtual movement in list order, so movements after
                ' it are not booked.
                If pohyb.DruhPohybu.Typ = eTypPohybuMajetok.Virtualny Then Exit For
                Dim vyr = lOdpisovanyMajetok.OdpisyRocne.Cast(Of tOdpisRocnyMajetok).Where(Function(rva) rva.Rok = pohyb.Datum.Year).FirstOrDefault
                If vyr Is Nothing Then
                    ' Inside the initializer Rok and Karta are set before Polozka reads
                    ' PredchadzajuciOdpis, so the previous record is resolved for this card and
                    ' year, and the new record is numbered one past it.
                    vyr = New tOdpisRocnyMajetok(uow) With {.Rok = pohyb.Datum.Year, .Karta = pohyb.Karta, .Polozka = .PredchadzajuciOdpis.Polozka + 1}
                    ' A missing year copies the previous year's opening balances, accumulated
                    ' depreciation and remaining values, and is flagged as tax-locked.
                    vyr.PociatocnyZostatokDanovy = vyr.PredchadzajuciOdpis.PociatocnyZostatokDanovy
                    vyr.PociatocnyZostatokUctovny = vyr.PredchadzajuciOdpis.PociatocnyZostatokUctovny
                    vyr.OpravkyDanove = vyr.PredchadzajuciOdpis.OpravkyDanove
                    vyr.OpravkyUctovne = vyr.PredchadzajuciOdpis.OpravkyUctovne
                    vyr.ZostatokDanovy = vyr.PredchadzajuciOdpis.ZostatokDanovy
                    vyr.ZostatokUctovny = vyr.PredchadzajuciOdpis.ZostatokUctovny
                    vyr.ZamknutyDanovy = True
                End If
                vyr.OpravkyDanove += pohyb.Ciastka
                vyr.OpravkyUctovne += pohyb.CiastkaUctovna
                vyr.KorekciaOpravkyVyradenieDanove -= pohyb.Ciastka
                vyr.KorekciaOpravkyVyradenieUctovne -= pohyb.CiastkaUctovna
                Dim mes = lOdpisovanyMajetok.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok).Where(Function(rva) rva.Rok = pohyb.Datum.Year And rva.Mesiac = pohyb.Datum.Month).FirstOrDefault
                If mes Is Nothing Then
                    ' The same ordering applies here; a missing month copies only accumulated
                    ' depreciation from the previous month and is flagged as accounting-locked.
                    mes = New tOdpisMesacnyMajetok(uow) With {.Rok = pohyb.Datum.Year, .Mesiac = pohyb.Datum.Month, .Karta = pohyb.Karta, .Polozka = .PredchadzajuciOdpis.Polozka + 1}
                    mes.OpravkyDanove = mes.PredchadzajuciOdpis.OpravkyDanove
                    mes.OpravkyUctovne = mes.PredchadzajuciOdpis.OpravkyUctovne
                    mes.ZamknutyUctovny = True
                End If
                mes.OpravkyDanove += pohyb.Ciastka
                mes.OpravkyUctovne += pohyb.CiastkaUctovna
                ' The tax correction also adds the month's accounting depreciation, while the
                ' accounting correction only subtracts the movement amount.
                mes.KorekciaOpravkyVyradenieDanove += mes.OdpisUctovny - pohyb.Ciastka
                mes.KorekciaOpravkyVyradenieUctovne -= pohyb.CiastkaUctovna
            Next
        End If
    End Sub

    ''' <summary>
    ''' Loads one DBF movement row onto the card held by the helper, reusing a matching movement so
    ''' that a repeated import updates rather than duplicates.
    ''' </summary>
    Public Sub ImportPohybMajetok(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)
        Dim DruhyPohybu As String
        Dim dbfPohyb As Dbf.Import.Pohyby
        dbfPohyb = DajVfpDbf(Of Dbf.Import.Pohyby)(row)
        Dim zaznam = dbfPohyb.zaznam

        ' Without a helper there is no card to attach to, so the row is skipped.
        If ImportHelper Is Nothing Then Return
        Dim lPohyb As tPohybMajetok = Nothing
        Dim lCiastka As Decimal
        ' Rows without a record key match on card number, date, amount and kind code. The amount
        ' is divided by 30.126 and rounded to cents when the movement date is before 2009, and the
        ' kind defaults to 50.
        If String.IsNullOrEmpty(zaznam) Then
            Dim lKod = "50"
            If dbfPohyb.datum.Year < 2009 Then
                lCiastka = System.Math.Round(Convert.ToDouble(dbfPohyb.suma) / 30.126, 2, MidpointRounding.AwayFromZero)
            Else
                lCiastka = dbfPohyb.suma
            End If
            If dbfPohyb.sposob.IsNotEmpty Then
                lKod = dbfPohyb.sposob
            Else
            End If
            lPohyb = uow.FindObject(Of tPohybMajetok)(CriteriaOperator.Parse("Karta.EvidCislo=? and Datum=? and Ciastka=? and DruhPohybu.Kod=?", dbfPohyb.evci, dbfPohyb.datum, lCiastka, lKod))
        Else
            ' Rows with a record key match on that key together with the card number.
            lPohyb = uow.FindObject(Of tPohybMajetok)(CriteriaOperator.Parse("Zaznam=? and Karta.EvidCislo=?", dbfPohyb.zaznam, dbfPohyb.evci))
        End If

        If lPohyb Is Nothing Then
            ' A new movement gets its owner through lOrginalOID and keeps the row's key for later
            ' matching.
            lPohyb = New tPohybMajetok(uow)
            lOrginalOID.PridelVlastnikaZaznamu(lPohyb)
            lPohyb.Zaznam = dbfPohyb.zaznam
        End If
        lPohyb.Karta = CType(ImportHelper.XpObjekt, tOdpisovanyMajetok)
        lPohyb.Poznamka = dbfPohyb.pozn

        lPohyb.Datum = dbfPohyb.datum
        lPohyb.ZaciatokOdpisovania = dbfPohyb.datum
        ' Here conversion depends on the card's acquisition date, not the movement date; e.g. suma
        ' 3012.60 becomes 100.00 for both amounts.
        If lPohyb.Karta.DatumNadobudnutia.Year < 2009 Then
            lPohyb.Ciastka = System.Math.Round(Convert.ToDouble(dbfPohyb.suma) / 30.126, 2, MidpointRounding.AwayFromZero)
            lPohyb.CiastkaUctovna = System.Math.Round(Convert.ToDouble(dbfPohyb.suma) / 30.126, 2, MidpointRounding.AwayFromZero)
        Else
            lPohyb.Ciastka = dbfPohyb.suma
            lPohyb.CiastkaUctovna = dbfPohyb.suma
        End If
        lPohyb.CisloDokladu = Convert.ToInt64(dbfPohyb.cisdok)
        If dbfPohyb.sposob.IsNotEmpty Then
            lPohyb.DruhPohybu = DajObjekt(Of tDruhPohybuMajetok)("Kod", dbfPohyb.sposob, uow, True)
        Else

            lPohyb.DruhPohybu = DajObjekt(Of tDruhPohybuMajetok)("Kod", "50", uow, True)
        End If

        DruhyPohybu = dbfPohyb.dpoh
        Select Case DruhyPohybu
            ' A disposal replaces both amounts with the negated sum of the card's non-virtual
            ' movements, so disposal values are stored as negative.
            Case "VYR"
                'vo starej verzii vyradovacie pohyby nemaju zaporne znamienko, teraz su zaporne, to spravim nasobenim -1
                Dim vyr = Aggregate o As tPohybMajetok In lPohyb.Karta.Pohyby Where Not o.DruhPohybu.Typ = eTypPohybuMajetok.Virtualny Into Sum(o.Ciastka)
                lPohyb.Ciastka = vyr * -1
                Dim vyrU = Aggregate o As tPohybMajetok In lPohyb.Karta.Pohyby Where Not o.DruhPohybu.Typ = eTypPohybuMajetok.Virtualny Into Sum(o.CiastkaUctovna)
                lPohyb.CiastkaUctovna = vyrU * -1
            Case "ZARS" 'aktivacnu zasebe neupravujeme
            Case "ZNIP"
                ' ZNIP rows take the first movement kind whose Typ is ZostatkovaCena, overriding
                ' the kind set from sposob.
                lPohyb.DruhPohybu = uow.FindObject(Of tDruhPohybuMajetok)(CriteriaOperator.Parse("Typ=?", eTypPohybuMajetok.ZostatkovaCena))
        End Select

        ' Optional fields are copied only when non-empty, so a reused movement keeps earlier
        ' values when the row leaves them blank.
        If Not String.IsNullOrEmpty(dbfPohyb.druh) Then
            lPohyb.DruhDokladu = DajObjekt(Of tDruhUctDokladu)("Druh", dbfPohyb.druh, uow, True)
        End If
        If Not String.IsNullOrEmpty(dbfPohyb.md) Then
            lPohyb.VfpUcetMD = dbfPohyb.md
        End If
        If Not String.IsNullOrEmpty(dbfPohyb.dl) Then
            lPohyb.VfpUcetDL = dbfPohyb.dl
        End If
        If Not String.IsNullOrEmpty(dbfPohyb.hsmd) Then
            lPohyb.VfpHsMD = dbfPohyb.hsmd
        End If
        If Not String.IsNullOrEmpty(dbfPohyb.hsdl) Then
            lPohyb.VfpHsDL = dbfPohyb.hsdl
        End If
        ' Disposals take the analytic account from the debit column, other movements from the
        ' credit column.
        If lPohyb.JeVyradenie Then
            lPohyb.Ucet = DajObjekt(Of tUcetAnalytika)("Ucet", dbfPohyb.md, uow, True)
        Else
            lPohyb.Ucet = DajObjekt(Of tUcetAnalytika)("Ucet", dbfPohyb.dl, uow, True)
        End If
        lPohyb.DanovyOdpis = lPohyb.Karta.VfpDanovyOdpis
        lPohyb.UctovnyOdpis = lPohyb.Karta.VfpUctovnyOdpis
        lPohyb.DanovaSkupina = lPohyb.Karta.VfpDanovaSkupina
        lPohyb.UctovnaSkupina = lPohyb.Karta.VfpUctovnaSkupina
        lPohyb.DanovyOdpis1rok = lPohyb.Karta.VfpDanovyOdpis1rok
        lPohyb.UctovnyOdpis1rok = lPohyb.Karta.VfpUctovnyOdpis1rok
        ' The movement counts as posted only when uct is A, in either letter case.
        lPohyb.Zauct = If(dbfPohyb.uct.ToUpper = "A", True, False)
    End Sub
End Class
