' Payroll data helpers for the ObneDor EcoSun model. They look up the salary category valid in a
' month, create one cash-desk expense voucher per employee from the computed wages, find title and
' country records from user text, return a period-dependent amount, and give unit labels for
' deviation types. The functions shown are all Shared and take the unit of work as an argument, so
' they do not use the instance field set by the constructor. Voucher creation calls
' DajNasledujuceCisloPokladnicnehoDokladu to step through the expense number series.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Xml  'toto pridalem kvoli .net, aby som to potom mohol zosynchronizovat

Partial Public Class DatoveFunkciePAM
    Inherits FunkciePamEcosun
    Implements IDisposable

    Dim doc As New System.Xml.XmlDocument
    Dim uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Shared, so one value is seen by every instance and by the shared functions.
    ''' </summary>
    Public Shared DanoveKonstanty As ObjDanoveKonstanty
    Private disposedValue As Boolean

    ''' <summary>
    ''' Only stores the unit of work; none of the shared functions shown here read it.
    ''' </summary>
    Public Sub New(ByVal luow As UnitOfWorkEcoSun)
       uow = luow
    End Sub

    ''' <summary>
    ''' Doplní k datovému agregátu platovú kategóriu platnú v danom období pre zvoleného
    ''' zamestnanca, resp. prac. pomer. Ak je zadané len obdobie a nie je zadaná platová
    ''' kategória, vyberie sa prvá platová kategória v danom období.
    ''' </summary>
    ''' <param name="in_Uow">Aktuálna UnitOfWork</param>
    ''' <param name="in_OidPP">Identifikátor zamestnanca (prac. pomeru)</param>
    ''' <param name="in_Rok">Rok, pre ktorý sa zisťuje platová kategória. Ak je zadaný
    ''' parameter in_Mes, je potrebné vyplniť aj tento parameter. V opačnom prípade
    ''' sa parameter ignoruje a použije sa zvolené obdobie.</param>
    ''' <param name="in_Mes">Mesiac (1 -12), pre ktorý sa zisťuje platová kategória.
    ''' Ak je potrebné zisťovať platovú kategóriu pre zvolené obdobie od prvého do posledného
    ''' dé, je potrebné zadať aj parameter in_Rok.</param>
    ''' <returns>Platová kategória, ktorá je platná v danom období.</returns>
    Public Shared Function DajPlatovuKategoriu(ByVal in_Uow As UnitOfWorkEcoSun,
                                               ByVal in_OidPP As Guid,
                                               Optional ByVal in_Rok As Integer = 0,
                                               Optional ByVal in_Mes As Integer = 0) As tPamPlatovaKategoria
       Dim Od As Date
       Dim Do_ As Date

       ' Both year and month must be non-zero to use them. Otherwise the application's current
       ' year and its Obdobie give the month, and in_Rok alone is ignored.
       If in_Rok <> 0 And in_Mes <> 0 Then
          Od = New Date(in_Rok, in_Mes, 1)
       Else
          Od = New Date(in_Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger, in_Uow.AplikaciaDataEcoSun.ROT.Obdobie, 1)
       End If
       ' Last day of the same month. For month 2 of a leap year, Od is the 1st and Do_ is the
       ' 29th.
       Do_ = Od.AddMonths(1).AddDays(-1)
       ' Picks a remuneration record of the employment that overlaps the month: it starts on or
       ' before the month's last day, and it either has no end (PlatiDo renders as an empty
       ' string) or ends on or after the 1st. Returns Nothing when no record matches.
       Return (From x In New XPQuery(Of tPamOdmenovanie)(in_Uow)
               Where x.PracovnyPomer.Oid = in_OidPP _
            AndAlso x.PlatiOd <= Do_ _
            AndAlso (String.IsNullOrEmpty(x.PlatiDo.ToString) OrElse x.PlatiDo >= Od)
               Select x.PlatovaKategoria).FirstOrDefault
    End Function

    Public Shared Function VytvorPokladnicneDokladyVyplat(ByVal in_Uow As UnitOfWorkEcoSun, ByVal in_Pokladna As tPokladna,
                                ByVal in_Datum As Date, ByVal in_Mesiac As Integer, ByVal in_Rok As Integer,
                                Optional ByRef in_Ucet As tUcetAnalytika = Nothing) As List(Of tPokladnicnyDoklad)
       ' Argument checks run before any query. The month must be 1 to 12 and the year must be
       ' positive.
       If in_Uow Is Nothing Then Throw New ArgumentNullException(NameOf(in_Uow))
       If in_Pokladna Is Nothing Then Throw New ArgumentNullException(NameOf(in_Pokladna))
       If in_Mesiac < 1 OrElse in_Mesiac > 12 Then Throw New ArgumentOutOfRangeException(NameOf(in_Mesiac))
       If in_Rok < 1 Then Throw New ArgumentOutOfRangeException(NameOf(in_Rok))

       ' Re-reads the cash desk through in_Uow so the new vouchers refer to this session's copy. A
       ' key that is not found there is reported as a desk outside the current accounting year.
       Dim pokladna = in_Uow.GetObjectByKey(Of tPokladna)(in_Pokladna.Oid)
       If pokladna Is Nothing Then Throw New InvalidOperationException("Vybraná pokladňa nepatrí do aktuálneho účtovného roka.")
       If pokladna.Devizova Then Throw New InvalidOperationException("Pre výplatu mzdy je možné použiť iba tuzemskú pokladňu.")
       If pokladna.VydajDruhDokladu Is Nothing Then Throw New InvalidOperationException("Vybraná pokladňa nemá nastavený druh výdavkového dokladu.")
       If pokladna.VydajCiselnyRad Is Nothing Then Throw New InvalidOperationException("Vybraná pokladňa nemá nastavený číselný rad výdavkových dokladov.")

       ' Voucher items need a VAT rate, so the record with Percento = 0 is required before
       ' anything is created.
       Dim sadzba = in_Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", 0D))
       If sadzba Is Nothing Then Throw New InvalidOperationException("Nie je zadaná nulová sadzba DPH potrebná pre položku pokladničného dokladu.")

       ' Loads the wage calculations for the month that have a positive NaVyplatu and a work
       ' relationship with an employee. Rows without an employee could not be grouped below.
       Dim lMzdy As List(Of tPamMzdyVypocet) = (From lMzda In New XPQuery(Of tPamMzdyVypocet)(in_Uow)
                                                Where lMzda.Mesiac = in_Mesiac _
                     AndAlso lMzda.Rok = in_Rok _
                     AndAlso lMzda.NaVyplatu > 0 _
                     AndAlso lMzda.PracPomer IsNot Nothing _
                     AndAlso lMzda.PracPomer.Zamestnanec IsNot Nothing
                                                Select lMzda).ToList

       ' Merges all work relationships of one employee into one payout. For example, rows of 400
       ' and 250 for the same person give one voucher of 650. Sorting by surname and then first
       ' name sets the order in which voucher numbers are handed out.
       Dim lZaplatene = lMzdy.GroupBy(Function(x) x.PracPomer.Zamestnanec.Oid) _
                             .Select(Function(x) New With {.Zamestnanec = x.First.PracPomer.Zamestnanec,
                                                           .Suma = x.Sum(Function(y) y.NaVyplatu)}) _
                             .Where(Function(x) x.Suma <> 0) _
                             .OrderBy(Function(x) x.Zamestnanec.Priezvisko).ThenBy(Function(x) x.Zamestnanec.Meno).ToList

       Dim lDoklady As New List(Of tPokladnicnyDoklad)
       ' Returns before the number series is checked, so a badly set series does not throw when
       ' there is nothing to pay.
       If lZaplatene.Count = 0 Then Return lDoklady

       Dim ciselnyRad = pokladna.VydajCiselnyRad
       ' A non-empty mask must contain a C (either case), because
       ' DajNasledujuceCisloPokladnicnehoDokladu advances that part of the number. An empty mask
       ' means plain consecutive numbers.
       If Not ciselnyRad.Maska.IsEmpty AndAlso Not ciselnyRad.Maska.ToUpperInvariant.Contains("C") Then Throw New InvalidOperationException("Maska číselného radu výdavkových dokladov neobsahuje poradové číslo.")

       Dim cisloDokladuMin As Long = ciselnyRad.MinCisloPreDoklad(in_Datum)
       Dim cisloDokladuMax As Long = ciselnyRad.MaxCisloPreDoklad(in_Datum)
       ' The series must give a positive lower bound for the voucher date and an upper bound not
       ' below it.
       If cisloDokladuMin < 1 OrElse cisloDokladuMax < cisloDokladuMin Then Throw New InvalidOperationException("Číselný rad výdavkových dokladov nemá platný rozsah pre dátum dokladu.")

       ' Collects numbers already used by vouchers of the desk's expense type inside the valid
       ' range, so the loop below can skip them.
       Dim cisla As New HashSet(Of Long)((From lDoklad In New XPQuery(Of tPokladnicnyDoklad)(in_Uow)
                                          Where lDoklad.DruhDokladu IsNot Nothing _
                AndAlso lDoklad.DruhDokladu.Oid = pokladna.VydajDruhDokladu.Oid _
                AndAlso lDoklad.CisloDokladu >= cisloDokladuMin _
                AndAlso lDoklad.CisloDokladu <= cisloDokladuMax
                                          Select cislo = lDoklad.CisloDokladu).ToList)

       Dim cisloDokladu As Long = cisloDokladuMin

       ' One text serves as the voucher note (converted to RTF) and as the item note. For example,
       ' month 3 of year Y gives "Výplata mzdy za 03/Y".
       Dim popis = $"Výplata mzdy za {in_Mesiac:00}/{in_Rok}"
       For Each fZamestnanec In lZaplatene
          Dim zamestnanec As tPamKmen = fZamestnanec.Zamestnanec
          ' Skips taken numbers. It stops when a free number is found or when stepping passes the
          ' upper bound, and the check below turns the second case into an exception.
          Do While cisla.Contains(cisloDokladu) AndAlso cisloDokladu <= cisloDokladuMax
             cisloDokladu = DajNasledujuceCisloPokladnicnehoDokladu(ciselnyRad, in_Datum, cisloDokladu)
          Loop
          ' An exhausted range throws partway through the loop, so vouchers already created in
          ' in_Uow for earlier employees are not in any returned list.
          If cisloDokladu > cisloDokladuMax Then Throw New InvalidOperationException("Číselný rad výdavkových dokladov je vyčerpaný.")

          Dim doklad As New tPokladnicnyDoklad(in_Uow)
          doklad.Pokladna = pokladna
          doklad.PV = ePoklPohyb.Výdaj
          doklad.Datum = in_Datum
          doklad.DruhDokladu = pokladna.VydajDruhDokladu
          doklad.CisloDokladu = cisloDokladu
          doklad.Zaradeny = True
          doklad.Poznamka = popis.Text2Rtf
          ' A single item carries the whole payout: expense and base both equal the sum, with zero
          ' VAT. Komu is cut to the maximum stored length of that property. in_Ucet is assigned to
          ' every item, and Nothing leaves the account empty.
          Dim polozka As New tPokladnicnyDokladPol(in_Uow) With {
         .PokladnaDoklad = doklad,
         .DphSadzba = sadzba,
         .Vydaj = fZamestnanec.Suma,
         .VydajZaklad = fZamestnanec.Suma,
         .VydajDPH = 0,
         .Komu = Left(zamestnanec.PriezviskoMenoTitul, in_Uow.AplikaciaDataEcoSun.GetMaxPropertySize(GetType(tPokladnicnyDokladPol), NameOf(tPokladnicnyDokladPol.Komu), False)),
         .Poznamka = popis,
         .Ucet = in_Ucet
      }
          ' Called after the item is linked to the voucher, so whatever it computes sees that
          ' item.
          doklad.Sumcen()
          lDoklady.Add(doklad)
          ' Marks the number as used so a later employee in the same run cannot get it, then moves
          ' on to the next candidate.
          cisla.Add(cisloDokladu)
          cisloDokladu = DajNasledujuceCisloPokladnicnehoDokladu(ciselnyRad, in_Datum, cisloDokladu)
       Next
       ' Nothing here commits in_Uow, so the caller decides whether the returned vouchers are
       ' saved.
       Return lDoklady
    End Function

    ''' <summary>
    ''' Without a mask the next number is the current one plus one. With a mask, the value
    ''' DajCzMasky extracts from the current number is raised by one, and DajCislozMasky builds the
    ''' full number from the mask and the voucher date.
    ''' </summary>
    Private Shared Function DajNasledujuceCisloPokladnicnehoDokladu(in_CiselnyRad As tCiselnyRad, ByVal in_Datum As Date, ByVal in_Cislo As Long) As Long
       If in_CiselnyRad.Maska.IsEmpty Then Return in_Cislo + 1

       Dim cz = DataSpolfunEcoSun.DajCzMasky(in_Cislo, in_CiselnyRad.Maska) + 1
       Return DataSpolfunEcoSun.DajCislozMasky(in_CiselnyRad.Maska, in_Datum, True, cz)
    End Function

   ''' <summary>
   ''' Compares the argument as a plain integer. Values below 202601 keep the default result 0, and
   ''' 202601 or any higher value returns 300.
   ''' </summary>
   Public Shared Function VratOOPtrenera(ByVal in_ObdobieRokMesiac As Integer) As Decimal

        VratOOPtrenera = 0
        Select Case in_ObdobieRokMesiac
            Case Is < 202601
            Case Else
                Return 300
        End Select
    End Function

   Public Shared Function DajMiTitulPredMenom(ByRef in_Uow As UnitOfWorkEcoSun, ByVal in_Hodnota As String) As tTitul
      DajMiTitulPredMenom = Nothing

      ' Exact match on the Titul text, with no trimming. FindObject returns Nothing when no title
      ' matches.
      DajMiTitulPredMenom = in_Uow.FindObject(Of tTitul)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tTitul.Titul)), in_Hodnota))

   End Function

   Public Shared Function DajMiTitulZaMenom(ByRef in_Uow As UnitOfWorkEcoSun, ByVal in_Hodnota As String) As tTitulZa
      DajMiTitulZaMenom = Nothing

      ' Same lookup as for the title before the name, but on tTitulZa.TitulZa.
      DajMiTitulZaMenom = in_Uow.FindObject(Of tTitulZa)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tTitulZa.TitulZa)), in_Hodnota))
   End Function

   Public Shared Function DajMiStat(ByRef in_Uow As UnitOfWorkEcoSun, ByVal in_Hodnota As String) As tStat
      DajMiStat = Nothing

      ' A null in_Hodnota makes Trim throw before any lookup is made.
      Dim hodnota As String = String.Empty
      Dim hodnotaAspon As String = in_Hodnota.Trim
      hodnota = in_Hodnota.IbaCisla

      ' When IbaCisla leaves a non-empty string, the country is looked up by StatKod. Otherwise
      ' the trimmed text decides: 2 characters search Skratka2, 3 characters search Skratka3, and
      ' any other length searches the name Stat. For example, "SK" is matched against Skratka2.
      If Not String.IsNullOrEmpty(hodnota) Then
         DajMiStat = in_Uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tStat.StatKod)), hodnota))
      Else
         If hodnotaAspon.Length = 2 Then
            DajMiStat = in_Uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tStat.Skratka2)), hodnotaAspon))
         Else
            If hodnotaAspon.Length = 3 Then
               DajMiStat = in_Uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tStat.Skratka3)), hodnotaAspon))
            Else
               DajMiStat = in_Uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tStat.Stat)), hodnotaAspon))
            End If
         End If
      End If
   End Function


   ''' <summary>
   ''' in_Udaj = 1 gives the unit of the first value, and any other value gives the label of the
   ''' second. The "Hodnota" set for 0 is overwritten by every listed type, so it survives only for
   ''' a type the Select Case does not list. A non-zero in_Udaj with such a type returns Nothing.
   ''' </summary>
   Public Shared Function VratJednotkyPreOdchylky(ByVal in_typOdchylky As enumTypOdchylky,
                                                  Optional ByVal in_Udaj As Integer = 0,
                                                  Optional ByVal in_KodOdchylky As String = Nothing) As String

      ' in_udaj 0 - hodnota, 1 jednotky od
      VratJednotkyPreOdchylky = Nothing

        If in_Udaj = 0 Then
            VratJednotkyPreOdchylky = "Hodnota"
        End If

        Select Case in_typOdchylky
            Case enumTypOdchylky.Neuvedené
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "EUR"
                Else
                    VratJednotkyPreOdchylky = ""
                End If

            Case enumTypOdchylky.Čiastka
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "EUR"
                Else
                    VratJednotkyPreOdchylky = ""
                End If

            Case enumTypOdchylky.Čiastka_Kvartal
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "EUR"
                Else
                    VratJednotkyPreOdchylky = "Na počet kvartálov"
                End If

            Case enumTypOdchylky.Čas
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "Hodín"
                Else
                    VratJednotkyPreOdchylky = ""
                End If

            Case enumTypOdchylky.Čas_dátum
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "Hodín"
                Else
                    VratJednotkyPreOdchylky = "Deň"
                End If

            Case enumTypOdchylky.Čas_percento
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "Hodín"
                Else
                    VratJednotkyPreOdchylky = "Percent"
                End If

            ' Example: Čas_sadzba returns "Hodín" for in_Udaj = 1 and "EUR / Hodinu" for in_Udaj =
            ' 0.
            Case enumTypOdchylky.Čas_sadzba
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "Hodín"
                Else
                    VratJednotkyPreOdchylky = "EUR / Hodinu"
                End If

            Case enumTypOdchylky.Čas_ZaklSadzba
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "Dní"
                Else
                    VratJednotkyPreOdchylky = ""
                End If

            Case enumTypOdchylky.Čas_počet
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "Hodín"
                Else
                    VratJednotkyPreOdchylky = "Dní"
                End If

            Case enumTypOdchylky.Dátum
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "Deň"
                Else
                    VratJednotkyPreOdchylky = ""
                End If

            ' Both branches give "Deň", so the result does not depend on in_Udaj for this type.
            Case enumTypOdchylky.Dátum_dátum
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "Deň"
                Else
                    VratJednotkyPreOdchylky = "Deň"
                End If

            Case enumTypOdchylky.Dátum_percento
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "Deň"
                Else
                    VratJednotkyPreOdchylky = "Percent"
                End If

            Case enumTypOdchylky.Percento
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "Percent"
                Else
                    VratJednotkyPreOdchylky = ""
                End If

            ' Same pair of units as Čas_sadzba but in reverse order; the rate is the first value
            ' here.
            Case enumTypOdchylky.Sadzba_čas
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "Eur / Hodinu"
                Else
                    VratJednotkyPreOdchylky = "Hodín"
                End If

            Case enumTypOdchylky.Počet_Sadzba
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "Dní"
                Else
                    VratJednotkyPreOdchylky = "EUR / Deň"
                End If

            Case enumTypOdchylky.Čiastka_Hodnota
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "EUR"
                Else
                    VratJednotkyPreOdchylky = "Hodín"
                End If

            Case enumTypOdchylky.Čas_Čiastka
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "Hodín"
                Else
                    VratJednotkyPreOdchylky = "EUR / Hodinu"
                End If

            Case enumTypOdchylky.Oprava
                If in_Udaj = 1 Then
                    VratJednotkyPreOdchylky = "Dní"
                Else
                    VratJednotkyPreOdchylky = ""
                End If

        End Select

    End Function

End Class
