' Fills in depreciation history for imported asset cards and imports asset movements from DBF
' rows, creating every new object in the UnitOfWorkEcoSun passed in. PridajNeodpisovany seeds a
' first yearly and monthly record from the acquisition value when a card has no depreciation yet.
' PridajPoOdpisani turns movements dated after the last monthly record into yearly and monthly
' entries. PridajVyradeniaDoOdpisov works on the same KorekciaOpravkyVyradenie fields, spreading
' them into Opravky and Zostatok. ImportPohybMajetok matches or creates one tPohybMajetok per row
' and attaches it to the card held by the import helper.
Imports System.Collections.Generic
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Imports ObneDor.EcoSun.Data.Majetok
Imports ObneDor.EcoSun.Data.Uctovnictvo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Dbf.Import
Partial Public Class ImportVfpPU
    Inherits ImportVfpEcosun

#Region "Karty"


    ''' <summary>
    ''' Returns at once if the card already has any yearly record, since the ordering by Rok only
    ''' picks a record and any non-null result stops the method. Otherwise it adds a first yearly
    ''' record for the acquisition year. Its opening and remaining balances, tax and accounting, all
    ''' equal VfpNadobudaciaHodnota, and its tax side is locked.
    ''' </summary>
    Private Sub PridajNeodpisovany(ByVal lOdpisovanyMajetok As tOdpisovanyMajetok, ByVal uow As UnitOfWorkEcoSun)
        Dim lLastOdpis = lOdpisovanyMajetok.OdpisyRocne.Cast(Of tOdpisRocnyMajetok)().Select(Function(o) o).OrderBy(Function(x) x.Rok).LastOrDefault()
        If (lLastOdpis IsNot Nothing) Then
            Return
        End If

        lLastOdpis = New tOdpisRocnyMajetok(uow)
        lLastOdpis.Rok = lOdpisovanyMajetok.DatumNadobudnutia.Year
        lLastOdpis.Karta = lOdpisovanyMajetok
        lLastOdpis.Polozka = 1

        lLastOdpis.PociatocnyZostatokDanovy = lOdpisovanyMajetok.VfpNadobudaciaHodnota
        lLastOdpis.PociatocnyZostatokUctovny = lOdpisovanyMajetok.VfpNadobudaciaHodnota
        lLastOdpis.ZostatokDanovy = lOdpisovanyMajetok.VfpNadobudaciaHodnota
        lLastOdpis.ZostatokUctovny = lOdpisovanyMajetok.VfpNadobudaciaHodnota
        lLastOdpis.ZamknutyDanovy = True

        ' A monthly seed for the acquisition month is added only if no monthly record exists. It
        ' carries the acquisition value as both remainders, is locked on the accounting side and
        ' gets no Opravky.
        Dim lLastOdpisMesiac = lOdpisovanyMajetok.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)().Select(Function(o) o).OrderBy(Function(x) x.Rok).ThenBy(Function(x) x.Mesiac).LastOrDefault()
        If (lLastOdpisMesiac Is Nothing) Then
            lLastOdpisMesiac = New tOdpisMesacnyMajetok(uow)
            lLastOdpisMesiac.Rok = lOdpisovanyMajetok.DatumNadobudnutia.Year
            lLastOdpisMesiac.Mesiac = lOdpisovanyMajetok.DatumNadobudnutia.Month
            lLastOdpisMesiac.Karta = lOdpisovanyMajetok
            lLastOdpisMesiac.Polozka = 1

            lLastOdpisMesiac.ZostatokDanovy = lOdpisovanyMajetok.VfpNadobudaciaHodnota
            lLastOdpisMesiac.ZostatokUctovny = lOdpisovanyMajetok.VfpNadobudaciaHodnota
            lLastOdpisMesiac.ZamknutyUctovny = True
        End If
    End Sub


    ''' <summary>
    ''' Redistributes disposal corrections. It finds the latest month, by Rok then Mesiac, whose tax
    ''' or accounting KorekciaOpravkyVyradenie is nonzero, then walks OdpisyMesacne in collection
    ''' order and skips every record before that one. Records after it get Opravky and Zostatok
    ''' rebuilt from their predecessor. Any visited record with a nonzero correction moves part of
    ''' it into Opravky.
    ''' </summary>
    Private Sub PridajVyradeniaDoOdpisov(ByVal lOdpisovanyMajetok As tOdpisovanyMajetok, ByVal uow As UnitOfWorkEcoSun)
        Dim lLastOdpis = lOdpisovanyMajetok.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)() _
            .Where(Function(o) o.KorekciaOpravkyVyradenieDanove <> 0 Or o.KorekciaOpravkyVyradenieUctovne <> 0) _
            .OrderBy(Function(x) x.Rok).ThenBy(Function(x) x.Mesiac).LastOrDefault()
        If (lLastOdpis Is Nothing) Then
            Return
        End If

        ' Divisor for the correction share: the number of monthly records minus one.
        Dim count As Integer = lOdpisovanyMajetok.OdpisyMesacne.Count - 1
        Dim found As Boolean = False
        For Each odpis As tOdpisMesacnyMajetok In lOdpisovanyMajetok.OdpisyMesacne
            If Not (odpis Is lLastOdpis) Then
                If Not found Then
                    Continue For
                End If
            Else
                found = True
            End If

            ' The anchor record keeps its stored Opravky and Zostatok, and only later records are
            ' recomputed as running totals. For example, predecessor Opravky 400 and Zostatok 600
            ' with OdpisDanovy 100 give Opravky 500 and Zostatok 500.
            If Not (odpis Is lLastOdpis) Then
                If Not odpis.PredchadzajuciOdpis Is Nothing Then
                    odpis.OpravkyDanove = odpis.PredchadzajuciOdpis.OpravkyDanove + odpis.OdpisDanovy
                    odpis.OpravkyUctovne = odpis.PredchadzajuciOdpis.OpravkyUctovne + odpis.OdpisUctovny

                    odpis.ZostatokDanovy = odpis.PredchadzajuciOdpis.ZostatokDanovy - odpis.OdpisDanovy
                    odpis.ZostatokUctovny = odpis.PredchadzajuciOdpis.ZostatokUctovny - odpis.OdpisUctovny
                Else
                    ' Without a predecessor the running totals start from this month alone, so
                    ' Zostatok becomes the negated depreciation.
                    odpis.OpravkyDanove = odpis.OdpisDanovy
                    odpis.OpravkyUctovne = odpis.OdpisUctovny

                    odpis.ZostatokDanovy = -odpis.OdpisDanovy
                    odpis.ZostatokUctovny = -odpis.OdpisUctovny
                End If
            End If

            If odpis.KorekciaOpravkyVyradenieUctovne <> 0 Or odpis.KorekciaOpravkyVyradenieDanove <> 0 Then

                ' The share moved into Opravky is the correction divided by count, rounded to
                ' cents, times (Polozka - 1), then truncated to whole units. For example,
                ' correction 100, count 3 and Polozka 3 give 33.33 * 2 = 66.66, truncated to 66,
                ' so Zostatok gains 34, Opravky gains 66 and the correction left is 34. With
                ' Polozka 1 the share is 0 and the whole correction goes to Zostatok.
                Dim korekciaVyradDanova As Decimal = Math.Round(odpis.KorekciaOpravkyVyradenieDanove / count, 2, MidpointRounding.AwayFromZero) * (odpis.Polozka - 1)
                Dim korekciaVyradUctovna As Decimal = Math.Round(odpis.KorekciaOpravkyVyradenieUctovne / count, 2, MidpointRounding.AwayFromZero) * (odpis.Polozka - 1)

                korekciaVyradDanova = Math.Truncate(korekciaVyradDanova)
                korekciaVyradUctovna = Math.Truncate(korekciaVyradUctovna)

                odpis.ZostatokDanovy += odpis.KorekciaOpravkyVyradenieDanove - korekciaVyradDanova
                odpis.ZostatokUctovny += odpis.KorekciaOpravkyVyradenieUctovne - korekciaVyradUctovna

                odpis.OpravkyDanove += korekciaVyradDanova
                odpis.OpravkyUctovne += korekciaVyradUctovna

                ' The correction keeps only the unmoved remainder, which equals what was added to
                ' Zostatok.
                odpis.KorekciaOpravkyVyradenieDanove -= korekciaVyradDanova
                odpis.KorekciaOpravkyVyradenieUctovne -= korekciaVyradUctovna
            End If
        Next

    End Sub

    ''' <summary>
    ''' Converts movements dated after the last day of the latest monthly record into depreciation
    ''' entries. Each one adds its amount to Opravky and subtracts it from KorekciaOpravkyVyradenie
    ''' in the yearly and monthly record for its date, creating those records when missing. Nothing
    ''' happens if the card has no monthly record.
    ''' </summary>
    Private Sub PridajPoOdpisani(ByVal lOdpisovanyMajetok As tOdpisovanyMajetok, ByVal uow As UnitOfWorkEcoSun)
        Dim lLastOdpis As tOdpisMesacnyMajetok = lOdpisovanyMajetok.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)().Select(Function(o) o).OrderBy(Function(x) x.Rok) _
            .ThenBy(Function(x) x.Mesiac) _
            .LastOrDefault()

        If (lLastOdpis IsNot Nothing) Then

            ' The selected movements stay in collection order and are not sorted by date.
            Dim lPohyby As List(Of tPohybMajetok) = lOdpisovanyMajetok.Pohyby.Cast(Of tPohybMajetok)().Where(Function(o) o.Datum > lLastOdpis.PoslednyDenMesiac).ToList()
            For Each lPohyb As tPohybMajetok In lPohyby

                ' The first movement of type ePrevodPrecineniePripisok ends processing, so any
                ' later movements in the list are left untouched, whatever their type.
                If (lPohyb.DruhPohybu.Typ = eTypPohybuMajetok.ePrevodPrecineniePripisok) Then
                    Exit For
                Else
                    'pohyb do daneho roka a mesiaca
                    Dim lOdpisRok As tOdpisRocnyMajetok = lOdpisovanyMajetok.OdpisyRocne.Cast(Of tOdpisRocnyMajetok)().Where(Function(o) o.Rok = lPohyb.Datum.Year) _
                      .FirstOrDefault()
                    If (lOdpisRok Is Nothing) Then
                        lOdpisRok = New tOdpisRocnyMajetok(uow)
                        lOdpisRok.Rok = lPohyb.Datum.Year
                        ' Rok and Karta are assigned before PredchadzajuciOdpis is read. The new
                        ' yearly record then copies Polozka + 1 and every opening, Opravky and
                        ' Zostatok value from whatever record that property returns. Karta comes
                        ' from the movement, not from the card passed in.
                        lOdpisRok.Karta = lPohyb.Karta

                        'Nastavenie dalsich poloziek odpisu
                        lOdpisRok.Polozka = lOdpisRok.PredchadzajuciOdpis.Polozka + 1

                        lOdpisRok.PociatocnyZostatokDanovy = lOdpisRok.PredchadzajuciOdpis.PociatocnyZostatokDanovy
                        lOdpisRok.PociatocnyZostatokUctovny = lOdpisRok.PredchadzajuciOdpis.PociatocnyZostatokUctovny
                        lOdpisRok.OpravkyDanove = lOdpisRok.PredchadzajuciOdpis.OpravkyDanove
                        lOdpisRok.OpravkyUctovne = lOdpisRok.PredchadzajuciOdpis.OpravkyUctovne
                        lOdpisRok.ZostatokDanovy = lOdpisRok.PredchadzajuciOdpis.ZostatokDanovy
                        lOdpisRok.ZostatokUctovny = lOdpisRok.PredchadzajuciOdpis.ZostatokUctovny
                        lOdpisRok.ZamknutyDanovy = True
                    End If
                    ' The movement amount is added to Opravky and subtracted from the correction.
                    ' A movement of 200 raises Opravky by 200 and lowers the correction by 200.
                    lOdpisRok.OpravkyDanove += lPohyb.Ciastka
                    lOdpisRok.OpravkyUctovne += lPohyb.CiastkaUctovna
                    ' nastavenie korekcie vyradenia
                    lOdpisRok.KorekciaOpravkyVyradenieDanove += -lPohyb.Ciastka
                    lOdpisRok.KorekciaOpravkyVyradenieUctovne += -lPohyb.CiastkaUctovna
                    Dim lOdpisMes As tOdpisMesacnyMajetok = lOdpisovanyMajetok.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)() _
                        .Where(Function(om) om.Mesiac = lPohyb.Datum.Month AndAlso om.Rok = lPohyb.Datum.Year) _
                        .FirstOrDefault()
                    If (lOdpisMes Is Nothing) Then
                        lOdpisMes = New tOdpisMesacnyMajetok(uow)
                        lOdpisMes.Rok = lPohyb.Datum.Year
                        lOdpisMes.Mesiac = lPohyb.Datum.Month
                        lOdpisMes.Karta = lPohyb.Karta

                        ' A new monthly record copies only Polozka + 1 and the Opravky totals from
                        ' its predecessor, and its Zostatok values are not set here.
                        lOdpisMes.Polozka = lOdpisMes.PredchadzajuciOdpis.Polozka + 1

                        lOdpisMes.OpravkyDanove = lOdpisMes.PredchadzajuciOdpis.OpravkyDanove
                        lOdpisMes.OpravkyUctovne = lOdpisMes.PredchadzajuciOdpis.OpravkyUctovne
                        lOdpisMes.ZamknutyUctovny = True
                    End If
                    lOdpisMes.OpravkyDanove += lPohyb.Ciastka
                    lOdpisMes.OpravkyUctovne += lPohyb.CiastkaUctovna
                    ' The tax correction also gains the month's OdpisUctovny, while the accounting
                    ' correction gets only the negated amount. For example, OdpisUctovny 50 and
                    ' Ciastka 200 change the tax correction by -150.
                    lOdpisMes.KorekciaOpravkyVyradenieDanove += lOdpisMes.OdpisUctovny - lPohyb.Ciastka ' odovzdala sa vyska odpisu
                    lOdpisMes.KorekciaOpravkyVyradenieUctovne += -lPohyb.CiastkaUctovna
                End If
            Next
        End If

    End Sub

#End Region

#Region "Pohyby"

    ''' <summary>
    ''' Imports one DBF movement row. It finds the existing tPohybMajetok or creates one, then
    ''' overwrites its fields from the row and from the card in ImportHelper.XpObjekt. The row is
    ''' read before the helper check, but a Nothing helper ends the import with no object changed.
    ''' </summary>
    Public Sub ImportPohybMajetok(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)
        Dim lPohybyDbf As Pohyby = DajVfpDbf(Of Pohyby)(row)
        Dim lZaznam As String = lPohybyDbf.zaznam

        If (ImportHelper Is Nothing) Then
            Return
        End If

        Dim lPohyb As tPohybMajetok = Nothing
        ' With a Zaznam, the match key is Zaznam plus the card's EvidCislo. Without one, it is
        ' card, date, converted amount and movement kind code, so re-importing the same row
        ' updates the existing movement rather than duplicating it.
        If Not (String.IsNullOrEmpty(lZaznam)) Then
            lPohyb = uow.FindObject(Of tPohybMajetok)(CriteriaOperator.Parse("Zaznam=? and Karta.EvidCislo=?", lPohybyDbf.zaznam, lPohybyDbf.evci))
        Else
            ' This default kind code is used when the row has no sposob, and it matches the
            ' default assigned further down.
            Dim lSposobOdpisu As String = "50"
            Dim lCiastka As Decimal

            ' For the lookup, the conversion depends on the movement's own year; for example, suma
            ' 301.26 dated before 2009 becomes 301.26 / 30.126 = 10.00. The stored amount below
            ' depends on the card's acquisition year instead.
            If (lPohybyDbf.datum.Year < 2009) Then
                lCiastka = Math.Round(Convert.ToDouble(lPohybyDbf.suma) / 30.126, 2, MidpointRounding.AwayFromZero)
            Else
                lCiastka = lPohybyDbf.suma
            End If

            If (lPohybyDbf.sposob.IsNotEmpty()) Then
                lSposobOdpisu = lPohybyDbf.sposob
            End If

            lPohyb = uow.FindObject(Of tPohybMajetok)(CriteriaOperator.Parse("Karta.EvidCislo=? and Datum=? and Ciastka=? and DruhPohybu.Kod=?", lPohybyDbf.evci, lPohybyDbf.datum, lCiastka, lSposobOdpisu))
        End If

        If (lPohyb Is Nothing) Then
            lPohyb = New tPohybMajetok(uow)
            ' Only a newly created movement is passed to lOrginalOID and gets a Zaznam; an
            ' existing one keeps both.
            lOrginalOID.PridelVlastnikaZaznamu(lPohyb)
            lPohyb.Zaznam = lPohybyDbf.zaznam
        End If

        lPohyb.Karta = ImportHelper.XpObjekt
        lPohyb.Poznamka = lPohybyDbf.pozn
        lPohyb.Datum = lPohybyDbf.datum


        lPohyb.ZaciatokOdpisovania = lPohybyDbf.datum

        ' Tax and accounting amounts both take the same value, which is divided by 30.126 and
        ' rounded to cents when the card was acquired before 2009.
        If (lPohyb.Karta.DatumNadobudnutia.Year < 2009) Then
            lPohyb.Ciastka = Math.Round(Convert.ToDouble(lPohybyDbf.suma) / 30.126, 2, MidpointRounding.AwayFromZero)
            lPohyb.CiastkaUctovna = Math.Round(Convert.ToDouble(lPohybyDbf.suma) / 30.126, 2, MidpointRounding.AwayFromZero)
        Else
            lPohyb.Ciastka = lPohybyDbf.suma
            lPohyb.CiastkaUctovna = lPohybyDbf.suma
        End If

        lPohyb.CisloDokladu = Convert.ToInt64(lPohybyDbf.cisdok)
        If (lPohybyDbf.sposob.IsNotEmpty()) Then
            lPohyb.DruhPohybu = DajObjekt(Of tDruhPohybuMajetok)("Kod", lPohybyDbf.sposob, uow, True)
        Else
            lPohyb.DruhPohybu = DajObjekt(Of tDruhPohybuMajetok)("Kod", "50", uow, True)
        End If

        ' The dpoh code can override the amounts or kind set above. VYR replaces both amounts with
        ' the negated sum over the card's movements whose type is not ePrevodPrecineniePripisok,
        ' so movements of 300 and 200 give -500. ZARS changes nothing. ZNIP replaces the kind with
        ' the first kind of type ePrevodPrecinenieOdpisok, ignoring sposob.
        Select Case lPohybyDbf.dpoh
            Case "VYR"
                'Pokial prisiel do importu vyradeny majek

                lPohyb.Ciastka = (lPohyb.Karta.Pohyby.Cast(Of tPohybMajetok)().Where(Function(o) o.DruhPohybu.Typ <> eTypPohybuMajetok.ePrevodPrecineniePripisok).Sum(Function(x) x.Ciastka)) * -1
                lPohyb.CiastkaUctovna = (lPohyb.Karta.Pohyby.Cast(Of tPohybMajetok)().Where(Function(o) o.DruhPohybu.Typ <> eTypPohybuMajetok.ePrevodPrecineniePripisok).Sum(Function(x) x.CiastkaUctovna)) * -1
            Case "ZARS"

            Case "ZNIP"
                lPohyb.DruhPohybu = uow.FindObject(Of tDruhPohybuMajetok)(CriteriaOperator.Parse("Typ=?", eTypPohybuMajetok.ePrevodPrecinenieOdpisok))

        End Select

        ' These fields are written only when the row has a value, so an empty DBF field keeps
        ' whatever an earlier import stored.
        If Not (String.IsNullOrEmpty(lPohybyDbf.druh)) Then
            lPohyb.DruhDokladu = DajObjekt(Of tDruhUctDokladu)("Druh", lPohybyDbf.druh, uow, True)
        End If

        If Not (String.IsNullOrEmpty(lPohybyDbf.md)) Then
            lPohyb.VfpUcetMD = lPohybyDbf.md
        End If

        If Not (String.IsNullOrEmpty(lPohybyDbf.dl)) Then
            lPohyb.VfpUcetDL = lPohybyDbf.dl
        End If

        If Not (String.IsNullOrEmpty(lPohybyDbf.hsmd)) Then
            lPohyb.VfpHsMD = lPohybyDbf.hsmd
        End If

        If Not (String.IsNullOrEmpty(lPohybyDbf.hsdl)) Then
            lPohyb.VfpHsDL = lPohybyDbf.hsdl
        End If

        ' Disposals take their account from the md column, and other movements take it from dl.
        If lPohyb.JeVyradenie Then
            lPohyb.Ucet = DajObjekt(Of tUcetAnalytika)("Ucet", lPohybyDbf.md, uow, True)
        Else
            lPohyb.Ucet = DajObjekt(Of tUcetAnalytika)("Ucet", lPohybyDbf.dl, uow, True)
        End If

        ' Depreciation methods, groups and first-year settings come from the card's Vfp fields,
        ' not from the row.
        lPohyb.DanovyOdpis = lPohyb.Karta.VfpDanovyOdpis
        lPohyb.UctovnyOdpis = lPohyb.Karta.VfpUctovnyOdpis
        lPohyb.DanovaSkupina = lPohyb.Karta.VfpDanovaSkupina
        lPohyb.UctovnaSkupina = lPohyb.Karta.VfpUctovnaSkupina
        lPohyb.DanovyOdpis1rok = lPohyb.Karta.VfpDanovyOdpis1rok
        lPohyb.UctovnyOdpis1rok = lPohyb.Karta.VfpUctovnyOdpis1rok

        ' Zauct is true only when uct is A, in either upper or lower case.
        lPohyb.Zauct = If(lPohybyDbf.uct.ToUpper = "A", True, False)
    End Sub
#End Region

End Class
