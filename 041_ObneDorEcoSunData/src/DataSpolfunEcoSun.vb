' Shared helpers for an accounting data layer: numbering within a number series, month and year
' locks, the choice of HS and zakazka by account, VAT return lookup and checks on per-payment-type
' receivable balances. Numbering works in two steps: DajDieruAleboMaxCislo finds the lowest number
' dated from the given date, lists the numbers from there upwards in ascending order and takes the
' first gap, else continues after the highest number. For masked series, DajCzMasky pulls the
' counter digits out of a stored number and DajCislozMasky builds a number from a mask, a date and
' a counter. Month locks are read from a semicolon-separated list of two-digit months chosen by
' application type, and UzavriOdomkniRok flips the matching year flag in memory before storing it
' through its own unit of work. The payment-type helpers throw ChangeForbidden for any receivable
' balance they cannot recognise as automatic.
Imports ObneDor.Fw.CriteriaParser
Imports System.Web
Imports DevExpress.Xpo.DB
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Text.RegularExpressions

Partial Public Class DataSpolfunEcoSun
    ''' <summary>
    ''' Returns first, maximum, or newly calculated number for given object in database.
    ''' </summary>
    ''' <param name="typ"> type of obeject eg.tfa </param>
    ''' <param name="PoleCislo"> name of field containing numeric part of invoice number </param>
    ''' <param name="PoleDatum"> name of field containing date, for mask </param>
    ''' <param name="datum"> date of invoice (relative to the mask)  </param>
    ''' <param name="druh">kind of object for which you want the number  </param>
    Public Shared Function DajDieruAleboMaxCislo(ByVal typ As Type, PoleCislo As String, PoleDatum As String, datum As Date, uow As UnitOfWorkEcoSun, druh As tDruhUctDokladu, crop As DevExpress.Data.Filtering.CriteriaOperator) As Long
        datum.IfEmpty(ObneDor.Fw.Data.Konstanty.MsSqlMinDate)
        ' Only records dated on or after datum count in the search for the lowest number, combined
        ' with the caller's crop criteria.
        Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}>=?", PoleDatum), datum)
        ' Min over no records evaluates to no value, which CType turns into 0, so 0 here means no
        ' record from datum onwards.
        Dim maxx As Long = CType(uow.Evaluate(typ, CriteriaOperator.Parse(String.Format("Min({0})", PoleCislo)), CriteriaOperator.And(crop, lCriteria)), Long)
        If maxx = 0 Then
            ' With nothing to fill, the number continues after the highest number within crop, or
            ' starts the series.
            Return DajDalsieCislo(typ, PoleCislo, datum, CType(druh, iMaskaCislo), crop, uow)
        Else
            ' The second query drops the date filter and takes every number from the lowest one
            ' upwards, so the gap search starts at that lowest number.
            lCriteria = CriteriaOperator.Parse(String.Format("{0}>=?", PoleCislo), maxx)
            Dim vpp As New DevExpress.Xpo.XPView(uow, typ)
            ' Cislo is the first view property and is sorted ascending, so record(0) in the gap
            ' search is the number and records come in rising order; Datum is loaded but not read
            ' by the gap search.
            vpp.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("Cislo", DevExpress.Xpo.SortDirection.Ascending, PoleCislo, False, True), New DevExpress.Xpo.ViewProperty("Datum", DevExpress.Xpo.SortDirection.None, PoleDatum, False, True)})
            vpp.Criteria = CriteriaOperator.And(crop, lCriteria)
            If vpp.Count = 0 Then
                Return DajDalsieCislo(typ, PoleCislo, datum, CType(druh, iMaskaCislo), crop, uow)
            Else
                ' Without a mask the stored numbers are plain counters; with one, counters are
                ' compared after DajCzMasky strips the date parts, and the gap number is rebuilt
                ' for datum.
                If ExtensionsString.IsEmpty(druh.Maska) Then
                    Return DajDalsieCislo(vpp)
                Else
                    Return DajDalsieCislo(druh.Maska, datum, vpp)
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns first, maximum, or newly calculated number for given object in database.
    ''' </summary>
    ''' <param name="EditObject"> object for which you want the invoice number </param>
    ''' <param name="PoleCislo"> name of field containing numeric part of invoice number </param>
    ''' <param name="PoleDatum"> name of field containing date, for mask </param>
    ''' <param name="cisrad">number series for which we want the number (must contain validity dates!!)  </param>
    Public Shared Function DajDieruAleboMaxCislo(EditObject As ObneDor.Fw.Data.XPObjectObneDor, PoleCislo As String, PoleDatum As String, uow As UnitOfWorkEcoSun, cisrad As iMaskaCislo, crop As DevExpress.Data.Filtering.CriteriaOperator) As Long
        ' Only the date part of the object's date field is used, so the time of day does not
        ' affect the filter.
        Dim datum As Date = CType(EditObject.GetMemberValue(PoleDatum), Date).Date
        datum.IfEmpty(ObneDor.Fw.Data.Konstanty.MsSqlMinDate)
        Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}>=?", PoleDatum), datum)
        ' Same two-step search as the overload above, with the type taken from EditObject and the
        ' mask from cisrad.
        Dim maxx As Long = CType(uow.Evaluate(EditObject.GetType, CriteriaOperator.Parse(String.Format("Min({0})", PoleCislo)), CriteriaOperator.And(crop, lCriteria)), Long)
        If maxx = 0 Then
            Return DajDalsieCislo(EditObject.GetType, PoleCislo, datum, CType(cisrad, iMaskaCislo), crop, uow)
        Else
            lCriteria = CriteriaOperator.Parse(String.Format("{0}>=?", PoleCislo), maxx)
            Dim vpp As New DevExpress.Xpo.XPView(uow, EditObject.GetType)
            vpp.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("Cislo", DevExpress.Xpo.SortDirection.Ascending, PoleCislo, False, True), New DevExpress.Xpo.ViewProperty("Datum", DevExpress.Xpo.SortDirection.None, PoleDatum, False, True)})
            vpp.Criteria = CriteriaOperator.And(crop, lCriteria)
            If vpp.Count = 0 Then
                Return DajDalsieCislo(EditObject.GetType, PoleCislo, datum, CType(cisrad, iMaskaCislo), crop, uow)
            Else
                If ExtensionsString.IsEmpty(cisrad.Maska) Then
                    Return DajDalsieCislo(vpp)
                Else
                    Return DajDalsieCislo(cisrad.Maska, datum, vpp)
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Provides new number for invoice
    ''' </summary>
    Public Shared Function DajDalsieCislo(ByVal Maska As String, datum As Date, XpView1 As DevExpress.Xpo.XPView) As Long
        ' Starting one below the first counter makes the first record pass the gap test.
        Dim minul As Long = DajCzMasky(CType(XpView1(0)(0), Long), Maska) - 1
        Dim it As Long
        For Each pom As DevExpress.Xpo.ViewRecord In XpView1
            it = DajCzMasky(CType(pom(0), Long), Maska)
            ' Example: counters 5, 6, 8 give minul 4, then 5, then 6; 8 - 6 = 2 ends the loop and
            ' counter 7 is used. Without a gap the loop ends on the last counter and the next one
            ' follows it; a repeated counter gives a difference of 0 and is passed over.
            If it - minul > 1 Then
                Exit For
            Else
                minul = it
            End If
        Next
        ' The counter is placed into the mask with the year and month of datum, not those of the
        ' neighbouring numbers.
        DajDalsieCislo = DajCislozMasky(Maska, datum, True, minul + 1)
    End Function


    ''' <summary>
    ''' Precondition: the view holds at least one record, which both callers check through Count
    ''' first. Same gap search as the masked overload, on raw numbers.
    ''' </summary>
    Private Shared Function DajDalsieCislo(XpView1 As DevExpress.Xpo.XPView) As Long
        Dim minul = CType(XpView1(0)(0), Long) - 1
        Dim it As Long
        For Each pom As DevExpress.Xpo.ViewRecord In XpView1
            it = CType(pom(0), Long)
            If it - minul > 1 Then
                Exit For
            Else
                minul = it
            End If
        Next
        Return minul + 1
    End Function

    ''' <summary>
    ''' Extracts the counter from a stored number by reading the digits from the first to the last C
    ''' of the mask. Example: mask RRMMCCCC and 25030017 give 0017, so 17; mask CCCCRR and 1725 are
    ''' padded to 001725 and give 17. A mask without C returns the whole number.
    ''' </summary>
    Public Shared Function DajCzMasky(cislo As Long, maska As String) As Long
        maska = maska.ToUpper
        Dim lcislo As String = cislo.ToString
        ' Leading zeros vanish when a masked number is kept as Long, so they are restored before
        ' positions are read; a number longer than the mask is not cut.
        If lcislo.Length < maska.Length Then
            Do Until lcislo.Length = maska.Length
                lcislo = "0" & lcislo
            Loop
        End If
        If maska.IndexOf("C") < 0 Then
            Return CType(lcislo, Long)
        Else
            Return CType(lcislo.Substring(maska.IndexOf("C"), maska.LastIndexOf("C") + 1 - maska.IndexOf("C")), Long)
        End If
    End Function

    ''' <summary>
    ''' Next number after the highest one within crop, with no date filter. An empty set evaluates
    ''' to 0 and starts the series at MinCislo, or at MinCisloPodlaMasky for the date when a mask is
    ''' set.
    ''' </summary>
    Public Shared Function DajDalsieCislo(typ As Type, PoleCislo As String, Datum As Date, CisRad As iMaskaCislo, crop As DevExpress.Data.Filtering.CriteriaOperator, uow As UnitOfWorkEcoSun) As Long
        Dim maxcis As Long = CType(uow.Evaluate(typ, CriteriaOperator.Parse(String.Format("Max({0})", PoleCislo)), crop), Long)
        If maxcis = 0 Then
            If ExtensionsString.IsEmpty(CisRad.Maska) Then
                maxcis = CisRad.MinCislo
            Else
                maxcis = CisRad.MinCisloPodlaMasky(Datum)
            End If
        Else
            If ExtensionsString.IsEmpty(CisRad.Maska) Then
                maxcis += 1
            Else
                ' Example: mask RRMMCCCC, highest 25030017 and a date in April 2025 give counter
                ' 17 and the new number 25040018; the counter runs on while only the date parts
                ' follow Datum.
                Dim hc As Long = DajCzMasky(maxcis, CisRad.Maska)
                maxcis = DajCislozMasky(CisRad.Maska, Datum, True, hc + 1)
            End If
        End If
        Return maxcis
    End Function

    ''' <summary>
    ''' Builds a number from a mask: RR and RRRR become the year, MM the period padded to two
    ''' digits, and each run of C the counter. With min True the counter defaults to 1 padded with
    ''' zeros, with min False to 9 padded with nines, giving the lowest or highest number the mask
    ''' allows; a given c replaces the default counter.
    ''' </summary>
    Public Shared Function DajCislozMasky(maska As String, obdobie As Integer, rok As Integer, min As Boolean, Optional c As Long = -1) As Long
        If ExtensionsString.IsEmpty(maska) Then
            Return 0
        Else
            Dim vypln As Char = "0"c
            Dim cislo As String = "1"
            If Not min Then
                vypln = "9"c
                cislo = "9"
            End If
            If Not c = -1 Then cislo = c.ToString
            Dim vysledok As String = maska
            Dim ret As Long = 0
            ' RRRR is listed before RR so a four-letter year is taken whole; digits in the mask
            ' are matched but left as they are.
            Dim reg As New Regex("R{4}|R{2}|M{2}|C{1,8}|[0-9]", RegexOptions.Compiled)
            Dim zhody As MatchCollection = reg.Matches(maska)
            For Each zhoda As Match In zhody
                Select Case zhoda.Value
                    Case "RR"
                        ' New Date needs rok between 1 and 9999, otherwise it throws.
                        vysledok = vysledok.Replace(zhoda.Value, New Date(rok, 1, 1).ToString("yy"))
                    Case "RRRR"
                        vysledok = vysledok.Replace(zhoda.Value, New Date(rok, 1, 1).ToString("yyyy"))
                    Case "MM"
                        vysledok = vysledok.Replace(zhoda.Value, obdobie.ToString.PadLeft(2, "0"c))
                End Select
                ' Example: mask RRMMCCC, rok 2025, period 3 and min True give 2503001, with min
                ' False 2503999. PadLeft does not shorten, so a counter with more digits than its
                ' run makes the number longer.
                If zhoda.Value.Contains("C") Then vysledok = vysledok.Replace(zhoda.Value, cislo.PadLeft(zhoda.Value.Length, vypln))
            Next
            ' If the text does not parse as a Long, TryParse sets ret to 0, so a letter left in
            ' the mask gives 0.
            Long.TryParse(vysledok, ret)
            Return ret
        End If
    End Function

    ''' <summary>
    ''' Same as the overload above, but year and month both come from datum.
    ''' </summary>
    Public Shared Function DajCislozMasky(maska As String, datum As Date, min As Boolean, Optional c As Long = -1) As Long
        If ExtensionsString.IsEmpty(maska) Then
            Return 0
        Else
            Dim vypln As Char = "0"c
            Dim cislo As String = "1"
            If Not min Then
                vypln = "9"c
                cislo = "9"
            End If
            If Not c = -1 Then cislo = c.ToString
            Dim vysledok As String = maska
            Dim ret As Long = 0
            Dim reg As New Regex("R{4}|R{2}|M{2}|C{1,8}|[0-9]", RegexOptions.Compiled)
            Dim zhody As MatchCollection = reg.Matches(maska)
            For Each zhoda As Match In zhody
                Select Case zhoda.Value
                    Case "RR"
                        vysledok = vysledok.Replace(zhoda.Value, datum.ToString("yy"))
                    Case "RRRR"
                        vysledok = vysledok.Replace(zhoda.Value, datum.ToString("yyyy"))
                    Case "MM"
                        ' MM is the calendar month of datum here, while the other overload uses
                        ' the period number it is given.
                        vysledok = vysledok.Replace(zhoda.Value, datum.ToString("MM"))
                End Select
                If zhoda.Value.Contains("C") Then vysledok = vysledok.Replace(zhoda.Value, cislo.PadLeft(zhoda.Value.Length, vypln))
            Next
            Long.TryParse(vysledok, ret)
            Return ret
        End If
    End Function

    ''' <summary>
    ''' funkcia dostane najmenšie vhodné číslo pre novú faktúru
    ''' </summary>
    ''' <param name="Datum">dátum pre masku čísla</param>
    ''' <param name="maxcis">max číslo v zmysle najväčšie, alebo najmenšie, záleží čo ide do funkcie sa pripočíta jednotka k danému číslu</param>
    ''' <returns>Long-ovské číslo</returns>
    Public Shared Function DajDalsieCislo(ByVal Datum As Date, CisRad As iMaskaCislo, maxcis As Long) As Long
        Datum.IfEmpty(Now)
        If maxcis = 0 Then
            If ExtensionsString.IsEmpty(CisRad.Maska) Then
                maxcis = CisRad.MinCislo
            Else
                maxcis = CisRad.MinCisloPodlaMasky(Datum)
            End If
        Else
            If ExtensionsString.IsEmpty(CisRad.Maska) Then
                maxcis += 1
            Else
                'pozrieme na holé číslo
                Dim hc As Long = DajCzMasky(maxcis, CisRad.Maska)
                'pripočítame jednotku
                maxcis = DajCislozMasky(CisRad.Maska, Datum, True, hc + 1)
            End If
        End If
        Return maxcis
    End Function


    ''' <summary>
    ''' Returns hs only for an account that tracks HS; a missing account or one that does not track
    ''' it gives Nothing.
    ''' </summary>
    Public Shared Function DajHS(ucet As tUcetAnalytika, hs As tHS) As tHS
        If ucet IsNot Nothing Then
            If ucet.SledovatHS Then
                Return hs
            Else
                Return Nothing
            End If
        End If
        Return Nothing
    End Function



    ''' <summary>
    ''' Keeps zakazka for cost and revenue accounts only, unless the global setting
    ''' GenDavZakazkyVsade is on, which keeps it for every account type. A missing account gives
    ''' Nothing.
    ''' </summary>
    Public Shared Function DajZakazkuPodlaTypuUctu(ucet As tUcetAnalytika, zakazka As tPripad) As tPripad
        If ucet Is Nothing Then
            Return Nothing
        End If
        If Not ucet.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GenDavZakazkyVsade Then
            Select Case ucet.Typ
                ' Empty Case: these two types fall through to return zakazka.
                Case eTypUctu.Nákladový, eTypUctu.Výnosový
                Case Else
                    Return Nothing
            End Select
        End If
        Return zakazka
    End Function


    ''' <summary>
    ''' je ku dňu dátum ldatum už zatvorený mesiac?
    ''' </summary>
    Public Shared Function jeZamknutyMesiac(ldatum As Date, AplikaciaData As ObneDor.Fw.Data.AplikaciaData) As Boolean
        Dim lobd As Integer
        If AplikaciaData.ROT.AppRok.JeKalendarny OrElse AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.BlokJednotliveDoklady Then
            ''v BJD alebo ak aplikačný rok je kalendárny, tak zámky sú podľa mesiacov kalendárneho roku
            Dim ret As Boolean = False
            ' The empty date is never locked, and a date in a year other than the application
            ' year's starting year is reported as unlocked.
            If Not ldatum.Equals(DateTime.MinValue) Then
                If ldatum.Year = AplikaciaData.ROT.AppRok.RokuZaciatok.Year Then
                    ret = jeZamknutyMesiac(ldatum.Month.ToString, AplikaciaData)
                End If
            End If
            Return ret
        Else
            If ldatum.Equals(DateTime.MinValue) Then Return False
            ' For a non-calendar application year the date is turned into the period number of
            ' that year; a date the year cannot place gives False.
            If Not AplikaciaData.ROT.AppRok.TryObdobieZDatumu(ldatum, lobd) Then
                Return False
            End If
            Return jeZamknutyMesiac(lobd.ToString, AplikaciaData)
        End If

    End Function

    ''' <summary>
    ''' HALO!!! TU MUSÍ BYŤ VŽDY KALENDÁRNE ČÍSLO MESIACA 1-12, A NESAMA PODĽA AKTUÁLNEHO APLIKAČNÉHO ROKA!!!!
    ''' </summary>
    Public Shared Function jeZamknutyMesiac(lmesiac As String, AplikaciaData As ObneDor.Fw.Data.AplikaciaData) As Boolean
        Dim ret As Boolean = False
        Dim mes As String = ""
        ' Each application type has its own semicolon-separated list of locked months; any other
        ' type leaves mes empty and nothing counts as locked.
        If AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.Oasis Then
            mes = AplikaciaData.ROT.AppRok.MesiaceFENREVEL
        ElseIf AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.PoklUctovnictvo Then
            mes = AplikaciaData.ROT.AppRok.MesiacePU
        ElseIf AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.JednoduchéÚčtovníctvo Then
            mes = AplikaciaData.ROT.AppRok.MesiaceJU
        End If
        If Not ExtensionsString.IsEmpty(mes) Then
            ' The trailing semicolon lets the last entry match too, and two-digit padding keeps
            ' month 1 from matching inside 11. Example: list 01;02;03 and month 3 search for 03;
            ' in 01;02;03; and give True.
            mes = mes.Trim & ";"
            If mes.Contains(lmesiac.Trim.PadLeft(2, "0"c) & ";") Then
                ret = True
            End If
        End If
        Return ret
    End Function

    Public Shared Sub UzavriOdomkniRok(AplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        ' The flag on the in-memory year of the current application is flipped first, then copied
        ' to the stored year below.
        If AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.Oasis Then
            AplikaciaData.ROT.AppRok.UzavretyFENREVEL = Not AplikaciaData.ROT.AppRok.UzavretyFENREVEL
        ElseIf AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.PoklUctovnictvo Then
            AplikaciaData.ROT.AppRok.UzavretyPU = Not AplikaciaData.ROT.AppRok.UzavretyPU
        ElseIf AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.JednoduchéÚčtovníctvo Then
            AplikaciaData.ROT.AppRok.UzavretyJU = Not AplikaciaData.ROT.AppRok.UzavretyJU
        End If

        ' A separate unit of work stores the change; the year is found by Nazov equal to
        ' AppRok.Rok. If no such year exists, only the in-memory flag has changed and nothing is
        ' committed.
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            'tensatko rovnaký rok v uow?
            Dim rok As tUctovnyRok = uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse("Nazov = ?", AplikaciaData.ROT.AppRok.Rok))
            If rok IsNot Nothing Then
                If AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.Oasis Then
                    rok.UzavretyFENREVEL = AplikaciaData.ROT.AppRok.UzavretyFENREVEL
                ElseIf AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.PoklUctovnictvo Then
                    rok.UzavretyPU = AplikaciaData.ROT.AppRok.UzavretyPU
                ElseIf AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.JednoduchéÚčtovníctvo Then
                    rok.UzavretyJU = AplikaciaData.ROT.AppRok.UzavretyJU
                End If
                uow.CommitChanges()
            End If
        End Using

    End Sub

