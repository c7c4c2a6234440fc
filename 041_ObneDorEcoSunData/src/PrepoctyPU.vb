' Renumbers tPenaznyDennikDoklad, tDennikDoklad, tPokladnicnyDoklad and tBankovyDoklad records,
' renumbers the items of one bank statement, and provides shared helpers for net/gross prices and
' currency conversion. Each whole-set renumbering routine opens its own UnitOfWorkEcoSun from the
' AplikaciaData given to the constructor, loads the records matching the caller's criteria, finds
' a starting number from earlier records or the number series, and writes new numbers in date
' order. Progress goes out through the Priebeh event, and cancellation is read from the shared
' PomocneFunkcie.ProgressCancelled flag, which these routines reset. The money-journal and cash
' routines first park the selected records on temporary numbers and commit, then assign final
' numbers with one commit per record; the journal routine computes every number first and saves in
' one commit.
Imports DevExpress.Data.Filtering

Public Class PrepoctyPu

    Private uowPrepocet As UnitOfWorkEcoSun

    Private oAplikaciaData As Fw.Data.AplikaciaData

    Private karta As tKarta

    ''' <summary>
    ''' Every raise here passes False for Progress2; per-record steps pass the running position with
    ''' Cancel True, and a completed run ends with infoValue -3 and empty texts.
    ''' </summary>
    Public Event Priebeh(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)

    Public Sub New(ByVal lAplikaciaData As Fw.Data.AplikaciaData)

        oAplikaciaData = lAplikaciaData

    End Sub

    ''' <summary>
    ''' Derives the gross price from the net price in place. Veľkoobchodná and Kombinovaná round
    ''' lCenaBez when the mode isn't Nebude, then set lCenaDph to that net price plus the VAT
    ''' DajDphZoZakladu returns for it, with no second rounding. A Nothing VAT rate is used as rate
    ''' 0.
    ''' </summary>
    Public Shared Sub VypocitajCenyZdola(ByRef lCenaBez As Decimal, ByRef lCenaDph As Decimal, ByVal lDphSadzba As tDphSadzba, ByVal lCharakter As eCharakterCeny, ByVal lZaokruhlenie As Fw.Data.eZaokruhlenie)

        Dim lsadzba As Decimal = 0

        If Not lDphSadzba Is Nothing Then lsadzba = lDphSadzba.Percento
        ' Visual Basic Select Case does not fall through, so Maloobchodná and the empty Nepoužívať
        ' case both leave the two prices untouched.
        Select Case lCharakter
            Case eCharakterCeny.Maloobchodná
                Exit Select
            Case eCharakterCeny.Veľkoobchodná
                If lZaokruhlenie <> Fw.Data.eZaokruhlenie.Nebude Then
                    lCenaBez = Fw.Base.Matematicke.Round2(lCenaBez, lZaokruhlenie)
                End If

                ' Worked case: lCenaBez 100 at rate 20; if DajDphZoZakladu returns 20 for that
                ' base, lCenaDph becomes 120 and lCenaBez stays 100.
                lCenaDph = lCenaBez + DatoveFunkcieEcosun.DajDphZoZakladu(lCenaBez, lsadzba, Fw.Data.eZaokruhlenie.Nebude)
            Case eCharakterCeny.Nepoužívať
            Case eCharakterCeny.Kombinovaná
                If lZaokruhlenie <> Fw.Data.eZaokruhlenie.Nebude Then
                    lCenaBez = Fw.Base.Matematicke.Round2(lCenaBez, lZaokruhlenie)
                End If

                lCenaDph = lCenaBez + DatoveFunkcieEcosun.DajDphZoZakladu(lCenaBez, lsadzba, Fw.Data.eZaokruhlenie.Nebude)
        End Select

    End Sub

    ''' <summary>
    ''' Mirror of VypocitajCenyZdola working from the gross price: Maloobchodná and Kombinovaná
    ''' round lCenaDph when a mode other than Nebude is given, then recompute lCenaBez as the gross
    ''' price minus the VAT contained in it. A Nothing rate is used as 0.
    ''' </summary>
    Public Shared Sub VypocitajCenyZhora(ByRef lCenaBez As Decimal, ByRef lCenaDph As Decimal, ByVal lDphSadzba As tDphSadzba, ByVal lCharakter As eCharakterCeny, ByVal lZaokruhlenie As Fw.Data.eZaokruhlenie)

        Dim lsadzba As Decimal = 0

        If Not lDphSadzba Is Nothing Then lsadzba = lDphSadzba.Percento
        ' The empty Veľkoobchodná and Nepoužívať cases change neither price, since Select Case has
        ' no fall-through.
        Select Case lCharakter
            Case eCharakterCeny.Maloobchodná
                If lZaokruhlenie <> Fw.Data.eZaokruhlenie.Nebude Then
                    lCenaDph = Fw.Base.Matematicke.Round2(lCenaDph, lZaokruhlenie)
                End If

                ' Worked case: lCenaDph 120 at rate 20; if DajDphZCelku returns 20 for that total,
                ' lCenaBez becomes 100.
                lCenaBez = lCenaDph - DatoveFunkcieEcosun.DajDphZCelku(lCenaDph, lsadzba, Fw.Data.eZaokruhlenie.Nebude)
            Case eCharakterCeny.Veľkoobchodná
            Case eCharakterCeny.Nepoužívať
            Case eCharakterCeny.Kombinovaná
                If lZaokruhlenie <> Fw.Data.eZaokruhlenie.Nebude Then
                    lCenaDph = Fw.Base.Matematicke.Round2(lCenaDph, lZaokruhlenie)
                End If

                lCenaBez = lCenaDph - DatoveFunkcieEcosun.DajDphZCelku(lCenaDph, lsadzba, Fw.Data.eZaokruhlenie.Nebude)
        End Select

    End Sub

    ''' <summary>
    ''' Converts by dividing by the rate, e.g. 250 at rate 25 gives 10; Round2 is applied only when
    ''' the mode isn't Nebude. A Kurz of 0 raises DivideByZeroException, as Decimal division does.
    ''' </summary>
    Public Shared Function DajCenuZoZahranicnej(ByVal CenaZah As Decimal, ByVal Kurz As Decimal, ByVal lZaokruhlenie As Fw.Data.eZaokruhlenie) As Decimal
        If lZaokruhlenie = Fw.Data.eZaokruhlenie.Nebude Then
            Return CenaZah / Kurz
        Else
            Return Fw.Base.Matematicke.Round2(CenaZah / Kurz, lZaokruhlenie)
        End If

    End Function

    ''' <summary>
    ''' Inverse of DajCenuZoZahranicnej: multiplies by the rate, so 10 at rate 25 gives 250, rounded
    ''' only when a mode other than Nebude is given.
    ''' </summary>
    Public Shared Function DajCenuZTuzemskej(ByVal CenaTuz As Decimal, ByVal Kurz As Decimal, ByVal lZaokruhlenie As Fw.Data.eZaokruhlenie) As Decimal
        If lZaokruhlenie = Fw.Data.eZaokruhlenie.Nebude Then
            Return CenaTuz * Kurz
        Else
            Return Fw.Base.Matematicke.Round2(CenaTuz * Kurz, lZaokruhlenie)
        End If

    End Function

    ''' <summary>
    ''' Renumbers the tPenaznyDennikDoklad records selected by criteria. The criteria's legacy text
    ''' must hold a #date#, the journal Oid in braces and [PV] = 0 or 1; these are parsed back out
    ''' to find the highest number already used before that date in the same journal and direction.
    ''' </summary>
    Public Sub PrecislujPenaznyDennikDoklady(ByVal criteria As DevExpress.Data.Filtering.CriteriaOperator)

        Using uow As New UnitOfWorkEcoSun(oAplikaciaData)

            ' Loaded with no filter so the earlier-record query below can see records outside the
            ' caller's selection; the criteria are applied only afterwards.
            Dim colPD As New DevExpress.Xpo.XPCollection(Of tPenaznyDennikDoklad)(uow, Nothing, New DevExpress.Xpo.SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))

            Dim dtmpKriteria As Date
            Dim d As String = criteria.LegacyToString()
            Dim unikaturaVypadok() As String = d.Split("#"c)
            ' The boundary date is the text between the first two '#' characters; a criteria text
            ' without '#' makes the index 1 access throw.
            dtmpKriteria = CDate(unikaturaVypadok(1)).Date

            Dim oidDennikKriteria As Guid
            ' The journal Oid is the trimmed text between the first '{' and the next '}'; New Guid
            ' throws FormatException if that text isn't a GUID.
            Dim iStart As Integer = d.IndexOf("{"c)
            Dim iEndInside As Integer = d.IndexOf("}"c, iStart + 1)

            If iStart >= 0 AndAlso iEndInside >= 0 AndAlso iEndInside > iStart Then
                ' vyber len medzi zátvorkami
                Dim guidText As String = d.Substring(iStart + 1, iEndInside - iStart - 1).Trim()
                ' prevod na Guid
                oidDennikKriteria = New Guid(guidText)
            Else
                Throw New InvalidOperationException("V kritériu sa nenašiel GUID v zložených zátvorkách. Skontrolujte, či `DajCriteria()` naozaj pridalo `AgendaDennik.Oid = {…}`.")
            End If

            Dim cislo As Int64 = 0
            Dim mesic As Integer = 0

            Dim eChoice As ePoklPohyb
            ' The direction is recognised only from the exact substrings '[PV] = 0' (Príjem) and
            ' '[PV] = 1' (Výdaj).
            If d.Contains("[PV] = 0") Then
                eChoice = ePoklPohyb.Príjem
            ElseIf d.Contains("[PV] = 1") Then
                eChoice = ePoklPohyb.Výdaj
            Else
                Throw New InvalidOperationException("Neočakávaný tvar kritéria: `[PV]` sa nenašiel.")
            End If

            Dim query = From x As tPenaznyDennikDoklad In colPD
                        Where x.Datum < dtmpKriteria AndAlso x.AgendaDennik.Oid = oidDennikKriteria AndAlso x.PV = eChoice
                        Select x

            ' cislo becomes the highest CisloDokladu among same-journal, same-direction records
            ' dated before the boundary; with none it stays 0, which lets the unmasked branch fall
            ' back to the series' MinCislo.
            If query.Any Then
                cislo = query.Max(Function(x) x.CisloDokladu)
                mesic = CInt(query.Max(Function(x) x.Datum.Month))
            End If

            ' From here colPD holds only the selected records; with none, the method returns
            ' before any change or progress event.
            colPD.Criteria = criteria
            colPD.Reload()
            Dim pocet As Integer
            pocet = colPD.Count()

            If pocet = 0 Then
                Exit Sub
            End If

            RaiseEvent Priebeh("Prečíslovanie peňažného denníka", "Príprava údajov", "1", -1, False, False)

            Dim bPredosleProcessZacina As Boolean
            bPredosleProcessZacina = False

            ' Entries (Oid, old number, temporary number, final number) are added only while
            ' bPredosleProcessZacina is True; otherwise the list, and the log file written at the
            ' end, stay empty.
            Dim NoveCislaSaldo As New List(Of (OidDoklada As Guid, StareCislo As Long, PreProcessCislo As Long, NoveCislo As Long))
            Dim PreProcessCisloSaldo As Long = Long.MinValue
            Dim i As Integer = 1

            ' First pass: each selected record gets a number counting up from Long.MinValue
            ' (Long.MinValue, Long.MinValue + 1, ...), and the commit below saves these before any
            ' final number is written, so no selected record still holds a real number during the
            ' final pass.
            For Each item As tPenaznyDennikDoklad In colPD
                If bPredosleProcessZacina Then
                    NoveCislaSaldo.Add((item.Oid, item.CisloDokladu, PreProcessCisloSaldo, 0))
                End If

                item.CisloDokladu = PreProcessCisloSaldo
                RaiseEvent Priebeh($"{i}/{pocet} – príprava dokladov na prečíslovanie", String.Empty, String.Empty, i, True, False)
                PreProcessCisloSaldo += 1
                i += 1
            Next

            uow.CommitChanges()

            i = 1
            Dim aktMesiacDatum As Integer = -1
            Dim aktMesiacCislo As Integer = -1
            Dim poradiePoMesiaci As Integer = 0

            ' Sorted by date and then by the temporary number, which keeps the load order for
            ' records sharing a date.
            Dim zoznamOrig As List(Of tPenaznyDennikDoklad) =
