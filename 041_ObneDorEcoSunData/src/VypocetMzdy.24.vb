' Keeps a per-day grid of hours for one month of a wage calculation and turns it into the totals
' stored on a PamMzdyVypocet record. PamCas is a jagged array read as PamCas(row)(day), with days
' counted from 1. Row 0 is the day's reference hours, against which a whole day is judged, and
' other rows hold the hours of one absence kind. PamCasClear allocates the grid, and
' PresunDoNeplVolna shifts hours from an absence row into the unpaid-leave row and queues notice
' records in DictPamOznamenieZP. NulujPremenneNepritomnosti zeroes the totals that
' NaplnPamCasNepritomnostami then builds day by day, OdpocitajZOdpracovanychHodin subtracts those
' totals from worked hours, and DoplnDoPamMzdyVypocetHodnoty copies the results onto the record.
' These methods share the instance's Rok and Mesiac for the period being calculated.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports System.Web
Imports System.Xml.XPath
Imports System.Net.Http
Imports System.Net.Http.Json
Imports System.Text.Json
Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Rebuilds PamCas from scratch and drops all earlier values. The outer array gets 56 rows, and
    ''' only rows 0 through PamCas_DniRekondicnyPohyb get a day array; higher rows stay Nothing, so
    ''' any row read elsewhere must fall within that range. Row 1 is preset to -1 on days 1 through
    ''' PamCas_NariadeneVolno80PercZamestnavatelom, and every other allocated cell starts at 0.
    ''' </summary>
    Private Sub PamCasClear()
        ReDim PamCas(55)
        For i As Integer = 0 To PamCas_DniRekondicnyPohyb
            ReDim PamCas(i)(PamCas_NariadeneVolno100PercZamestnavatelom - 1)
            If i = 1 Then
                For j As Integer = 1 To PamCas_NariadeneVolno80PercZamestnavatelom
                    PamCas(i)(j) = -1
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Moves up to in_PresunutHodiny hours of absence row in_DruhNepr into the
    ''' PamCas_NeplateneVolno row and reports the move. It walks backwards from the last day index,
    ''' so the latest days are moved first. in_Od and in_Do are outputs: both are reset, then set to
    ''' the earliest and latest days whose moved hours covered that day's whole row-0 value.
    ''' </summary>
    Private Sub PresunDoNeplVolna(ByVal in_PresunutHodiny As Decimal,
                                  ByVal in_DruhNepr As Integer,
                                  ByRef in_Od As Date,
                                  ByRef in_Do As Date,
                                  Optional ByRef in_pracovnyPomer As tPamPracovnyPomer = Nothing,
                                  Optional in_enumDruhNepritomnosti As enumDruhNepritomnosti = enumDruhNepritomnosti.Nemoc)

        ' Rounding to two places away from zero fixes the remainder that the loop uses up, e.g.
        ' 7.505 becomes 7.51.
        Dim lPresunHod As Decimal = Math.Round(in_PresunutHodiny, 2, MidpointRounding.AwayFromZero)

        'Ozn. OD
        in_Od = Nothing
        'Ozn. DO
        in_Do = Nothing

        ' A day takes part only if it has hours of the chosen absence, a positive row-0 value and
        ' a row-2 value above -1.
        For tDen As Integer = PamCas_NariadeneVolno80PercZamestnavatelom To 1 Step -1
            If PamCas(in_DruhNepr)(tDen) > 0 AndAlso
                    PamCas(0)(tDen) > 0 AndAlso
                    PamCas(2)(tDen) > -1 Then

                ' A day gives at most its own absence hours. Example: a remainder of 12, with 8
                ' absence hours and 8 row-0 hours on days 30 and 29, moves 8 from day 30, which
                ' becomes both in_Od and in_Do. It then moves 4 from day 29, which is only partly
                ' moved and sets no date.
                Dim lPresunVHodinach As Decimal = IIf(PamCas(in_DruhNepr)(tDen) > lPresunHod, lPresunHod, PamCas(in_DruhNepr)(tDen))
                ' Portions under half an hour are not moved. A remainder below 0.5 therefore stays
                ' on the absence row, and the rest of the loop has no effect.
                If CDbl(lPresunVHodinach) < 0.5 Then lPresunVHodinach = 0
                If lPresunVHodinach >= PamCas(0)(tDen) Then
                    ' The first whole day met is the latest one, so in_Do is set once while in_Od
                    ' keeps moving to earlier days.
                    If in_Do = CDate(Nothing) Then in_Do = New Date(Rok, Mesiac, tDen)
                    in_Od = New Date(Rok, Mesiac, tDen)
                End If
                PamCas(PamCas_NeplateneVolno)(tDen) += lPresunVHodinach
                PamCas(in_DruhNepr)(tDen) -= lPresunVHodinach
                lPresunHod -= lPresunVHodinach
            End If
        Next

        If in_Od <> CDate(Nothing) AndAlso in_pracovnyPomer IsNot Nothing Then
            ' The count is the inclusive calendar span between the two dates, so whole days 30 and
            ' 28 give 3 even if day 29 was not fully moved.
            Dim liRozdielDni = in_Do.Day - in_Od.Day + 1
            ' Singular or plural wording follows the day count, and the absence kind is shown as
            ' the enum name with underscores turned into spaces.
            ZapisOznameniaPriVypocte(in_pracovnyPomer,
                                     Rok,
                                     Mesiac,
                                     String.Format("Z dôvodu prečerpania nároku na '{4}' {0} {1} {2} {3} do neplateného voľna!",
                                                   IIf(liRozdielDni > 1, "boli", "bol"),
                                                   liRozdielDni,
                                                   IIf(liRozdielDni > 1, "dni", "deň"),
                                                   IIf(liRozdielDni > 1, "presunuté", "presunutý"),
                                                   in_enumDruhNepritomnosti.ToString.Replace("_", " ")),
                                     False,
                                     "")
            ' One record marks the first day of the moved span with platnost Z and a second marks
            ' the last day with K; for a single day both carry the same date.
            VytvorZaznamOznamenia(in_pracovnyPomer,
                                  in_Od,
                                  "2N",
                                  "Z")
            VytvorZaznamOznamenia(in_pracovnyPomer,
                                  in_Do,
                                  "2N",
                                  "K")
        Else
            ' Reached when no whole day was moved or no work relation was given. The text quotes
            ' in_PresunutHodiny as passed, not the rounded value or the amount actually moved.
            ZapisOznameniaPriVypocte(in_pracovnyPomer,
                                     Rok,
                                     Mesiac,
                                     String.Format("Z dôvodu prečerpania nároku na '{3}' {0} {1} {2} do neplateného voľna!",
                                                   in_PresunutHodiny,
                                                   "hod.",
                                                   "presunutých",
                                                   in_enumDruhNepritomnosti.ToString.Replace("_", " ")),
                                     False,
                                     "")
        End If
    End Sub

    ''' <summary>
    ''' Builds one notice record for the current Rok and Mesiac, stamped with today's date and
    ''' marked as created through Precerpanie. It appends the record to the work relation's list in
    ''' DictPamOznamenieZP and creates that list on first use. Records are only collected here, and
    ''' repeated calls for the same date add further entries.
    ''' </summary>
    Private Sub VytvorZaznamOznamenia(in_pracovnyPomer As tPamPracovnyPomer,
                                      in_Datum As Date,
                                      in_kod As String,
                                      in_platnost As String)
        Dim lPZP As PamOznamenieZP
        lPZP = New PamOznamenieZP
        With lPZP
            .Datum = in_Datum
            .DatumVytvoreniaZaznamu = Today
            .Identifikator = in_pracovnyPomer.Oid
            .Kod = in_kod
            .Mesiac = Mesiac
            .Platnost = in_platnost
            .PracPomerOid = in_pracovnyPomer.Oid
            .Rok = Rok
            .SposobZadania = enumSposobZadaniaOznameniaZP.Precerpanie
            .Typ = 1
            .ZamestnanecOid = in_pracovnyPomer.Zamestnanec.Oid
        End With
        If Not DictPamOznamenieZP.ContainsKey(in_pracovnyPomer.Oid) Then
            DictPamOznamenieZP.Add(in_pracovnyPomer.Oid, New List(Of PamOznamenieZP))
        End If
        DictPamOznamenieZP(in_pracovnyPomer.Oid).Add(lPZP)
    End Sub

    ''' <summary>
    ''' Packs the date's year and month into a yyyyMM integer and compares it with the period's
    ''' ObdobieRokMesiac; a day in month 3 becomes year*100+3. An unset date, Date's default value
    ''' matched by = Nothing, returns False without the comparison.
    ''' </summary>
    Private Function JeDatumVAktualnomObdobi(ByVal in_ROT As AppRokObdobieTyp, ByVal in_Datum As Date) As Boolean
        Dim ret As Boolean = False
        If in_Datum = Nothing Then
            Return ret
        End If

        Dim lmesiacRok As Integer = CInt(in_Datum.Year.ToString & in_Datum.Month.ToString.PadLeft(2, "0"c))

        If in_ROT.ObdobieRokMesiac = lmesiacRok Then
            ret = True
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Prorates five days over a 365-day year for the inclusive span from lMaDetiOD to lMaDetiDO, a
    ''' date in Rok built from the two constants as month and day, then rounds the fraction to a
    ''' half day. Examples: 200 days give 2.7397, whose fraction rounds to 0.5, for 2.5; 220 days
    ''' give 3.0137, for 3; 280 days give 3.8356, for 4.
    ''' </summary>
    Private Function PripocitajCastTyzdnaDovolenky(lMaDetiOD As Date, ByRef in_PracPomer As tPamPracovnyPomer) As Decimal
        Dim ret As Decimal
        Dim lMaDetiDO As New Date(Rok, PamCas_PVsNahradouNesledovane, PamCas_NariadeneVolno80PercZamestnavatelom)
        Dim liPocetDni As Integer
        Dim tCelkemDni As Decimal
        Dim tCelkemDniZaok As Decimal

        If in_PracPomer.Koniec.HasValue AndAlso in_PracPomer.Koniec <> Nothing AndAlso in_PracPomer.Koniec.Value.Year = Rok Then
            lMaDetiDO = in_PracPomer.Koniec
        End If

        ' DateDiff counts day boundaries, so the +1 includes both end dates; equal dates give 1
        ' day.
        liPocetDni = CInt(DateDiff(DateInterval.Day, lMaDetiOD, lMaDetiDO) + 1)

        ' The / operator divides as Double before the conversion to Decimal, and the divisor is
        ' 365 in every year.
        tCelkemDni = CDec(liPocetDni / 365 * 5)
        tCelkemDniZaok = tCelkemDni - VB.Int(tCelkemDni)

        'Uprava na zaklade zaokruhlovania (0,53 = 0,5) 
        If tCelkemDniZaok > 0 AndAlso tCelkemDniZaok < 0.25D Then
            tCelkemDniZaok = 0
        ElseIf tCelkemDniZaok >= 0.25D AndAlso tCelkemDniZaok < 0.75D Then
            tCelkemDniZaok = 0.5D
        ElseIf tCelkemDniZaok >= 0.75D AndAlso tCelkemDniZaok <= 1 Then
            tCelkemDniZaok = 1
        Else
            ' A fraction of exactly 0 ends up here and adds nothing.
            tCelkemDniZaok = 0
        End If

        ret = VB.Int(tCelkemDni) + tCelkemDniZaok

        Return ret
    End Function

    ''' <summary>
    ''' Copies the instance's calculated totals onto the given record and returns that same object,
    ''' so the caller's record changes in place and the totals must already be final.
    ''' Nepritomnost_Strajk goes through CInt, which rounds halves to the even integer (2.5 gives
    ''' 2).
    ''' </summary>
    Private Function DoplnDoPamMzdyVypocetHodnoty(in_PracPomer As tPamPracovnyPomer, lPamMzdyVypocet As PamMzdyVypocet) As PamMzdyVypocet
        lPamMzdyVypocet.ZamestnanecCeleMeno = in_PracPomer.Zamestnanec.CeleMeno
        lPamMzdyVypocet.Fond = Me.PlanovanyFondHodiny
        lPamMzdyVypocet.FondDni = Me.PlanovanyFondDni
        lPamMzdyVypocet.Sviatky = Me.Sviatky
        lPamMzdyVypocet.OdpracovaneDni = Me.OdpracovaneDni
        lPamMzdyVypocet.OdpracovaneHodiny = Me.OdpracovaneHodiny
        lPamMzdyVypocet.PocetHodinDovolenka = Me.Dovolenka
        lPamMzdyVypocet.PocetHodNahrZaSviatok = Me.PocetHodNahrZaSviatok
        lPamMzdyVypocet.DniNahradaPrijmu = Me.NahradaPrijmu
        lPamMzdyVypocet.PnOsetrovMater = Me.PnOsetrovneMaterske
        lPamMzdyVypocet.Otcovske_Materske = Me.Otcovske_Materske
        lPamMzdyVypocet.PriemerNaNahradu = Me.Priemer
        lPamMzdyVypocet.PriemerPrekazky80Perc = Me.PriemerNaPrekazky80Perc
        lPamMzdyVypocet.ManualneZmenene = Me.ManualneZmenene
        lPamMzdyVypocet.HrubaMzda = Me.HrubaMzda
        lPamMzdyVypocet.PocDniStrajku = CInt(Me.Nepritomnost_Strajk)
        lPamMzdyVypocet.PocetDniNemocenskehoPoistenia = CDec(Me.PocetKalendarnychDni)

        Return lPamMzdyVypocet
    End Function

    ''' <summary>
    ''' Reduces OdpracovaneHodiny by each absence total and by PocetHodNahrZaSviatok, so the totals
    ''' from NaplnPamCasNepritomnostami must be built first. Nepritomnost_SickDays and
    ''' Nepritomnost_DniRekondicnyPobyt are not subtracted.
    ''' </summary>
    Private Sub OdpocitajZOdpracovanychHodin(ByRef in_pracPomer As tPamPracovnyPomer)
        ' The value before subtraction is kept for the clamp at the end.
        Dim lOdpracovaneHodiny As Decimal = Me.OdpracovaneHodiny

        Me.OdpracovaneHodiny -= Me.Nepritomnost_Nemoc
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NemocBezNP
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NemocKratenieNP
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Osetrovne
        Me.OdpracovaneHodiny -= Me.Nepritomnost_OsetrovneBezObmedzenia
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Osetrovne14Dni
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Osetrovne90Dni
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NepracovnyUraz
        Me.OdpracovaneHodiny -= Me.Nepritomnost_PracovnyUraz
        Me.OdpracovaneHodiny -= Me.Nepritomnost_ZanikPodpornehoObdobia
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NeplateneVolno
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Absencia
        Me.OdpracovaneHodiny -= Me.Nepritomnost_AbsenciaBezKrateniaDovolenky
        Me.OdpracovaneHodiny -= Me.Nepritomnost_AbsenciaKratenieDovolenky2Dni
        Me.OdpracovaneHodiny -= Me.Nepritomnost_RodicovskaDovolenka
        Me.OdpracovaneHodiny -= Me.Nepritomnost_PracovneVolnoBezNahrady
        Me.OdpracovaneHodiny -= Me.Nepritomnost_VykonFunkcie
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Vazba
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Strajk
        Me.OdpracovaneHodiny -= Me.Nepritomnost_OsetrovneOd11Dna
        Me.OdpracovaneHodiny -= Me.Nepritomnost_Materske
        Me.OdpracovaneHodiny -= Me.Nepritomnost_OtcovskeMaterske
        Me.OdpracovaneHodiny -= Me.Nepritomnost_OtcovskeBezDavky
        Me.OdpracovaneHodiny -= Me.Nepritomnost_PracovneVolnoSnahradou
        Me.OdpracovaneHodiny -= Me.Nepritomnost_PVsNahradouNesledovane
        Me.OdpracovaneHodiny -= Me.Nepritomnost_SprevadzanieClenaRodiny
        Me.OdpracovaneHodiny -= Me.Nepritomnost_SprevadzanieCR14dni
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NahradneVolno
        Me.OdpracovaneHodiny -= Me.Nepritomnost_SkolskeVolno
        Me.OdpracovaneHodiny -= Me.Nepritomnost_KlzaveVolno
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NariadeneVolno60PercZamestnavatelom
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NariadeneVolno80PercZamestnavatelom
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NariadeneVolno100PercZamestnavatelom
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NariadeneVolnoKurzArbeit
        Me.OdpracovaneHodiny -= Me.Nepritomnost_NariadeneVolnoKurzArbeit80
        Me.OdpracovaneHodiny -= Me.PocetHodNahrZaSviatok
        Me.OdpracovaneHodiny -= Me.Nepritomnost_HodRekondicnyPobyt
        Me.OdpracovaneHodiny -= Me.Nepritomnost_PVodboryZamestnaneckaRada
        Me.OdpracovaneHodiny -= Me.Nepritomnost_PoveternostneVplyvy

        'Pokial je nulovy fond -> nastavim kladny odpracovaned hodiny
        If Me.OdpracovaneHodiny < 0 AndAlso Me.PlanovanyFondHodiny <= Math.Abs(lOdpracovaneHodiny) Then
            Me.OdpracovaneHodiny = 0
        End If
    End Sub

    ''' <summary>
    ''' Adds day i of the PamCas_DniRekondicnyPohyb row to its own total. It is kept apart from
    ''' NaplnPamCasNepritomnostami, and OdpocitajZOdpracovanychHodin never subtracts this total, so
    ''' these days do not reduce worked hours.
    ''' </summary>
    Private Sub NaplnPamCasNepritomnostamiMimoFond(i As Integer)
        Nepritomnost_DniRekondicnyPobyt += PamCas(PamCas_DniRekondicnyPohyb)(i)
    End Sub

    ''' <summary>
    ''' Adds day i of each absence row to its running total. Totals only grow, so
    ''' NulujPremenneNepritomnosti must run before the days are summed or values from an earlier
    ''' pass remain. Hours moved by PresunDoNeplVolna sit in the PamCas_NeplateneVolno row and count
    ''' as unpaid leave only if the move happens before day i is summed.
    ''' </summary>
    Private Sub NaplnPamCasNepritomnostami(i As Integer)
        ' Rows 3 to 9 here are addressed by fixed numbers, so changing the row layout in
        ' PamCasClear means editing these indices too.
        Nepritomnost_Nemoc += PamCas(3)(i)
        Nepritomnost_NemocBezNP += PamCas(PamCas_NemocBezNP)(i)
        Nepritomnost_NemocKratenieNP += PamCas(PamCas_NemocKratenieNP)(i)
        Nepritomnost_Osetrovne += PamCas(4)(i)
        Nepritomnost_OsetrovneBezObmedzenia += PamCas(PamCas_OsetrovneBezObmedzenia)(i)
        Nepritomnost_OsetrovneOd11Dna += PamCas(5)(i)
        Nepritomnost_Osetrovne14Dni += PamCas(PamCas_Osetrovne14Dni)(i)
        Nepritomnost_Osetrovne90Dni += PamCas(PamCas_Osetrovne90Dni)(i)
        Nepritomnost_NepracovnyUraz += PamCas(6)(i)
        Nepritomnost_PracovnyUraz += PamCas(7)(i)
        Nepritomnost_Materske += PamCas(8)(i)
        Nepritomnost_OtcovskeMaterske += PamCas(PamCas_OtcovskeMaterske)(i)
        Nepritomnost_OtcovskeBezDavky += PamCas(PamCas_OtcovskeBezDavky)(i)
        Nepritomnost_RodicovskaDovolenka += PamCas(9)(i)
        Nepritomnost_PracovneVolnoSnahradou += PamCas(PamCas_PracovneVolnoSnahradou)(i)
        Nepritomnost_PVsNahradouNesledovane += PamCas(PamCas_PVsNahradouNesledovane)(i)
        Nepritomnost_PracovneVolnoBezNahrady += PamCas(PamCas_PracovneVolnoBezNahrady)(i)
        Nepritomnost_SprevadzanieClenaRodiny += PamCas(PamCas_SprevadzanieClenaRodiny)(i)
        Nepritomnost_SprevadzanieCR14dni += PamCas(PamCas_SprevadzanieClRodDieta)(i)
        Nepritomnost_NahradneVolno += PamCas(PamCas_NahradneVolno)(i)
        Nepritomnost_SkolskeVolno += PamCas(PamCas_SkolskeVolno)(i)
        Nepritomnost_KlzaveVolno += PamCas(PamCas_KlzaveVolno)(i)
        Nepritomnost_NeplateneVolno += PamCas(PamCas_NeplateneVolno)(i)
        Nepritomnost_Absencia += PamCas(PamCas_Absencia)(i)
        Nepritomnost_AbsenciaBezKrateniaDovolenky += PamCas(PamCas_AbsenciaBezKrateniaDovolenky)(i)
        Nepritomnost_AbsenciaKratenieDovolenky2Dni += PamCas(PamCas_AbsenciaKratenieDov2Dni)(i)
        Nepritomnost_Strajk += PamCas(PamCas_Strajk)(i)
        Nepritomnost_NariadeneVolno60PercZamestnavatelom += PamCas(PamCas_NariadeneVolno60PercZamestnavatelom)(i)
        Nepritomnost_NariadeneVolno80PercZamestnavatelom += PamCas(PamCas_NariadeneVolno80PercZamestnavatelom)(i)
        Nepritomnost_NariadeneVolno100PercZamestnavatelom += PamCas(PamCas_NariadeneVolno100PercZamestnavatelom)(i)
        Nepritomnost_NariadeneVolnoKurzArbeit += PamCas(PamCas_KurzArbeit)(i)
        Nepritomnost_NariadeneVolnoKurzArbeit80 += PamCas(PamCas_KurzArbeit80)(i)
        Nepritomnost_VykonFunkcie += PamCas(PamCas_VykonFunkcie)(i)
        Nepritomnost_Vazba += PamCas(PamCas_Vazba)(i)
        Nepritomnost_ZanikPodpornehoObdobia += PamCas(PamCas_ZanikPodpornehoObdobia)(i)
        Nepritomnost_PVodboryZamestnaneckaRada += PamCas(PamCas_PVodboryAzamestnaneckaRada)(i)
        Nepritomnost_PoveternostneVplyvy += PamCas(PamCas_PoveternostneVplyvy)(i)
        Nepritomnost_SickDays += PamCas(PamCas_SickDays)(i)
        Nepritomnost_HodRekondicnyPobyt += PamCas(PamCas_HodRekondicnyPohyb)(i)
    End Sub

    ''' <summary>
    ''' Zeroes Dovolenka and every total filled by NaplnPamCasNepritomnostami and
    ''' NaplnPamCasNepritomnostamiMimoFond, so a new accumulation starts from 0. OdpracovaneHodiny
    ''' and PocetHodNahrZaSviatok are not reset here.
    ''' </summary>
    Private Sub NulujPremenneNepritomnosti()
        Dovolenka = 0
        Nepritomnost_Nemoc = 0
        Nepritomnost_NemocBezNP = 0
        Nepritomnost_NemocKratenieNP = 0
        Nepritomnost_Osetrovne = 0
        Nepritomnost_OsetrovneOd11Dna = 0
        Nepritomnost_OsetrovneBezObmedzenia = 0
        Nepritomnost_Osetrovne14Dni = 0
        Nepritomnost_Osetrovne90Dni = 0
        Nepritomnost_NepracovnyUraz = 0
        Nepritomnost_PracovnyUraz = 0
        Nepritomnost_PracovnyUraz = 0
        Nepritomnost_Materske = 0
        Nepritomnost_OtcovskeMaterske = 0
        Nepritomnost_OtcovskeBezDavky = 0
        Nepritomnost_RodicovskaDovolenka = 0
        Nepritomnost_PracovneVolnoSnahradou = 0
        Nepritomnost_PVsNahradouNesledovane = 0
        Nepritomnost_PracovneVolnoBezNahrady = 0
        Nepritomnost_SprevadzanieClenaRodiny = 0
        Nepritomnost_SprevadzanieCR14dni = 0
        Nepritomnost_NahradneVolno = 0
        Nepritomnost_SkolskeVolno = 0
        Nepritomnost_KlzaveVolno = 0
        Nepritomnost_NeplateneVolno = 0
        Nepritomnost_Absencia = 0
        Nepritomnost_AbsenciaBezKrateniaDovolenky = 0
        Nepritomnost_AbsenciaKratenieDovolenky2Dni = 0
        Nepritomnost_Strajk = 0
        Nepritomnost_NariadeneVolno60PercZamestnavatelom = 0
        Nepritomnost_NariadeneVolno80PercZamestnavatelom = 0
        Nepritomnost_NariadeneVolno100PercZamestnavatelom = 0
        Nepritomnost_NariadeneVolnoKurzArbeit = 0
        Nepritomnost_NariadeneVolnoKurzArbeit80 = 0
        Nepritomnost_VykonFunkcie = 0
        Nepritomnost_Vazba = 0
        Nepritomnost_ZanikPodpornehoObdobia = 0
        Nepritomnost_PVodboryZamestnaneckaRada = 0
        Nepritomnost_PoveternostneVplyvy = 0
        Nepritomnost_SickDays = 0
        Nepritomnost_HodRekondicnyPobyt = 0
        Nepritomnost_DniRekondicnyPobyt = 0
    End Sub

End Class