#Region "Zakazky a Výrobné príkazy"

    Public Shared Function GetZakazkyWhere(qZakazky As DevExpress.Xpo.XPQuery(Of tPripad)) As DevExpress.Xpo.XPQuery(Of tPripad)
        qZakazky = qZakazky.Where(Function(x) x.SledovatAkoZakazku)
        Return qZakazky
    End Function


    Public Shared Function GetVyrobnePrikazyWhere(qPrikazy As DevExpress.Xpo.XPQuery(Of tVyrobnyPrikaz)) As DevExpress.Xpo.XPQuery(Of tVyrobnyPrikaz)
        'zatiaľ nerozoznávam
        Return qPrikazy
    End Function

#End Region

    ''' <summary>
    ''' Returns the year before the current accounting year, or Nothing when there is no current
    ''' year; the cast needs the application data to be AplikaciaDataEcosun.
    ''' </summary>
    Public Shared Function MinulyRok(uow As UnitOfWorkEcoSun) As tUctovnyRok
        Return CType(uow.AplikaciaData, AplikaciaDataEcosun).UctovnyRok(uow)?.Predosly
    End Function

    ''' <summary>
    ''' Looks up the analytic account by its Ucet value; the result is Nothing when none matches.
    ''' </summary>
    Public Shared Function DajUcetAnalyticky(uow As UnitOfWorkEcoSun, ucet As String) As tUcetAnalytika
        Dim obj = uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", ucet))
        Return obj
    End Function

    ''' <summary>
    ''' Returns the VAT performance with code lKod, creating one when none exists. The new object
    ''' exists only in uow until the caller commits it. N02 is set as input tax, every other code as
    ''' output tax.
    ''' </summary>
    Public Shared Function DajPlnenieNevstupujeDoDPH(lKod As String, uow As UnitOfWorkEcoSun) As tDphPlnenie
        Dim obj = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse("Kod=?", lKod))
        If obj Is Nothing Then
            obj = New tDphPlnenie(uow)
            obj.Kod = lKod
            obj.Popis = "Nevstupuje do DPH"
            obj.JeSamozdanenie = False
            obj.TypDph = eDphTyp1.Nulová
            If lKod = "N02" Then
                obj.PV = eDphPV.Daň_na_vstupe
            Else
                obj.PV = eDphPV.Daň_na_výstupe
            End If

        End If
        Return obj
    End Function

    ''' <summary>
    ''' Finds the VAT return whose DatumOd to DatumDo range holds the date, both ends included and
    ''' times ignored, and returns the latest additional return chained to it.
    ''' </summary>
    Public Shared Function ExistujeVykazPreZaznam(DatumDanPln As Date, uow As UnitOfWorkSun) As tDphVykaz
        Dim ldatum As Date = DatumDanPln
        Dim vrlist As XPQuery(Of tDphVykaz) = New XPQuery(Of tDphVykaz)(uow)
        ' An empty date is replaced by the SQL Server minimum date before comparing.
        If ldatum = Nothing Then
            ldatum = ObneDor.Fw.Data.Konstanty.MsSqlMinDate
        End If
        Dim ll = (From vykaz In vrlist Where ldatum.Date >= vykaz.DatumOd.Date And ldatum.Date <= vykaz.DatumDo.Date Select vykaz).ToList
        Dim rv As tDphVykaz = Nothing
        For Each vr As tDphVykaz In ll
            ' Only a return with no source return is taken, so an additional return found directly
            ' is skipped; the first such return in query order wins.
            If vr.OidZdrojaDodatocnehoDP = Guid.Empty Then
                rv = vr
                Exit For
            End If
        Next
        ' With no match rv stays Nothing and DajDodatocneDP passes it through.
        rv = DajDodatocneDP(rv)
        Return rv
    End Function

    ''' <summary>
    ''' Follows DodatocneDP links recursively and returns the last return in the chain; a Nothing
    ''' input returns Nothing.
    ''' </summary>
    Public Shared Function DajDodatocneDP(rv As tDphVykaz) As tDphVykaz
        If rv?.DodatocneDP IsNot Nothing Then
            rv = DajDodatocneDP(rv.DodatocneDP)
        End If
        Return rv
    End Function