colPD.OrderBy(Function(x) x.Datum).
      ThenBy(Function(x) x.CisloDokladu).
      ToList()

            RaiseEvent Priebeh("Prečíslovanie peňažného denníka", String.Empty, pocet.ToString(), -10, True, False)
            For Each item As tPenaznyDennikDoklad In zoznamOrig
                ' The number series comes from the record's journal: PrijemCiselnyRad for Príjem,
                ' VydajCiselnyRad otherwise.
                Dim cr As tCiselnyRad = If(
                    item.PV = ePoklPohyb.Príjem,
                    item.AgendaDennik.PrijemCiselnyRad,
                    item.AgendaDennik.VydajCiselnyRad)
                Dim noveCislo As Long

                If Not cr Is Nothing AndAlso Not String.IsNullOrEmpty(cr.Maska) Then
                    Dim maskaStr As String = cr.Maska.Trim()

                    ' určíme, či maska obsahuje rok alebo mesiac
                    Dim isYearMask = maskaStr.Contains("RRRR") OrElse maskaStr.Contains("RR")
                    Dim isMonthMask = maskaStr.Contains("MM")

                    Dim datYear = item.Datum.Year
                    Dim datMonth = item.Datum.Month
                    Dim isNewPeriod As Boolean = False
                    ' The sequence restarts at 1 when the mask has a year part and the year
                    ' differs from the previous record, or, checked only when that doesn't fire,
                    ' when it has MM and the month differs. aktMesiacDatum holds the year. The
                    ' first record always gets 1: either the -1 start values force a new period or
                    ' poradiePoMesiaci rises from 0.
                    If isYearMask AndAlso (datYear <> aktMesiacDatum) Then
                        isNewPeriod = True
                    ElseIf isMonthMask AndAlso (datMonth <> aktMesiacCislo) Then
                        isNewPeriod = True
                    End If
                    If isNewPeriod Then
                        poradiePoMesiaci = 1
                    Else
                        poradiePoMesiaci += 1
                    End If
                    aktMesiacDatum = datYear
                    aktMesiacCislo = datMonth

                    ' roky/mesiace z dátumu
                    Dim yy = (datYear Mod 100).ToString("D2")
                    Dim yyyy = datYear.ToString("D4")
                    Dim mm = datMonth.ToString("D2")

                    Dim sb As New System.Text.StringBuilder()
                    Dim idx As Integer = 0

                    ' Expands the mask left to right: a run of R gives the two- or four-digit
                    ' year, MM the two-digit month, a run of 2 to 8 C the sequence zero-padded to
                    ' the run length, and any other character is copied. Example: 'RRMMCCC' for
                    ' the third record of month 3 in a year ending 25 yields '2503003'.
                    While idx < maskaStr.Length
                        Dim znak As Char = maskaStr(idx)
                        Select Case znak
                            Case "R"c
                                Dim koniecR As Integer = idx
                                While koniecR < maskaStr.Length AndAlso maskaStr(koniecR) = "R"c
                                    koniecR += 1
                                End While
                                Dim dlzkaR As Integer = koniecR - idx
                                If dlzkaR = 2 Then
                                    sb.Append(yy)
                                ElseIf dlzkaR = 4 Then
                                    sb.Append(yyyy)
                                Else
                                    Throw New InvalidOperationException($"Neplatná časť masky '{New String("R"c, dlzkaR)}'. Povolené sú iba 'RR' (2 R) alebo 'RRRR' (4 R).")
                                End If
                                idx = koniecR
                            Case "M"c
                                Dim koniecM As Integer = idx
                                While koniecM < maskaStr.Length AndAlso maskaStr(koniecM) = "M"c
                                    koniecM += 1
                                End While
                                Dim dlzkaM As Integer = koniecM - idx
                                If dlzkaM = 2 Then
                                    sb.Append(mm)
                                Else
                                    Throw New InvalidOperationException($"Neplatná časť masky '{New String("M"c, dlzkaM)}'. Povolené je iba 'MM' (2 M).")
                                End If
                                idx = koniecM
                            Case "C"c
                                Dim koniecC As Integer = idx
                                While koniecC < maskaStr.Length AndAlso maskaStr(koniecC) = "C"c
                                    koniecC += 1
                                End While
                                Dim dlzkaC As Integer = koniecC - idx
                                ' Other run lengths throw; a sequence wider than its run is not
                                ' cut, since ToString("D3") of 1000 still gives '1000'.
                                If dlzkaC >= 2 AndAlso dlzkaC <= 8 Then
                                    Dim formatC As String = $"D{dlzkaC}"
                                    Dim poradieText As String = poradiePoMesiaci.ToString(formatC)
                                    sb.Append(poradieText)
                                Else
                                    Throw New InvalidOperationException($"Neplatná časť masky '{New String("C"c, dlzkaC)}'. Povolené je medzi 2 až 8 znakov 'C'.")
                                End If
                                idx = koniecC
                            Case Else
                                ' literálny znak
                                sb.Append(znak)
                                idx += 1
                        End Select
                    End While

                    Dim noveCisloString As String = sb.ToString()
                    ' The expanded text must parse as a Long, so a non-digit literal or a result
                    ' beyond the Long range throws here.
                    If Not Long.TryParse(noveCisloString, noveCislo) Then
                        Throw New InvalidOperationException(
       $"Generované číslo podľa masky '{noveCisloString}' nie je platné číslo.")
                    End If
                Else

                    ' Without a mask, numbering continues from cislo; with no earlier record and a
                    ' series present it starts at MinCislo. Example: earlier maximum 41 gives 42,
                    ' 43, ... because i counts records from 1.
                    If Not cr Is Nothing AndAlso cislo = 0 Then
                        cislo = cr.MinCislo - 1
                    End If

                    noveCislo = cislo + i
                End If

                RaiseEvent Priebeh($"{i}/{pocet} – doklad č.{item.CisloDokladu} prečíslovaný na {noveCislo}", String.Empty, String.Empty, i, True, False)
                ' The entry is replaced whole because an element of a List of value tuples is
                ' returned as a copy and can't be changed in place.
                If bPredosleProcessZacina Then
                    Dim poradieVoVT = NoveCislaSaldo.IndexOf(NoveCislaSaldo.Where(Function(x) x.OidDoklada = item.Oid).FirstOrDefault())
                    If poradieVoVT >= 0 Then
                        Dim existujuce = NoveCislaSaldo(poradieVoVT)

                        NoveCislaSaldo(poradieVoVT) = (existujuce.OidDoklada, existujuce.StareCislo, existujuce.PreProcessCislo, noveCislo)
                    End If
                End If

                item.CisloDokladu = noveCislo
                ' Each record is committed on its own, so stopping part-way leaves earlier records
                ' on final numbers and later ones on their temporary numbers. The shared
                ' cancellation flag is cleared before leaving the loop.
                uow.CommitChanges()
                If PomocneFunkcie.ProgressCancelled Then
                    PomocneFunkcie.ProgressCancelled = False
                    Exit For
                End If

                i += 1
            Next

            Dim logPath As String = IO.Path.Combine(oAplikaciaData.Cesty.LogDir, "PrecislovaniePenDenLog.log")
            ' Overwrites PrecislovaniePenDenLog.log in the configured log folder with one 'Oid:
            ' old→temporary→final' line per entry; it is written after a cancel too.
            IO.File.WriteAllText(logPath, String.Join(vbCrLf, NoveCislaSaldo.Select(Function(x) $"{x.OidDoklada}: {x.StareCislo}→{x.PreProcessCislo}→{x.NoveCislo}")))
            RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

        End Using

    End Sub

    ''' <summary>
    ''' Renumbers the tDennikDoklad records matching criteria plus DajCriteriaDennikPrecislovanie,
    ''' together with their VAT records. All checks and numbers are computed first, and nothing is
    ''' saved before the single CommitChanges at the end. The Finally block clears the cancellation
    ''' flag and raises the closing progress event on every exit.
    ''' </summary>
    Public Sub PrecislujDokladyDennik(ByVal criteria As DevExpress.Data.Filtering.CriteriaOperator)

        If criteria Is Nothing Then Throw New ArgumentNullException(NameOf(criteria))

        Try
            ' jedna UoW, všetko commitneme naraz
            Using uow As New UnitOfWorkEcoSun(oAplikaciaData)

                uow.OdmietnutZlucenieKonfliktov = True
                ' With optimistic locking, XPO checks on commit that saved records weren't changed
                ' by someone else since loading, and the commit fails otherwise.
                uow.LockingOption = DevExpress.Xpo.LockingOption.Optimistic

                ' načítanie + krit. filtra
                Using colDokDenn = New DevExpress.Xpo.XPCollection(Of tDennikDoklad)(uow,
            DevExpress.Data.Filtering.CriteriaOperator.And(
                criteria,
                DajCriteriaDennikPrecislovanie()))

                    ' zorad podľa dátumu a čísla dokladu
                    Dim dennikDokladList = colDokDenn.
            OrderBy(Function(x) x.Datum).
            ThenBy(Function(x) x.CisloDokladu).
            ThenBy(Function(x) x.Oid).
            ToList()

                    ' Oid as the last sort key fixes the order when date and number tie, so
                    ' repeated runs number records the same way. An empty selection returns here;
                    ' Finally still runs.
                    If dennikDokladList.Count = 0 Then
                        Exit Sub
                    End If

                    Dim druhUctDokladu = dennikDokladList(0).DruhDokladu
                    ' All selected records must share one document kind, compared by reference,
                    ' which must be present and not Neplatny; the kind must allow saving and the
                    ' application year must not be closed.
                    If druhUctDokladu Is Nothing OrElse druhUctDokladu.Neplatny OrElse dennikDokladList.Any(Function(x) Not x.DruhDokladu Is druhUctDokladu) Then
                        Throw New Fw.Data.ExceptionValidaciaCommit("Prečíslovať možno iba jeden platný druh účtovného dokladu.")
                    End If
                    If druhUctDokladu.ZakazanySave OrElse oAplikaciaData.ROT.AppRok.UzavretyPU Then Throw New Fw.Data.ExceptionValidaciaCommit("Prečíslovanie nie je povolené alebo je účtovný rok uzavretý.")
                    ' Trimmed and upper-cased before checking, so 'ccc' counts as 'CCC'; an empty
                    ' mask is accepted and means plain sequential numbers.
                    Dim maska As String = (If(druhUctDokladu.Maska, String.Empty)).Trim().ToUpperInvariant()

                    ' A non-empty mask may contain only RRRR, RR, MM, runs of up to 8 C, and
                    ' digits, must contain C, may hold at most 8 C in total, and must pass
                    ' MaskaJeValidna. Example: 'RRMMCCC' passes the pattern; 'RRMMX' does not.
                    Dim lMaskaJeNevalidna As Boolean = maska.Length > 0 AndAlso (Not System.Text.RegularExpressions.Regex.IsMatch(maska, "^(?:RRRR|RR|MM|C{1,8}|[0-9])+$") OrElse Not maska.Contains("C") OrElse maska.Count(Function(x) x = "C"c) > 8 OrElse Not DataSpolfunEcoSun.MaskaJeValidna(maska))

                    If lMaskaJeNevalidna Then Throw New Fw.Data.ExceptionValidaciaCommit("Neplatná maska číslovania druhu dokladu.")

                    RaiseEvent Priebeh("Prečíslovanie účtovných dokladov", "Príprava údajov", dennikDokladList.Count.ToString, -10, True, False)

                    ' aktuálne doklady, existujúce čísla a prípadné číselné rady
                    Dim aktCislaDokladov = New HashSet(Of Guid)(dennikDokladList.Select(Function(x) x.Oid))
                    ' (number, date) pairs the new numbers must avoid: records of this kind
                    ' outside the selection, and saldo entries of this kind in the application
                    ' year.
                    Dim existujucaDPH As New List(Of (Long, Date))
                    Dim existujuceCislaRadov As HashSet(Of Long)

                    Using xpView As New DevExpress.Xpo.XPView(uow, GetType(tDennikDoklad))

                        xpView.AddProperty("Oid", NameOf(tDennikDoklad.Oid))
                        xpView.AddProperty("Cislo", NameOf(tDennikDoklad.CisloDokladu))
                        xpView.AddProperty("Datum", NameOf(tDennikDoklad.Datum))
                        xpView.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDennikDoklad.DruhDokladu)}.Oid = ?", druhUctDokladu.Oid)

                        For Each rekord As DevExpress.Xpo.ViewRecord In xpView
                            ' Records being renumbered are skipped because their current numbers
                            ' are about to be released.
                            If Not aktCislaDokladov.Contains(CType(rekord("Oid"), Guid)) Then
                                existujucaDPH.Add((CLng(rekord("Cislo")), CDate(rekord("Datum"))))
                            End If
                        Next
                    End Using

                    Using xpView As New DevExpress.Xpo.XPView(uow, GetType(tSaldoPol))
                        xpView.AddProperty("Cislo", NameOf(tSaldoPol.CisloDokladu))
                        xpView.AddProperty("Datum", NameOf(tSaldoPol.Datum))
                        ' Counts only saldo entries with ZauctUhr False dated from RokuZaciatok
                        ' through the whole day of RokuKoniec; the upper bound is the next day,
                        ' exclusive.
                        xpView.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tSaldoPol.DruhDokladu)}.Oid = ? And {NameOf(tSaldoPol.ZauctUhr)} = False " & $"And {NameOf(tSaldoPol.Datum)} >= ? And {NameOf(tSaldoPol.Datum)} < ?",
                                                                                         druhUctDokladu.Oid, oAplikaciaData.ROT.AppRok.RokuZaciatok, oAplikaciaData.ROT.AppRok.RokuKoniec.Date.AddDays(1))

                        For Each rekord As DevExpress.Xpo.ViewRecord In xpView
                            existujucaDPH.Add((CLng(rekord("Cislo")), CDate(rekord("Datum"))))
                        Next
                    End Using

                    ' Set of taken numbers; the search loop below adds each chosen number, so one
                    ' choice also blocks it for the records that follow.
                    existujuceCislaRadov = New HashSet(Of Long)(existujucaDPH.Select(Function(x) x.Item1))

                    ' Maps a number range (first, last) to the last sequence value handed out in
                    ' it, so records in the same range continue one sequence.
                    Dim ciselneRady = New Dictionary(Of (Long, Long), Long)

                    ' momentálne prečíslované doklady
                    Dim novéDoklady As New List(Of ValueTuple(Of tDennikDoklad, Long, List(Of tDph)))

                    ' horný limit čísla podľa počtu znakov C v maske
                    Dim maxPredstavteľné_Číslo As Long
                    If maska.Length = 0 Then
                        maxPredstavteľné_Číslo = Long.MaxValue
                    Else
                        ' The ceiling is as many '9' digits as the mask has C, e.g. 'RRMMCCC'
                        ' gives 999; with no mask it is Long.MaxValue.
                        maxPredstavteľné_Číslo = CLng(New String(ChrW(57), maska.Count(Function(x) x = "C"c)))
                    End If
                    Dim posledneNasladneCislo As Long = maxPredstavteľné_Číslo

                    ' 1. fáza - spočítam, aké nové číslo bude každý doklad mať
                    For Each doklad In dennikDokladList

                        ' A cancel in this phase returns before anything has been changed; Finally
                        ' resets the flag.
                        If PomocneFunkcie.ProgressCancelled Then Exit Sub

                        ' zákaz prečíslovávania dokladu
                        If doklad.ZakazanySave OrElse DataSpolfunEcoSun.jeZamknutyMesiac(doklad.ObdobieMesiac.ToString, oAplikaciaData) Then
                            Throw New Fw.Data.ExceptionValidaciaCommit($"Doklad {druhUctDokladu.Druh} {doklad.CisloDokladu} nie je možné meniť alebo je jeho obdobie uzamknuté.")
                        End If

                        ' DPH dokladu
                        Dim listDph = DajDphNaPrecislovanie(doklad)

                        ' nové číslo dokladu
                        Dim noveCisloDokladu As Long
                        ' The lowest and highest numbers the mask allows for this record's period;
                        ' with no mask the range is 1 to Long.MaxValue. An empty range or one
                        ' starting at 0 or below stops the whole run.
                        Dim cislezMasky As Long = If(maska.Length = 0, 1, DajCisloDennikaZMasky(doklad, maska, True))
                        Dim cislezMaskyKoniec As Long = If(maska.Length = 0, Long.MaxValue, DajCisloDennikaZMasky(doklad, maska, False))

                        If cislezMasky <= 0 OrElse cislezMaskyKoniec < cislezMasky Then Throw New Fw.Data.ExceptionValidaciaCommit("Maska nedáva platný rozsah čísel dokladov.")

                        Dim obdobieKluc = (cislezMasky, cislezMaskyKoniec)

                        ' For a range not yet seen, the sequence starts after the highest taken
                        ' number dated strictly before this record within the range, or at 0; with
                        ' a mask, DajCzMasky turns that full number into its sequence value.
                        ' Later-dated taken numbers aren't used as the start but are still skipped
                        ' below.
                        If Not ciselneRady.TryGetValue(obdobieKluc, noveCisloDokladu) Then

                            Dim dalsieCislo As Long = (From k In existujucaDPH
                                                       Where k.Item2.Date < doklad.Datum.Date AndAlso k.Item1 >= cislezMasky AndAlso k.Item1 <= cislezMaskyKoniec
                                                       Select k.Item1).DefaultIfEmpty(0).Max()

                            If dalsieCislo <> 0 AndAlso maska.Length <> 0 Then
                                noveCisloDokladu = DataSpolfunEcoSun.DajCzMasky(dalsieCislo, maska)
                            Else
                                noveCisloDokladu = dalsieCislo
                            End If

                        End If

                        ' hľadanie voľného čísla
                        Dim noveCislo As Long
                        ' Advances the sequence until the built number is free. Example with no
                        ' mask: taken 3 (earlier date) and 5 (later date), two selected records;
                        ' the first starts after 3 and gets 4, the second continues from 4, finds
                        ' 5 taken and gets 6. Reaching the ceiling or leaving the range throws.
                        Do
                            If noveCisloDokladu >= posledneNasladneCislo Then
                                Throw New Fw.Data.ExceptionValidaciaCommit("Číselný rad nemá dostatok voľných čísel. Prečíslovanie sa neuskutočnilo.")
                            End If

                            noveCisloDokladu += 1
                            noveCislo = If(maska.Length = 0, noveCisloDokladu, DajCisloDennikaZMasky(doklad, maska, True, noveCisloDokladu))

                            If noveCislo < cislezMasky OrElse noveCislo > cislezMaskyKoniec Then
                                Throw New Fw.Data.ExceptionValidaciaCommit("Nové číslo je mimo rozsahu masky. Prečíslovanie sa neuskutočnilo.")
                            End If
                        Loop Until existujuceCislaRadov.Add(noveCislo)

                        ' Stores the last sequence value used, skipped ones included, for the next
                        ' record in the same range.
                        ciselneRady(obdobieKluc) = noveCisloDokladu

                        ' uloženie prečíslovaného dokladu
                        novéDoklady.Add((doklad, noveCislo, listDph))

                    Next

                    ' Second phase only writes the numbers computed above; a failing check still
                    ' throws before the commit.
                    Dim stopka As Integer = novéDoklady.Count - 1

                    ' 2. fáza iba prečíslujem
                    For i As Integer = 0 To stopka
                        If PomocneFunkcie.ProgressCancelled Then Exit Sub
                        With novéDoklady(i)
                            ' CislovatPodlaDruhuDokladu is off only for this assignment and is
                            ' restored in Finally even if setting the number throws.
                            Dim povodne = .Item1.CislovatPodlaDruhuDokladu
                            Try
                                .Item1.CislovatPodlaDruhuDokladu = False
                                .Item1.CisloDokladu = .Item2
                            Finally
                                .Item1.CislovatPodlaDruhuDokladu = povodne
                            End Try

                            ' Each VAT record from DajDphNaPrecislovanie takes the document's new
                            ' number and must pass its Validator, if one is set; a failure throws
                            ' with that record's CommitSprava.
                            For Each polozkaDPH In .Item3
                                polozkaDPH.CisloDokladu = .Item2

                                If Not polozkaDPH.Validator Is Nothing AndAlso Not polozkaDPH.Validator.CommitValidacia(polozkaDPH) Then Throw New Fw.Data.ExceptionValidaciaCommit(polozkaDPH.CommitSprava)
                            Next

                            RaiseEvent Priebeh("Prečíslovanie účtovných dokladov", $"{i + 1}/{novéDoklady.Count}", novéDoklady.Count.ToString, i + 1, True, False)
                        End With
                    Next

                    If PomocneFunkcie.ProgressCancelled Then Exit Sub

                    ' AktCislo becomes the highest number in the taken set, which now holds every
                    ' new number as well as those of records outside the selection.
                    druhUctDokladu.AktCislo = existujuceCislaRadov.Max()
                    druhUctDokladu.SetModified()

                    RaiseEvent Priebeh("Prečíslovanie účtovných dokladov", "Ukladanie dokladov a DPH", "1", -1, False, False)

                    ' commit zmien
                    uow.CommitChanges()

                End Using

            End Using
        Finally
            ' Runs on every exit, including exceptions, early returns and cancel, so the shared
            ' flag is cleared after this routine.
            PomocneFunkcie.ProgressCancelled = False
            RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        End Try

    End Sub

    Public Shared Function DajCriteriaDennikPrecislovanie() As CriteriaOperator

        ' Selects journal documents with at least one item, all items having Modul equal to the
        ' parameter 1, and no item with Saldo or Uhrada set.
        Return CriteriaOperator.Parse($"{NameOf(tDennikDoklad.Polozky)}.Count > 0 " &
                                                        $"And {NameOf(tDennikDoklad.Polozky)}[{NameOf(tDennik.Modul)} = ?].Count = {NameOf(tDennikDoklad.Polozky)}.Count " &
                                                        $"And {NameOf(tDennikDoklad.Polozky)}[{NameOf(tDennikBase.Saldo)} Is Not Null Or {NameOf(tDennikBase.Uhrada)} Is Not Null].Count = 0", 1)

    End Function

    ''' <summary>
    ''' Returns the lowest (min True) or highest number the mask permits for the record, or, when
    ''' poradie is given, the number built from that sequence value. ObdobieMesiac 13 is passed as a
    ''' period with the year of RokuKoniec, 0 with the year of RokuZaciatok; any other period uses
    ''' the record's date.
    ''' </summary>
    Private Function DajCisloDennikaZMasky(ByVal doklad As tDennikDoklad, ByVal maska As String, ByVal min As Boolean, Optional ByVal poradie As Long = -1) As Long
        If doklad.ObdobieMesiac = 0 OrElse doklad.ObdobieMesiac = 13 Then

            Dim appRok = oAplikaciaData.ROT.AppRok
            Dim rok = If(doklad.ObdobieMesiac = 13, appRok.RokuKoniec.Year, appRok.RokuZaciatok.Year)

            Return DataSpolfunEcoSun.DajCislozMasky(maska, doklad.ObdobieMesiac, rok, min, poradie)
        Else
            Return DataSpolfunEcoSun.DajCislozMasky(maska, doklad.Datum, min, poradie)
        End If
    End Function

    ''' <summary>
    ''' Gathers the record's own VAT entries and those its items point to, without duplicates, and
    ''' stops the run if any cannot be renumbered: saving forbidden, a closed report, ZauctKK set,
    ''' transfer to the next year, a link to another kind of document or to a different journal
    ''' document, or use on another document's item.
    ''' </summary>
    Private Function DajDphNaPrecislovanie(ByVal doklad As tDennikDoklad) As List(Of tDph)

        Dim vysledok As List(Of tDph)
        Dim dphList As List(Of tDph) = (
        doklad.DphPolozky.Cast(Of tDph)() _
        .Concat(
        doklad.Polozky.Cast(Of tDennik)() _
       .Select(Function(x) x.DPH) _
      .Where(Function(x) x IsNot Nothing)
      ).Distinct().ToList())

        For Each dph As tDph In dphList
            If dph.ZakazanySave OrElse (Not dph.Vykaz Is Nothing AndAlso dph.Vykaz.Uzavrety) OrElse dph.ZauctKK OrElse dph.PrenosDphRok = eDphRok.Nasledujuci Then
                Throw New Fw.Data.ExceptionValidaciaCommit($"DPH dokladu {doklad.DruhDokladu.Druh} {doklad.CisloDokladu} nie je možné prečíslovať (práva, uzavretý výkaz, koncoročný koeficient alebo prenos do ďalšieho roka).")
            End If

            Dim bolSomNaZaciatku As Boolean = dph.DokladFS Is Nothing AndAlso dph.DokladVE Is Nothing AndAlso dph.DokladPE Is Nothing AndAlso dph.DokladPDFV Is Nothing AndAlso dph.DokladPDFD Is Nothing AndAlso
                               dph.PokladnaDoklad Is Nothing AndAlso dph.PenaznyDennikDoklad Is Nothing
            ' zákaz prečíslovávania DPH, ktoré má väzbu na iný doklad
            If Not bolSomNaZaciatku OrElse (dph.DennikDoklad IsNot Nothing AndAlso dph.DennikDoklad IsNot doklad) Then
                Throw New Fw.Data.ExceptionValidaciaCommit("DPH má väzbu na iný doklad. Prečíslovanie sa neuskutočnilo.")
            End If

            ' DPH nesmie byť použitá na inom doklade
            Using colDPH = New DevExpress.Xpo.XPCollection(Of tDennik)(doklad.Uow, CriteriaOperator.Parse($"{NameOf(tDennik.DPH)}.Oid = ? And {NameOf(tDennik.DennikDoklad)}.Oid <> ?", dph.Oid, doklad.Oid))

                ' One query per VAT record looks for journal items on other documents pointing at
                ' it; any hit stops the run.
                If colDPH.Count > 0 Then
                    Throw New Fw.Data.ExceptionValidaciaCommit("DPH je použitá na viacerých dokladoch. Prečíslovanie sa neuskutočnilo.")
                End If
            End Using

        Next

        vysledok = dphList

        Return vysledok

    End Function

    ''' <summary>
    ''' Renumbers cash documents selected by criteria. The boundary date, cash desk number and
    ''' direction are read back from the criteria text; the highest earlier number in that desk and
    ''' direction is the starting point, and a check on posted documents can refuse the whole run
    ''' before any change.
    ''' </summary>
    Public Sub PrecislujPokladnicneDoklady(ByVal criteria As DevExpress.Data.Filtering.CriteriaOperator)

        Using uow As New UnitOfWorkEcoSun(oAplikaciaData)

            Dim colPD As New DevExpress.Xpo.XPCollection(Of tPokladnicnyDoklad)(uow, Nothing, New DevExpress.Xpo.SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))

            Dim dtmpKriteria As Date
            dtmpKriteria = CDate(criteria.LegacyToString().Split("#"c).Select(Function(x) x).ToList()(1)).Date

            Dim cislo As Int64 = 0

            ' The cash desk number is the text between the first pair of single quotes.
            Dim strKriteria As String = criteria.LegacyToString().Split("'"c).Select(Function(x) x).ToList()(1)

            ' The direction is the first two characters, trimmed, after the second '=' in the
            ' criteria text, so it depends on the order the criteria were built in.
            Dim strKriteria1 As String = Trim(Left(criteria.LegacyToString().Split("="c).Select(Function(x) x).ToList()(2), 2))

            Dim query = From x As tPokladnicnyDoklad In colPD
                        Where x.Datum < dtmpKriteria AndAlso x.Pokladna.Cislo = strKriteria AndAlso x.PV = strKriteria1
                        Select x.CisloDokladu

            Dim mesiac As Integer

            ' cislo is the highest earlier number in the same desk and direction; mesiac is the
            ' latest month among earlier documents of the desk in either direction, and only the
            ' month, not its year, is kept.
            If query.Count() > 0 Then
                cislo = colPD.Where(Function(x) x.Datum < dtmpKriteria AndAlso x.Pokladna.Cislo = strKriteria AndAlso x.PV = strKriteria1).Select(Function(x) x.CisloDokladu).Max()

                mesiac = colPD.Where(Function(x) x.Datum < dtmpKriteria AndAlso x.Pokladna.Cislo = strKriteria).Select(Function(x) x.Datum.Month).Max()
            End If

            colPD.Criteria = criteria
            Dim pocet As Integer
            pocet = colPD.Count()

            If pocet > 0 Then

                Dim bolSomVChybaRV As Boolean = False

                For Each kz As tPokladnicnyDoklad In colPD
                    Dim drp As String() = {"102", "202", "203", "204"}

                    ' A document passes if unposted, or posted elsewhere (UctovaneInde) with
                    ' either an FS document whose type code is in drp, which is not itself posted
                    ' and has only unposted or HOT/Hotovost payments, or no FS document and every
                    ' item lacking a typed saldo document, having a drp-coded one paid by posted
                    ' cash, or having an unposted payment. The empty Then branch accepts; the
                    ' first failure stops the check.
                    If Not kz.Zauct OrElse
                        (kz.DokladFS?.Typ?.TypPohybu IsNot Nothing AndAlso kz.Zauct AndAlso kz.UctovaneInde AndAlso Not kz.DokladFS.ZauctFa AndAlso drp.Contains(kz.DokladFS.Typ.TypPohybu.Kod.ToString()) AndAlso
                         kz.DokladFS.Uhrady.All(Function(x) Not x.ZauctUhr OrElse (x.FormaUhrady = eFormaUhrady.HOT AndAlso x.DruhPlatidla = eDruhPlatidla.Hotovost))) OrElse
                        (kz.Zauct AndAlso kz.UctovaneInde AndAlso kz.DokladFS Is Nothing AndAlso
                         kz.Polozky.Cast(Of tPokladnicnyDokladPol).All(Function(x) x?.Saldo?.Doklad?.Typ?.TypPohybu Is Nothing OrElse (drp.Contains(x.Saldo.Doklad.Typ.TypPohybu.Kod.ToString()) AndAlso x.Uhrada.ZauctUhr AndAlso x.Uhrada.FormaUhrady = eFormaUhrady.HOT AndAlso x.Uhrada.DruhPlatidla = eDruhPlatidla.Hotovost) OrElse Not x.Uhrada.ZauctUhr)) Then

                    Else
                        bolSomVChybaRV = True
                        Exit For
                    End If
                Next

                ' One refused document shows a warning and returns with no number changed; the
                ' closing progress event isn't raised on this path.
                If bolSomVChybaRV Then
                    Call Fw.Win.Info.Vystraha("Pozor v danom období sú niektoré doklady zaúčtované. Prečíslovanie sa preto neuskutoční.")
                    Exit Sub
                End If
                RaiseEvent Priebeh("Prečíslovanie pokladničných dokladov", "Príprava údajov", "1", -1, False, False)

                Dim i As Integer = 1
                Dim jMesiac As Integer = 1

                ' For each distinct month, the (date, Oid) of its first record in collection
                ' order, which is by ascending date. Tuple equality compares components, so
                ' Contains below matches these by value.
                Dim NoveCisla As New List(Of Tuple(Of DateTime, Guid)) ' prvý doklad každého mesiaca
                For Each m_ As Integer In colPD.Select(Function(x) x.Datum.Month).Distinct()
                    NoveCisla.Add((
                    From d As tPokladnicnyDoklad In colPD
                    Where d.Datum.Month = m_
                    Select New Tuple(Of DateTime, Guid)(d.Datum, d.Oid)).FirstOrDefault())
                Next

                RaiseEvent Priebeh("Prečíslovanie pokladničných dokladov", String.Empty, pocet.ToString(), -10, True, False)

                ' dočasný výstup do súboru
                Dim bTlacitPreProcess As Boolean = False

                Dim NoveCislaSaldo As New List(Of (OidDoklada As Guid, StareCislo As Long, PreProcessCislo As Long, NoveCislo As Long))
                Dim sPathNaTlac As String = IO.Path.Combine(oAplikaciaData.Cesty.LogDir, "TempInfoPrecislovanie.log")

                Dim zapisLog = Sub() IO.File.WriteAllText(sPathNaTlac, String.Join(vbCrLf, NoveCislaSaldo.Select(Function(x) $"{x.OidDoklada}: {x.StareCislo} -> {x.PreProcessCislo} -> {x.NoveCislo}")))

                ' Temporary numbers from Long.MinValue upward, committed before the final pass.
                ' Log entries are collected and written only when bTlacitPreProcess is True.
                Dim PreProcessCislo As Long = Long.MinValue

                For Each o As tPokladnicnyDoklad In colPD
                    If bTlacitPreProcess Then
                        NoveCislaSaldo.Add((o.Oid, o.CisloDokladu, PreProcessCislo, 0))
                    End If

                    o.CisloDokladu = PreProcessCislo
                    RaiseEvent Priebeh($"{i}/{pocet} Príprava dokladov na prečíslovanie", String.Empty, String.Empty, i, True, False)
                    PreProcessCislo += 1
                    i += 1
                Next

                uow.CommitChanges()

                i = 1

                If bTlacitPreProcess Then
                    zapisLog()
                End If

                For Each o As tPokladnicnyDoklad In colPD.OrderBy(Function(x) x.Datum).ToList()

                    Dim cr = If(o.PV = ePoklPohyb.Príjem, o.Pokladna.PrijemCiselnyRad, o.Pokladna.VydajCiselnyRad)
                    Dim PrvyDokladMesiaca As Boolean = False
                    ' Only the first selected record can continue earlier numbering: when its
                    ' month equals mesiac or its series mask is exactly 'CCC'.
                    If (o Is colPD(0) AndAlso o.Datum.Month = mesiac) OrElse (o Is colPD(0) AndAlso cr?.Maska = "CCC") Then PrvyDokladMesiaca = True
                    ' With an MM mask the sequence restarts at 1 on the first record of each month
                    ' listed in NoveCisla.
                    If Not PrvyDokladMesiaca AndAlso Not cr?.Maska Is Nothing AndAlso cr.Maska.Contains("MM") AndAlso NoveCisla.Contains(New Tuple(Of DateTime, Guid)(o.Datum, o.Oid)) Then jMesiac = 1

                    Dim noveCislo As Long
                    If Not cr?.Maska Is Nothing Then
                        If PrvyDokladMesiaca Then
                            ' Seeds the sequence so the first number follows cislo: with
                            ' MinCisloPodlaMasky 2503001 and cislo 2503007, jMesiac = 6 + 2 = 8
                            ' and the number is 2503001 - 1 + 8 = 2503008. CInt throws
                            ' OverflowException if the difference leaves the Integer range.
                            jMesiac = CInt(cislo - cr.MinCisloPodlaMasky(o.Datum)) + 2
                        End If

                        noveCislo = cr.MinCisloPodlaMasky(o.Datum) - 1 + jMesiac
                    Else

                        ' Without a mask, numbers continue from cislo, or from MinCislo when
                        ' nothing earlier exists, counted by jMesiac: cislo 12 gives 13, 14, ...
                        If cr IsNot Nothing AndAlso cislo = 0 Then
                            cislo = cr.MinCislo - 1
                        End If

                        noveCislo = cislo + jMesiac
                    End If

                    RaiseEvent Priebeh($"{i}/{pocet} Číslo dokladu {o.CisloDokladu} prečíslované na {noveCislo}", String.Empty, String.Empty, i, True, False)
                    ' The tuple is copied out, its NoveCislo set, and the copy written back at its
                    ' index.
                    If bTlacitPreProcess Then
                        Dim existujuce = NoveCislaSaldo.Where(Function(x) x.OidDoklada = o.Oid).FirstOrDefault()
                        Dim poradieVoVT = NoveCislaSaldo.IndexOf(existujuce)
                        existujuce.NoveCislo = noveCislo
                        NoveCislaSaldo(poradieVoVT) = existujuce
                    End If
                    o.CisloDokladu = noveCislo
                    ' One commit per record; a cancel clears the shared flag and leaves later
                    ' records on their temporary numbers.
                    uow.CommitChanges()
                    If PomocneFunkcie.ProgressCancelled Then
                        PomocneFunkcie.ProgressCancelled = False
                        Exit For
                    End If
                    i += 1
                    jMesiac += 1
                Next

                If bTlacitPreProcess Then
                    zapisLog()
                    Fw.Win.Info.ZobrazitText(sPathNaTlac, String.Join(vbCrLf, NoveCislaSaldo.Select(Function(x) $"{x.OidDoklada}: {x.StareCislo} -> {x.PreProcessCislo} -> {x.NoveCislo}")), True, True)
                End If

            End If
            RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

        End Using

    End Sub

    ''' <summary>
    ''' Renumbers bank statements like PrecislujPokladnicneDoklady but with no temporary pass: the
    ''' bank number is the first quoted text in the criteria, any posted statement stops the run
    ''' with a warning, and each statement's payment entries get the statement's new number.
    ''' </summary>
    Public Sub PrecislujBankoveVypisy(ByVal criteria As DevExpress.Data.Filtering.CriteriaOperator)

        Using uow As New UnitOfWorkEcoSun(oAplikaciaData)

            Dim colBV As New DevExpress.Xpo.XPCollection(Of tBankovyDoklad)(uow, Nothing, New DevExpress.Xpo.SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))

            Dim dtmpKriteria As Date
            dtmpKriteria = CDate(criteria.LegacyToString().Split("#"c).Select(Function(x) x).ToList()(1)).Date

            Dim cislo As Long = 0

            Dim strKriteria As String = criteria.LegacyToString().Split("'"c).Select(Function(x) x).ToList()(1)

            Dim mesiac As Integer

            Dim query = From x As tBankovyDoklad In colBV
                        Where x.Datum < dtmpKriteria AndAlso x.Banka.Cislo = strKriteria
                        Select x.CisloDokladu

            ' cislo and mesiac come from the bank's earlier statements: the highest number and the
            ' latest month.
            If query.Count() > 0 Then
                cislo = colBV.Where(Function(x) x.Datum < dtmpKriteria AndAlso x.Banka.Cislo = strKriteria).Select(Function(x) x.CisloDokladu).Max()
                mesiac = colBV.Where(Function(x) x.Datum < dtmpKriteria AndAlso x.Banka.Cislo = strKriteria).Select(Function(x) x.Datum.Month).Max()
            End If

            colBV.Criteria = criteria
            Dim pocet As Integer
            pocet = colBV.Count()

            If pocet > 0 Then

                Dim lZauctDok As Boolean = False

                For Each bv As tBankovyDoklad In colBV
                    If bv.Zauct Then
                        lZauctDok = True
                        Exit For
                    End If
                Next

                If lZauctDok Then
                    Call Fw.Win.Info.Vystraha("Pozor v danom období sú niektoré výpisy zaúčtované. Prečíslovanie sa preto neuskutoční.")
                    Exit Sub
                End If

                RaiseEvent Priebeh("Prečíslovanie bankových výpisov", "Príprava údajov", "1", -1, False, False)

                Dim i As Integer = 1
                Dim jMesiac As Integer = 1

                Dim NoveCisla As New List(Of Tuple(Of DateTime, Guid)) ' prvý doklad každého mesiaca
                For Each m_ As Integer In colBV.Select(Function(x) x.Datum.Month).Distinct()
                    NoveCisla.Add((
                    From d As tBankovyDoklad In colBV
                    Where d.Datum.Month = m_
                    Select New Tuple(Of DateTime, Guid)(d.Datum, d.Oid)).FirstOrDefault())
                Next

                RaiseEvent Priebeh("Prečíslovanie bankových výpisov", String.Empty, pocet.ToString(), -10, True, False)
                For Each o As tBankovyDoklad In colBV.OrderBy(Function(x) x.Datum).ToList()
                    Dim cr = o.Banka.CiselnyRad
                    Dim PrvyDokladMesiaca As Boolean = False
                    ' Only the first selected statement continues from cislo, when its month
                    ' equals mesiac or the mask is exactly 'CCC'; MM masks restart at 1 on each
                    ' month's first statement.
                    If (o Is colBV(0) AndAlso o.Datum.Month = mesiac) OrElse (o Is colBV(0) AndAlso cr?.Maska = "CCC") Then PrvyDokladMesiaca = True
                    If Not PrvyDokladMesiaca AndAlso Not cr?.Maska Is Nothing AndAlso cr.Maska.Contains("MM") AndAlso NoveCisla.Contains(New Tuple(Of DateTime, Guid)(o.Datum, o.Oid)) Then jMesiac = 1

                    Dim noveCislo As Long
                    If Not cr?.Maska Is Nothing Then
                        If PrvyDokladMesiaca Then
                            jMesiac = CInt(cislo - cr.MinCisloPodlaMasky(o.Datum)) + 2
                        End If

                        noveCislo = cr.MinCisloPodlaMasky(o.Datum) - 1 + jMesiac
                    Else
                        If Not cr Is Nothing AndAlso cislo = 0 Then
                            cislo = cr.MinCislo - 1
                        End If

                        noveCislo = cislo + jMesiac
                    End If

                    RaiseEvent Priebeh($"{i}/{pocet} Číslo výpisu {o.CisloDokladu} prečíslované na {noveCislo}", String.Empty, String.Empty, i, True, False)

                    ' The Uhrada saldo entries of the statement's items are given the same number
                    ' as the statement.
                    o.CisloDokladu = noveCislo
                    ' prečíslovanie úhrad v položkách výpisu
                    For Each sp As tSaldoPol In From polozka As tBankovyDokladPol In o.Polozky Where Not polozka.Uhrada Is Nothing Select polozka.Uhrada
                        sp.CisloDokladu = noveCislo
                    Next

                    ' Committed per statement; a cancel keeps earlier statements renumbered and
                    ' stops the loop.
                    uow.CommitChanges()
                    If PomocneFunkcie.ProgressCancelled Then
                        PomocneFunkcie.ProgressCancelled = False
                        Exit For
                    End If
                    i += 1
                    jMesiac += 1
                Next

            End If

            RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

        End Using

    End Sub

    ''' <summary>
    ''' Numbers the items of one bank statement 1, 2, 3, ... by ascending Datum; a posted statement
    ''' is refused with a message. The given uow is committed only outside Prehliadanie mode; in
    ''' that mode the new numbers stay uncommitted in it.
    ''' </summary>
    Public Sub PrecislujPolozky(uow As Fw.Data.UnitOfWorkSun, bd As tBankovyDoklad, rezim As Fw.Win.ePanelRezim)

        If bd.Zauct Then
            Fw.Win.Info.Zakaz("Bankový výpis je zaúčtovaný. Prečíslovanie sa neuskutoční.")
            Exit Sub
        End If

        Dim i As Integer = 1

        ' The sort is set on bd.Polozky itself, so it remains in place on that collection after
        ' this call.
        bd.Polozky.Sorting = New DevExpress.Xpo.SortingCollection(
                    New DevExpress.Xpo.SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))

        For Each bdp As tBankovyDokladPol In bd.Polozky
            bdp.Polozka = i
            i += 1
        Next

        If rezim <> Fw.Win.ePanelRezim.Prehliadanie Then

            uow.CommitChanges()

        End If

    End Sub

End Class
