' Builds payroll recapitulation figures in two ways: an in-memory table keyed by cost centre, and
' persisted recapitulation rows created through the shared unit of work. NaplnDictRekap splits one
' amount across a work relationship's cost-centre shares and hands each part to
' NaplnJedenRiadokDictRekap, which finds or adds the matching entry by code. NaplnJedenRiadok
' reads the public fields (unit of work, month, year, cost centre, group, row counter, months
' text), so the caller sets them before creating rows. The class also derives a tax-base figure
' for a month from aggregate XPO queries, deletes all stored recapitulation rows, and runs the
' social insurance statement computations for every insurer.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data.Com
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Data.Pam
Public Class VypocetRekapitulacieMiezd
    ''' <summary>
    ''' Cast to UnitOfWorkEcoSun when rows are created, so at runtime it must be of that type.
    ''' </summary>
    Public uow As UnitOfWorkSun
    ''' <summary>
    ''' Receives every row that NaplnJedenRiadok saves; it must be assigned before the first row is
    ''' created.
    ''' </summary>
    Public rekapitulaciaCollection As XPCollectionSunDisplay
    Public lAktualnyMesiac As Integer
    Public lAktualnyRok As Integer
    ''' <summary>
    ''' Running row number that NaplnJedenRiadok advances before each new row; starting from 0, the
    ''' first row gets number 1 plus its gap.
    ''' </summary>
    Public cisloRiadku As Integer = 0
    ''' <summary>
    ''' Copied onto each persisted row together with lSkupinaStrediska.
    ''' </summary>
    Public lStredisko As tHS
    Public lSkupinaStrediska As tHsSkupina
    Public zobrazSplash As Boolean = False
    Public lSkupinyHS As Boolean = False
    Public lPolozkyMzdy As Boolean = False

    'kumulativna rekapitulacia
    Public MesiaceKumulativne As List(Of Integer)
    Public VypocitajRiadok0 As Boolean = False


    ''' <summary>
    ''' Copied into the Mesiace field of both in-memory entries and persisted rows.
    ''' </summary>
    Public MesiaceRekapitulacia As String = String.Empty
    ''' <summary>
    ''' Written onto each persisted row together with PracPomeryRakpitulacia; both start empty and
    ''' no code in this class changes them.
    ''' </summary>
    Private StrediskaRekapitulacia As String = String.Empty
    Private PracPomeryRakpitulacia As String = String.Empty


    ''' <summary>
    ''' Keyed by the cost centre's Oid; within each list an entry is looked up by its Skratka code,
    ''' so repeated codes accumulate into one entry.
    ''' </summary>
    Private DictRekapitulaciaPoUvazkoch As New Dictionary(Of Guid, List(Of Rekapitulacia))

    Sub New(uowVypocet As UnitOfWorkSun)
        uow = uowVypocet
    End Sub

    Public Structure Zdravotna
        Public Property Kod As String
        Public Property Nazov As String
        Public Property Pobocka As String
        Public Property Zamestnanec As Decimal
        Public Property ZamestnanecDopocet As Decimal
        Public Property ZamestnanecBPD As Decimal
        Public Property Zamestnavatel As Decimal
        Public Property ZamestnavatelBPD As Decimal
    End Structure

    Public Structure ZrazkyRekap
        Public Property DruhZrazky As Integer
        Public Property SumaZrazka As Decimal
        Public Property NazovZrazky As String
    End Structure

    Public Structure MzdovePolozky
        Public Property MzdovaPolozka As tDefiniciaMzdovaPolozka
        Public Property Ciastka As Decimal
    End Structure

    Public Structure Strediska
        Public Property Cislo As String
        Public Property nazov As String
        Public Property Poradie As Integer
    End Structure

    ''' <summary>
    ''' Splits in_Hodnota by percentage share. Every share except the last is rounded to 2 decimals
    ''' and subtracted, and the last share gets whatever remains, so the parts always add up to the
    ''' original. Example: 100 with shares 33.33 %, 33.33 % and any third share gives 33.33, 33.33
    ''' and 33.34.
    ''' </summary>
    Private Sub NaplnDictRekap(ByRef in_Mzda As tPamMzdyVypocet, in_hs As tHS, in_UvazkyNaPPpoHS As XPCollectionSun(Of tPamPracPomerHS), in_Strediska As List(Of Strediska), in_Mesiac As Integer, in_KodMzdPolozky As String, in_NazovMzdPolozky As String, in_Hodnota As Decimal, in_Poradie As Integer, Optional in_pravid As Decimal = 0, Optional in_nepravid As Decimal = 0, Optional in_Tucne As Boolean = False)
        Dim pocet As Integer = 0
        Dim pociatok As Integer = 0
        Dim lHodnota As Decimal = in_Hodnota
        Dim lPomHodnota As Decimal = 0
        Dim lNepravidelne As Integer = 0

        ' Reduces the two optional amounts to a flag: 1 when in_pravid is nonzero, otherwise 2
        ' when in_nepravid is nonzero, otherwise 0. Only the flag is passed on, so the whole split
        ' amount goes into the column the flag selects.
        If in_pravid <> 0 Then
            lNepravidelne = 1
        ElseIf in_nepravid <> 0 Then
            lNepravidelne = 2
        End If


        ' With no share records, the whole amount is booked to in_hs unsplit.
        If in_UvazkyNaPPpoHS.Count > 0 Then
            pocet = in_UvazkyNaPPpoHS.Count
            pociatok = pocet - 1
            For i As Integer = 0 To pociatok
                If i = pociatok Then
                    lPomHodnota = lHodnota
                Else
                    ' The last share's percentage is never read; its amount is the remainder.
                    lPomHodnota = Math.Round((in_Hodnota * in_UvazkyNaPPpoHS(i).PercentoUvazkuNaHS) / 100, 2, MidpointRounding.AwayFromZero)
                    lHodnota -= lPomHodnota
                End If
                NaplnJedenRiadokDictRekap(in_UvazkyNaPPpoHS(i).HsUvazok, in_KodMzdPolozky, in_NazovMzdPolozky, lPomHodnota, in_Poradie, lNepravidelne, in_Tucne)
            Next i
        Else
            NaplnJedenRiadokDictRekap(in_hs, in_KodMzdPolozky, in_NazovMzdPolozky, in_Hodnota, in_Poradie, lNepravidelne, in_Tucne)
        End If


    End Sub

    ''' <summary>
    ''' Find-or-add on the dictionary. A new entry stores the value rounded to 2 decimals. An
    ''' existing entry adds the unrounded value to its total and to the regular or irregular column
    ''' the flag picks. Flag 0 leaves both columns untouched.
    ''' </summary>
    Private Sub NaplnJedenRiadokDictRekap(in_hs As tHS, in_KodMzdPolozky As String, in_NazovMzdPolozky As String, in_Hodnota As Decimal, in_CisloRiadku As Integer, Optional in_Nepravidelny As Integer = 0, Optional in_Tucne As Boolean = False)
        If DictRekapitulaciaPoUvazkoch.ContainsKey(in_hs.Oid) Then
            Dim listRekapi As List(Of Rekapitulacia) = DictRekapitulaciaPoUvazkoch(in_hs.Oid)
            ' Matches by code only, so a later call with the same code keeps the first entry's
            ' name, row number and bold flag.
            Dim indexRekapi As Integer = listRekapi.FindIndex(Function(x) x.Skratka = in_KodMzdPolozky)
            If indexRekapi < 0 Then
                Dim lRekapitulacia As New Rekapitulacia
                lRekapitulacia.Hodnota = Math.Round(in_Hodnota, 2, MidpointRounding.AwayFromZero)
                lRekapitulacia.Skratka = in_KodMzdPolozky
                lRekapitulacia.Nazov = in_NazovMzdPolozky
                lRekapitulacia.HS = in_hs
                lRekapitulacia.CisloRiadku = in_CisloRiadku
                lRekapitulacia.TucnePismo = in_Tucne
                lRekapitulacia.Mesiace = MesiaceRekapitulacia
                lRekapitulacia.Rok = lAktualnyRok
                Select Case in_Nepravidelny
                    Case 1
                        lRekapitulacia.HodnotaPravidelne = lRekapitulacia.Hodnota
                    Case 2
                        lRekapitulacia.HodnotaNepravidelne = lRekapitulacia.Hodnota
                End Select

                DictRekapitulaciaPoUvazkoch(in_hs.Oid).Add(lRekapitulacia)
            Else
                Dim lRekapitulacia As Rekapitulacia = DictRekapitulaciaPoUvazkoch(in_hs.Oid)(indexRekapi)
                lRekapitulacia.Hodnota += in_Hodnota
                Select Case in_Nepravidelny
                    Case 1
                        lRekapitulacia.HodnotaPravidelne += in_Hodnota
                    Case 2
                        lRekapitulacia.HodnotaNepravidelne += in_Hodnota
                End Select
                ' Writing the item back at its index keeps the update even if Rekapitulacia is a
                ' value type.
                DictRekapitulaciaPoUvazkoch(in_hs.Oid)(indexRekapi) = lRekapitulacia
            End If

        Else
            ' First amount for this cost centre, so its list is created here holding this one
            ' entry.
            Dim lRekapitulacia As New Rekapitulacia
            lRekapitulacia.Hodnota = Math.Round(in_Hodnota, 2, MidpointRounding.AwayFromZero)
            lRekapitulacia.Skratka = in_KodMzdPolozky
            lRekapitulacia.Nazov = in_NazovMzdPolozky
            lRekapitulacia.HS = in_hs
            lRekapitulacia.CisloRiadku = in_CisloRiadku
            lRekapitulacia.TucnePismo = in_Tucne
            lRekapitulacia.Mesiace = MesiaceRekapitulacia
            lRekapitulacia.Rok = lAktualnyRok
            Select Case in_Nepravidelny
                Case 1
                    lRekapitulacia.HodnotaPravidelne = lRekapitulacia.Hodnota
                Case 2
                    lRekapitulacia.HodnotaNepravidelne = lRekapitulacia.Hodnota
            End Select


            Dim listRekapi As New List(Of Rekapitulacia)
            listRekapi.Add(lRekapitulacia)
            DictRekapitulaciaPoUvazkoch.Add(in_hs.Oid, listRekapi)
        End If


    End Sub

    ''' <summary>
    ''' Returns the summed VymeriavaciZakladDane for the month and year, optionally limited to one
    ''' work relationship. It subtracts the employee contribution total (ECP) and the sum of
    ''' negative prior-year refunds. Example: base 1500, contributions 200, refunds -50 gives 1500 -
    ''' 200 - (-50) = 1350.
    ''' </summary>
    Public Function VypocitajRiadok0Prehladu(ByRef in_UOW As UnitOfWorkEcoSun, in_Mesiac As Integer, in_Rok As Integer, Optional in_PP As tPamPracovnyPomer = Nothing) As Decimal
        Dim critMzdyZakladDane As CriteriaOperator
        Dim ZakladDaneM903_0 As Decimal
        Dim critMzdyZakladDane_back As CriteriaOperator
        Dim ZakladDaneM903_0_back As Decimal
        Dim critECP As CriteriaOperator
        Dim ECP As Decimal
        Dim critVratenePoistne_back As CriteriaOperator
        Dim q As XPQuery(Of tPamMzdyVypocet) = New XPQuery(Of tPamMzdyVypocet)(in_UOW)

        'zakladna podmienka
        critMzdyZakladDane = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}=? And {4}>?", "Mesiac", "Rok", "MzdovaPolozka", "Kod", "Ciastka"), in_Mesiac, in_Rok, "M2_903", 0)
        If in_PP IsNot Nothing Then  'ak je parameter tak filtrujem len na PP
            critMzdyZakladDane = GroupOperator.Combine(GroupOperatorType.And, critMzdyZakladDane, CriteriaOperator.Parse(String.Format("{0}=?", "PracovnyPomer"), in_PP.Oid))
        End If
        ZakladDaneM903_0 = CDec(in_UOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), critMzdyZakladDane))

        critMzdyZakladDane_back = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}=? And {4}<?", "Mesiac", "Rok", "MzdovaPolozka", "Kod", "Ciastka"), in_Mesiac, in_Rok, "M2_903", 0)
        If in_PP IsNot Nothing Then
            critMzdyZakladDane_back = GroupOperator.Combine(GroupOperatorType.And, critMzdyZakladDane_back, CriteriaOperator.Parse(String.Format("{0}=?", "PracovnyPomer"), in_PP.Oid))
        End If
        ZakladDaneM903_0_back = CDec(in_UOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), critMzdyZakladDane_back))

        ' ECP adds five employee contribution fields over every payroll record of the month, using
        ' PracPomer as the relationship filter.
        critECP = CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), in_Mesiac, in_Rok)
        If in_PP IsNot Nothing Then
            critECP = GroupOperator.Combine(GroupOperatorType.And, critECP, CriteriaOperator.Parse(String.Format("{0}=?", "PracPomer"), in_PP.Oid))
        End If
        ECP = CDec(in_UOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}+{1}+{2}+{3}+{4})", "SpOdvodBPDZamestnanec", "NpOdvodBPDZamestnanec", "PvnOdvodBPDZamestnanec", "ZdravotnePoistenieBPDZamestnanec", "IpOdvodBPDZamestnanec")), critECP))

        ' Only negative refund values are summed; subtracting a negative sum raises the result.
        critVratenePoistne_back = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}<?", "Mesiac", "Rok", "VratenePoistneZPredchRokovZamestnanec"), in_Mesiac, in_Rok, 0)
        If in_PP IsNot Nothing Then
            critVratenePoistne_back = GroupOperator.Combine(GroupOperatorType.And, critVratenePoistne_back, CriteriaOperator.Parse(String.Format("{0}=?", "PracPomer"), in_PP.Oid))
        End If
        Dim VratenePoistneZPredchRokovZamestnanec_back As Decimal = CDec(in_UOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "VratenePoistneZPredchRokovZamestnanec")), critVratenePoistne_back))

        ' Loads the month's projected rows into memory; the work relationship filter is applied to
        ' this list afterwards, not in the query.
        Dim l = (From b In q
                 Where b.Rok = in_Rok AndAlso b.Mesiac = in_Mesiac
                 Select b.Rok, b.Mesiac, b.PracPomer, b.VymeriavaciZakladDane, b.Dan, b.RocneZuctovanieDane, b.DanovyBonus, b.DanovyBonusRZD, b.M3_964, b.ZamestnaneckaPremia, b.OslobodeneZP14Plat).ToList()

        Dim ZakladDane As Decimal = 0
        ' If the month has no payroll records the result is 0, regardless of ECP and refunds.
        If l.Count > 0 Then
            If in_PP IsNot Nothing Then
                ZakladDane = l.Where(Function(c) c.PracPomer.Oid = in_PP.Oid).Sum(Function(x) x.VymeriavaciZakladDane) - ECP - VratenePoistneZPredchRokovZamestnanec_back

            Else
                ZakladDane = l.Sum(Function(x) x.VymeriavaciZakladDane) - ECP - VratenePoistneZPredchRokovZamestnanec_back

            End If
        End If
        Return ZakladDane
    End Function

    ''' <summary>
    ''' Deletes every tPamMzdyRekapitulacia row loaded through uow. The loop runs the original Count
    ''' times and always takes the first item, relying on each Delete to drop that object from the
    ''' collection.
    ''' </summary>
    Public Sub VymazCeluRekapitulaciu()
        Dim lRekapitulaciaCollection As XPCollectionSun(Of tPamMzdyRekapitulacia) = New XPCollectionSun(Of tPamMzdyRekapitulacia)(uow, True)
        If lRekapitulaciaCollection IsNot Nothing Then
            Dim rekapitulacia As tPamMzdyRekapitulacia
            Dim pocet As Integer = lRekapitulaciaCollection.Count
            For i As Integer = pocet To 1 Step -1
                rekapitulacia = lRekapitulaciaCollection(0)
                rekapitulacia.Delete()
            Next

        End If

    End Sub

    ''' <summary>
    ''' Creates one persisted recapitulation row from the shared state fields and the given values.
    ''' The row number grows by 1 plus in_Poradie. Example: counter 5 with in_Poradie 2 gives row 8.
    ''' </summary>
    Private Sub NaplnJedenRiadok(skratka As String, nazov As String, Optional hodnota As Decimal = 0, Optional hodnotaPravidelne As Decimal = 0, Optional hodnotaNepravidelne As Decimal = 0, Optional tucnePismo As Boolean = False, Optional in_Poradie As Integer = 0)
        cisloRiadku += 1 + in_Poradie
        Dim rekapitulacia As tPamMzdyRekapitulacia

        rekapitulacia = New tPamMzdyRekapitulacia(CType(uow, UnitOfWorkEcoSun))
        rekapitulacia.Mesiac = lAktualnyMesiac
        rekapitulacia.Rok = lAktualnyRok
        rekapitulacia.HS = lStredisko
        rekapitulacia.HSSkupina = lSkupinaStrediska
        rekapitulacia.CisloRiadku = cisloRiadku
        rekapitulacia.Mesiace = MesiaceRekapitulacia
        rekapitulacia.Strediska = StrediskaRekapitulacia
        rekapitulacia.PracovnePomery = PracPomeryRakpitulacia
        rekapitulacia.Skratka = skratka
        rekapitulacia.Nazov = nazov

        ' Zero amounts are not assigned, so those properties keep whatever the new object starts
        ' with.
        If hodnota <> 0 Then rekapitulacia.Hodnota = hodnota
        If hodnotaPravidelne <> 0 Then rekapitulacia.HodnotaPravidelne = hodnotaPravidelne
        If hodnotaNepravidelne <> 0 Then rekapitulacia.HodnotaNepravidelne = hodnotaNepravidelne
        rekapitulacia.TucnePismo = tucnePismo
        ' Saved before being added to the display collection, so the collection only receives
        ' saved rows.
        rekapitulacia.Save()

        rekapitulaciaCollection.Add(rekapitulacia)

    End Sub


    ''' <summary>
    ''' For each social insurer loaded through uow, runs the regular employer statement computation
    ''' (with enumCharakterDavky.Nová) and then the irregular one, both on the same unit of work.
    ''' </summary>
    Public Sub PrepocitajOdvodyDoSP()

        Dim VypocetVykazuSP As New VypocetVykazuSP(uow)

        Dim lSocialnePoistovneCollection As New XPCollectionSunDisplay(uow, GetType(tSocPoistovna))

        For Each socpoistovna As tSocPoistovna In lSocialnePoistovneCollection
            VypocetVykazuSP.VypocetVykazZamestnavatelPravidelny(socpoistovna, enumCharakterDavky.Nová)
            VypocetVykazuSP.VypocetVykazZamestnavatelNepravidelny(socpoistovna)

        Next

    End Sub

End Class
End Namespace