#Region "Oprava pohľadávok platidla"
    ''' <summary>
    ''' Určí,či existuje organizácia eKasy PodľaDKP, ak nie, pridá ju.
    ''' </summary>
    ''' <param name="Uow">UoW, v ktorom operuje DMEe</param>
    ''' <param name="DKP">DKP eKasy vydavateľa paragónu</param>
    ''' <returns>organizácia eKasy PodľaDKP, či už existujuca, ale nájdená, prípadne novo vytvorená. </returns>
    Public Shared Function VratOrganizaciuPodlaDKP(ByVal Uow As UnitOfWorkEcoSun, ByVal DKP As String) As tOrganizacia
        ' The organization is matched by IdOrganizacie equal to the DKP.
        Dim org As tOrganizacia = CType(Uow.FindObject(GetType(tOrganizacia), CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tOrganizacia.IdOrganizacie)), DKP)), tOrganizacia)
        If org Is Nothing Then
            ' A missing organization is created by VratNovuOrganizaciu with the name eKasa -
            ' followed by the DKP.
            org = VratNovuOrganizaciu(Uow, DKP, String.Format("eKasa - {0}", DKP))
        End If

        Return org
    End Function
    ''' <summary>
    ''' Vráti samostatné saldá definujúce pohľadávky zo zadaného paragónu alebo uzávierky.
    ''' </summary>
    ''' <param name="Zdroj">Paragón alebo uzávierka.</param>
    ''' <returns>Zoznam samostatných sald, ktoré predpisujú pohľadávky zo zadaného zdroja.</returns>
    Public Shared Function VratNorritecPlatidiel(Zdroj As XpoEcoSun) As List(Of tSaldo)
        ' Only receipts and daily closings are accepted; anything else throws ArgumentException.
        If Not TypeOf Zdroj Is tParagon AndAlso Not TypeOf Zdroj Is tDennaUzavierka Then
            Throw New ArgumentException("Zdrojom norritec platidla musí byť paragón alebo denná uzávierka.", NameOf(Zdroj))
        End If
        ' Balances are matched by the source Oid, by the full type name of the source stored in
        ' Tabulka, and by the other-receivables agenda.
        Dim fSaldo = New ObneDor.Fw.Data.XPCollectionSun(Of tSaldo)(Zdroj.Uow,
                                                               CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?) And ({2} = ?)", NameOf(tSaldo.OidZdroj), NameOf(tSaldo.Tabulka), NameOf(tSaldo.Agenda)),
                                                               Zdroj.Oid, Zdroj.GetType.ToString, eSaldoAgenda.InéPohľadávky))
        Dim lSaldá As List(Of tSaldo) = fSaldo.ToList
        ' Called only for validation. The first norritec that is not automatic throws
        ' ChangeForbidden, so a list is returned only when every norritec passes. No norritec gives an
        ' empty list.
        For Each Saldo As tSaldo In lSaldá
            VratDruhPlatidlaNorritec(Saldo)
        Next
        Return lSaldá
    End Function


    ''' <summary>
    ''' Určí druh platidla, ktoré predpisuje samostatné saldo pohľadávok.
    ''' </summary>
    ''' <param name="Saldo">Samostatné saldo pohľadávok z paragónu alebo uzávierky.</param>
    ''' <returns>Druh platidla samostatného platidla.</returns>
    ''' <exception cref="ChangeForbidden">Ak je saldo ručne zadané, alebo obsahuje ručne doplnené predpisy alebo
    ''' predpisy, ktoré nevie klasifikovať.</exception>
    ''' <remarks>Deterministický výsledok.</remarks>
    Public Shared Function VratDruhPlatidlaNorritec(Saldo As tSaldo) As eDruhPlatidla
        ' Only items of type Predpis are checked; items of other types do not affect the result.
        Dim lqpolozka = Saldo.Polozky.OfType(Of tSaldoPol)().Where(Function(p) p.Typ = eSaldoPolTyp.Predpis)

        Dim polozky As List(Of tSaldoPol) = lqpolozka.ToList
        ' Throws for manually entered norritec, for any other agenda, and for norritec with no
        ' prescriptions.
        If Not (Not Saldo.ManualneZadane AndAlso Saldo.Agenda = eSaldoAgenda.InéPohľadávky) OrElse polozky.Count = 0 Then
            Throw New ChangeForbidden(Saldo, "Saldo zdroja je ručne upravené alebo nie je automatickou pohľadávkou platidla.")
        End If


        ' Each prescription must have one of the five listed payment types, not be entered by
        ' hand, have Uhrada and CmUhrada both 0, point to the same source and table as the
        ' balance, use payment form PP, and carry its payment type name in Poznamka; any failure
        ' throws.
        For Each predpis As tSaldoPol In polozky
            Dim PredpisPohladavky = {eDruhPlatidla.PlatobnaKarta,
                                         eDruhPlatidla.Hotovost,
                                         eDruhPlatidla.Poukazka,
                                         eDruhPlatidla.Kupon,
                                         eDruhPlatidla.GastroListok}.Contains(predpis.DruhPlatidla)
            If Not (PredpisPohladavky AndAlso Not predpis.ManualneZadane AndAlso
                    predpis.Uhrada = 0 AndAlso predpis.CmUhrada = 0 AndAlso
                    predpis.OidZdroj = Saldo.OidZdroj AndAlso predpis.Tabulka = Saldo.Tabulka AndAlso
               predpis.FormaUhrady = eFormaUhrady.PP) OrElse predpis.Poznamka <> predpis.DruhPlatidla.ToString Then
                Throw New ChangeForbidden(Saldo, "Saldo obsahuje ručne doplnený alebo nerozpoznaný predpis. Automatická oprava ani prenos ho nesmú prepísať.")
            End If
        Next
        ' Several payment types in one norritec are refused, so polozky(0) below stands for all
        ' prescriptions.
        If Not polozky.Select(Function(p) p.DruhPlatidla).Distinct.Count = 1 Then
            Throw New ChangeForbidden(Saldo, "Samostatné saldo platidla obsahuje predpisy rôznych druhov platidiel.")
        End If
        VratDruhPlatidlaNorritec = polozky(0).DruhPlatidla
    End Function
#End Region

End Class
