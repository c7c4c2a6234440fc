' Holds payroll and income-tax helpers for the PAM data layer. It provides small value structures
' for short-time-work and wage records, tests that place a child in an age bracket, and a way to
' pick the employment relationship used to settle an annual tax reconciliation. It also calculates
' the non-taxable part of the tax base. The tax methods share state through DanoveKonstanty, which
' NastavKonstantyNCZD fills for one year. DajNCZD calls NastavKonstantyNCZD itself, but
' VypocetOdpocitatelnejPolozkyOd2023 only reads the values, so the right year must be set before
' calling it. A last helper turns a comma-separated list into a parameterized XPO IN criterion.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
Partial Public Class DatoveFunkciePAM
  Implements IDisposable


    'MZDY
#Region "Akcia"
    ''' <summary>
    ''' Structures are value types, so assigning or passing one copies all its fields; fields
    ''' declared with Dim inside a Structure are public.
    ''' </summary>
    Public Structure ZoznamPP
        Dim Oid As Guid
        Dim Zaciatok As Date
        Dim Koniec As Date
        Dim Cislo As Integer
    End Structure
    Public Structure HodinyKurzArbeit
        Dim PracPomer As Guid
        Dim Datum As Date
        Dim PlanHodin As Decimal 'Hodina akcepovaneho kurzArbeit
        Dim PocHodin As Decimal 'Hodina odpracovanych hodin
    End Structure
    Public Structure TyzdneKurz
        Dim PracPomer As Guid
        Dim Tyzden As Integer
        Dim HodinKurz As Decimal
        Dim PlanHodin As Decimal
        Dim DniKurz As Integer
        Dim Obmedzenia As String
    End Structure
    Public Structure PamVykazKurzArbeit
        Dim PracovnyPomer As Guid
        Dim Rok As Integer
        Dim Mesiac As Integer
        Dim PriemernyHodZarobok As Decimal
        Dim PocetHodPrekazky As Decimal
        Dim PocetHodOdpracovanych As Decimal
        Dim PocetHodObmedzenia As Decimal
        Dim VyplatenaNahrada As Decimal
        Dim PocetDniPrekazky As Integer
        Dim ObmedzeniaRozpis As String
    End Structure
#End Region


#Region "Mzdy"
    Public Structure MzdyVypocetPol
        Dim PracovnyPomer As Guid
        Dim MzdovaPolozka As tDefiniciaMzdovaPolozka
        Dim Ciastka As Decimal
    End Structure
    Public Structure MzdyVypocet
        Dim PracPomer As Guid
        Dim OdpracovaneHodiny As Decimal
        Dim PriemerNaNahrady As Decimal

    End Structure




#End Region


    ''' <summary>
    ''' Compares the first day of the given month with the child's 15th birthday and returns 15 if
    ''' the month starts on or before it, otherwise 18. Example: a child born 10 March 2010 gives 1
    ''' March 2025 minus 10 March 2025 = -9 days, so 15; April 2025 gives +22 days, so 18. Because
    ''' only the month start is tested, the whole birthday month still falls in the lower bracket.
    ''' </summary>
    Public Shared Function DajVekDietata2025(in_DatumNarodenia As Date, ByVal in_Rok As Integer, ByVal in_Mesiac As Integer) As Integer

        Dim p_Rozdiel As TimeSpan

        p_Rozdiel = New Date(in_Rok, in_Mesiac, 1) - in_DatumNarodenia.AddYears(15)
        'Bonus 140euro na dietata do 18 rokov, ak dostalo prvykrat v danom roku preto + 1
        If p_Rozdiel.TotalDays <= 0 Then
            Return 15
        End If
        Return 18
    End Function
    ''' <summary>
    ''' Same test against the 18th birthday, returning 18 while the month starts on or before it and
    ''' 25 afterwards; a birthday on the 1st gives a zero difference and still returns 18.
    ''' </summary>
    Public Shared Function DajVekDietata2023(in_DatumNarodenia As Date, ByVal in_Rok As Integer, ByVal in_Mesiac As Integer) As Integer

        Dim p_Rozdiel As TimeSpan

        p_Rozdiel = New Date(in_Rok, in_Mesiac, 1) - in_DatumNarodenia.AddYears(18)
        'Bonus 140euro na dietata do 18 rokov, ak dostalo prvykrat v danom roku preto + 1
        If p_Rozdiel.TotalDays <= 0 Then
            Return 18
        End If
        Return 25
    End Function
    ''' <summary>
    ''' Checks brackets in ascending order and returns the first that still holds: 6 until the month
    ''' start passes the 6th birthday, then 15 until it passes the 15th, then 25. Testing 15 first
    ''' would put young children in the 15 bracket.
    ''' </summary>
    Public Shared Function DajVekDietata(in_DatumNarodenia As Date, ByVal in_Rok As Integer, ByVal in_Mesiac As Integer) As Integer

        Dim p_Rozdiel As TimeSpan

        p_Rozdiel = New Date(in_Rok, in_Mesiac, 1) - in_DatumNarodenia.AddYears(6)
        'od 2013 dane v tomo roku a v celych rokoch
        If p_Rozdiel.TotalDays <= 0 Then
            Return 6
        End If
        'Bonus 140euro na dietata do 18 rokov, ak dostalo prvykrat v danom roku preto + 1
        p_Rozdiel = New Date(in_Rok, in_Mesiac, 1) - in_DatumNarodenia.AddYears(15)
        If p_Rozdiel.TotalDays <= 0 Then
            Return 15
        End If

        Return 25

    End Function

    ''' <summary>
    ''' Fills VyrovnatDanNaPP on the annual record only while it is empty, so a relationship set
    ''' earlier is never replaced.
    ''' </summary>
    Public Shared Sub DoplnPracovnyPomerNaRZD(ByRef in_RocneZD As tPamRocneZD)
        Dim l_Pracpomer As tPamPracovnyPomer

        If in_RocneZD.VyrovnatDanNaPP IsNot Nothing Then
            Exit Sub
        End If
        ' With exactly one relationship it is taken whatever its end date. With none or several
        ' the searches below run, and with none every search finds nothing, so Nothing is
        ' assigned.
        If in_RocneZD.Zamestnanec.PracovnePomery.Count = 1 Then
            'musi to byt jeden pracovny pomer aj ked neukonceny
            in_RocneZD.VyrovnatDanNaPP = in_RocneZD.Zamestnanec.PracovnePomery(0)
        Else
            '477 Aky priradit pracovny pomer, ked sa pametano meni zamestnanec na zam pomer
            'Hlada aj chybaajuce ukoncenie p.p. spodla ZEC

            l_Pracpomer = in_RocneZD.Session.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}.{3}.{4}=? And {5} IS NULL", "Zamestnanec", "Oid", "Parametre", "DruhRLFO", "TypZamestnancaSP", "Koniec"), in_RocneZD.Zamestnanec.Oid, "ZEC"))
            ' The search above wants an open relationship (Koniec IS NULL) of this employee whose
            ' Parametre.DruhRLFO.TypZamestnancaSP is ZEC. FindObject returns a single object, so
            ' with several candidates only one is used. Failing that, any open relationship of the
            ' employee is accepted.
            If l_Pracpomer Is Nothing Then
                'Uplne posledne voci koncu
                l_Pracpomer = in_RocneZD.Session.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2} IS NULL", "Zamestnanec", "Oid", "Koniec"), in_RocneZD.Zamestnanec.Oid))
            End If
            ' As a last resort, all of the employee's relationships are loaded sorted by Koniec
            ' descending and the first one is taken.
            If l_Pracpomer Is Nothing Then
                'ak prehlada posledny generuje vynimku
                Dim coll As New XPCollectionSun(in_RocneZD.Session, GetType(tPamPracovnyPomer), CriteriaOperator.Parse(String.Format("{0}=?", "Zamestnanec"), in_RocneZD.Zamestnanec.Oid), New SortProperty("Koniec", DevExpress.Xpo.DB.SortingDirection.Descending))
                If coll.Count > 0 Then
                    'vynimka
                    l_Pracpomer = coll.Item(0)
                End If
            End If

            in_RocneZD.VyrovnatDanNaPP = l_Pracpomer
        End If


    End Sub

#Region "DanoveFunkcie"


    ''' <summary>
    ''' Returns the taxpayer's deductible amount for years from 2023, using thresholds from
    ''' DanoveKonstanty. With an annual record, the base and the lock come from the record, and the
    ''' result starts from its current ZnizenieNaDanovnika. Without a record, in_ZakladDane is used
    ''' and the result is monthly. in_NCZD of 0 means the yearly VyskaNZCD; both optional ByRef
    ''' arguments are left unchanged.
    ''' </summary>
    Public Shared Function VypocetOdpocitatelnejPolozkyOd2023(ByRef lRocneZD As tPamRocneZD, Optional ByRef in_NCZD As Decimal = 0, Optional ByRef in_ZakladDane As Decimal = 0) As Decimal

        'Vypocet je od 2023
        Dim p_Pom As Decimal = 0
        If lRocneZD IsNot Nothing Then
            p_Pom = lRocneZD.ZnizenieNaDanovnika
        End If
        Dim l_ZakladDane As Decimal = in_ZakladDane
        Dim l_Uzamknuty As Boolean = False
        Dim l_VyskaNCZD As Decimal = IIf(in_NCZD = 0, DanoveKonstanty.VyskaNZCD, in_NCZD)

        If lRocneZD IsNot Nothing Then
            l_ZakladDane = lRocneZD.ZakladDane
            l_Uzamknuty = lRocneZD.UzamkniNaDanovnika
        End If
        'ak uzamknuty, nemeni sa
        If Not l_Uzamknuty Then
            ' Between the two limits the amount tapers. With 2025 constants, a base of 30000 lies
            ' above 25426.27 and below 48441.43, giving 12110.36 - 7500.00 = 4610.36; without a
            ' record this becomes 384.20. When locked, the starting value is kept.
            Select Case l_ZakladDane
                Case Is <= DanoveKonstanty.DoSumyCelaNCZD
                    p_Pom = l_VyskaNCZD 'LEN URCITY POCET
                Case Is >= DanoveKonstanty.OdSumyNulovaNCZD
                    p_Pom = 0
                Case Else
                    p_Pom = DanoveKonstanty.SumaPreKratenieNCZD - Math.Round(l_ZakladDane / 4, 2, MidpointRounding.AwayFromZero)
                    If lRocneZD Is Nothing Then
                        'mesacne
                        p_Pom = Math.Round(p_Pom / 12, 2)
                    End If
            End Select
        End If

        ' These record-only adjustments run even when the amount is locked. An old-age pensioner
        ' whose status began in a year before the record's year gets 0, and a status date left at
        ' its default skips this test.
        If lRocneZD IsNot Nothing Then
            ' Len za rok
            If (lRocneZD.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca Or lRocneZD.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou) AndAlso lRocneZD.Zamestnanec.PamKmenParametre.ZdravotnyStavOd <> Nothing Then
                If lRocneZD.Zamestnanec.PamKmenParametre.ZdravotnyStavOd.Year < lRocneZD.Rok Then
                    p_Pom = 0
                End If
            End If
            If lRocneZD IsNot Nothing Then
                ' Side effect on the record: the spouse reduction is cleared once the record's tax
                ' base exceeds SumaKdeManzelkaBezNCZD, for example above 69483.86 with 2025
                ' constants.
                If lRocneZD.ZnizenieNaManzelku > 0 Then
                    If lRocneZD.ZakladDane > DanoveKonstanty.SumaKdeManzelkaBezNCZD Then
                        lRocneZD.ZnizenieNaManzelku = 0
                    End If
                End If
            End If

        End If

            Return p_Pom

    End Function
    ''' <summary>
    ''' Writes the yearly constants into the shared DanoveKonstanty, overwriting values from any
    ''' earlier call. KonstantaPreVypocetNCZD is set for every year. Years 2015 to 2022 set only
    ''' VyskaNZCD and ZivotneMinimum, so the other fields keep what an earlier call left, and a year
    ''' outside 2015 to 2025 changes nothing else.
    ''' </summary>
    Public Shared Sub NastavKonstantyNCZD(in_PreRok As Integer)
        DanoveKonstanty.KonstantaPreVypocetNCZD = 8755578 / 1000
        Select Case in_PreRok
            Case 2015
                DanoveKonstanty.VyskaNZCD = 3803.33
                'POD -ZIVOTNE MINIMUM
                DanoveKonstanty.ZivotneMinimum = 198.09
            Case 2016
                DanoveKonstanty.VyskaNZCD = 3803.33
                'POD -ZIVOTNE MINIMUM
                DanoveKonstanty.ZivotneMinimum = 198.09
            Case 2017
                DanoveKonstanty.VyskaNZCD = 3803.33
                DanoveKonstanty.ZivotneMinimum = 199.48
            Case 2018
                DanoveKonstanty.VyskaNZCD = 3830.02
                DanoveKonstanty.ZivotneMinimum = 205.07
            Case 2019
                DanoveKonstanty.VyskaNZCD = 3937.35
                DanoveKonstanty.ZivotneMinimum = 210.2
            Case 2020
                DanoveKonstanty.VyskaNZCD = 4414.2
                DanoveKonstanty.ZivotneMinimum = 214.83
            Case 2021
                DanoveKonstanty.VyskaNZCD = 4511.43
                DanoveKonstanty.ZivotneMinimum = 214.83
            Case 2022
                DanoveKonstanty.VyskaNZCD = 4579.26
                DanoveKonstanty.ZivotneMinimum = 218.06
            Case 2023
                DanoveKonstanty.DoSumyCelaNCZD = 21754.18
                DanoveKonstanty.VyskaNZCD = 4922.82
                DanoveKonstanty.SumaPreKratenieNCZD = 10361.36
                DanoveKonstanty.SumaKdeManzelkaBezNCZD = 59448.91
                DanoveKonstanty.OdSumyNulovaNCZD = 41445.46
                DanoveKonstanty.ZivotneMinimum = 234.42
                DanoveKonstanty.BonusNovyDo18 = 140
                DanoveKonstanty.BonusNovyNad18 = 50
                DanoveKonstanty.PercentoDB1 = 20
                DanoveKonstanty.PercentoDB2 = 27
                DanoveKonstanty.PercentoDB3 = 34
                DanoveKonstanty.PercentoDB4 = 41
                DanoveKonstanty.PercentoDB5 = 48
                DanoveKonstanty.PercentoDB6 = 55


            Case 2024
                DanoveKonstanty.DoSumyCelaNCZD = 24952.06
                DanoveKonstanty.VyskaNZCD = 5646.48
                DanoveKonstanty.SumaPreKratenieNCZD = 11884.5
                DanoveKonstanty.SumaKdeManzelkaBezNCZD = 68187.96
                DanoveKonstanty.OdSumyNulovaNCZD = 47538
                DanoveKonstanty.ZivotneMinimum = 268.88
                DanoveKonstanty.BonusNovyDo18 = 140
                DanoveKonstanty.BonusNovyNad18 = 50
                DanoveKonstanty.PercentoDB1 = 20
                DanoveKonstanty.PercentoDB2 = 27
                DanoveKonstanty.PercentoDB3 = 34
                DanoveKonstanty.PercentoDB4 = 41
                DanoveKonstanty.PercentoDB5 = 48
                DanoveKonstanty.PercentoDB6 = 55

            ' From 2025 the bonuses go into BonusNovyDo15 and BonusNovyNad15, matching the 15-year
            ' bracket of DajVekDietata2025; the Do18 and Nad18 fields keep their older values.
            Case 2025
                DanoveKonstanty.DoSumyCelaNCZD = 25426.27
                DanoveKonstanty.VyskaNZCD = 5753.79
                DanoveKonstanty.SumaPreKratenieNCZD = 12110.36
                DanoveKonstanty.SumaKdeManzelkaBezNCZD = 69483.86
                DanoveKonstanty.OdSumyNulovaNCZD = 48441.43
                DanoveKonstanty.ZivotneMinimum = 273.99
                'Bonusy od 2025 treba zadat kazdy rok
                DanoveKonstanty.BonusNovyDo15 = 140
                DanoveKonstanty.BonusNovyNad15 = 50
                DanoveKonstanty.PercentoDB1 = 20
                DanoveKonstanty.PercentoDB2 = 27
                DanoveKonstanty.PercentoDB3 = 34
                DanoveKonstanty.PercentoDB4 = 41
                DanoveKonstanty.PercentoDB5 = 48
                DanoveKonstanty.PercentoDB6 = 55

        End Select

    End Sub
    Public Shared Function DajNCZD(ByVal in_Rok As Integer, ByVal in_ZakladDane As Decimal, ByVal in_Zamestnanec As tPamKmen) As Decimal
        'Vojde nezdanitelna cast zakladu dane tzv NCZD
        'Od roku 2014 staci aby doby descko do 18 rokikov splnalo podmienky - chodi skolu, ... 
        'skoly pozri zap 595/2003 - plati aj pre odvod do sp..


        Dim p_NCZD As Decimal = 0 'standartna

        ' A plain old-age pensioner whose status began before 1 January of the year gets 0 at
        ' once, before the constants are loaded; this test does not cover the variant with
        ' retained invalidity.
        If in_Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca AndAlso in_Zamestnanec.PamKmenParametre.ZdravotnyStavOd < New Date(in_Rok, 1, 1) Then
            Return p_NCZD
        End If

        NastavKonstantyNCZD(in_Rok)

        ' The threshold is 100 times the life minimum, rounded to cents for the comparison; with
        ' the 2020 value of 214.83 it is 21483.00.
        Dim p_MaximumStredne As Decimal = DanoveKonstanty.ZivotneMinimum * 100
        Dim p_MaximumVysoke As Decimal = DanoveKonstanty.ZivotneMinimum * 44.2D
        Dim p_MinimumVysoke As Decimal = DanoveKonstanty.ZivotneMinimum * 176.8D
        Select Case in_Rok
            Case Is >= 2015
                If in_ZakladDane > Math.Round(p_MaximumStredne, 2, MidpointRounding.AwayFromZero) Then
                    ' The amount is KonstantaPreVypocetNCZD minus a quarter of the base. Adding
                    ' 0.0049 before rounding half away from zero lifts any value at least 0.0001
                    ' past a whole cent up to the next cent. Example for 2020 with a base of
                    ' 25000: 8755.578 - 6250 + 0.0049 = 2505.5829, which rounds to 2505.58.
                    ' Negative results are clamped to 0.
                    p_NCZD = DanoveKonstanty.KonstantaPreVypocetNCZD - in_ZakladDane / 4 + 0.0049D
                    p_NCZD = Math.Round(p_NCZD, 2, MidpointRounding.AwayFromZero)
                    If p_NCZD < 0 Then
                        p_NCZD = 0
                    End If
                End If
        End Select

        Return p_NCZD

    End Function

#End Region

    ''' <summary>
    ''' Dispose(True) runs the disposing path, and SuppressFinalize tells the runtime not to
    ''' finalize the object afterwards.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ' Upozornenie: Nasledujúci postup treba implementovať v prípade, že prekrývate metódu Dispose(disposing As Boolean).
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' disposedValue lets the body run only on the first call; the flag is set after the check
        ' either way.
        If Not Me.disposedValue Then
            If disposing Then
            End If


        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Builds the XPO criterion in_stlpec IN(?,...) with one parameter per comma-separated item,
    ''' and returns Nothing for null or empty input. Example: "10,20,30" with column Stredisko gives
    ''' Stredisko IN(?,?,?) with parameters "10", "20" and "30". Items are not trimmed, so "10, 20"
    ''' yields " 20", and empty items such as the one in "10,,20" stay as empty strings.
    ''' </summary>
    Public Shared Function DajCriteriaPreStrediskoZoString(in_String As String, in_stlpec As String) As CriteriaOperator
        Dim p_retValue As CriteriaOperator = Nothing
        Dim p_stredisko As String = String.Empty

        If String.IsNullOrEmpty(in_String) Then
            Return p_retValue
        End If


        Dim p_pole() As String = in_String.Split(",")


        If p_pole.Count > 0 Then
            ' The loop only counts the items, adding one comma-separated placeholder for each.
            For Each sPom As String In p_pole
                If Not String.IsNullOrEmpty(p_stredisko) Then
                    p_stredisko += ","
                End If
                p_stredisko += "?"

            Next
            If Not String.IsNullOrEmpty(p_stredisko) Then
                p_retValue = CriteriaOperator.Parse($"{in_stlpec} IN({p_stredisko})", p_pole)
            End If
        End If


        Return p_retValue

    End Function


End Class

''' <summary>
''' Its properties carry the same names as the DanoveKonstanty members that NastavKonstantyNCZD
''' assigns; as a structure, each copy holds its own values.
''' </summary>
Public Structure ObjDanoveKonstanty
    Public Property DoSumyCelaNCZD As Decimal
    Public Property VyskaNZCD As Decimal
    Public Property SumaPreKratenieNCZD As Decimal
    Public Property SumaKdeManzelkaBezNCZD As Decimal
    Public Property OdSumyNulovaNCZD As Decimal
    Public Property ZivotneMinimum As Decimal
    Public Property KonstantaPreVypocetNCZD As Decimal
    Public Property BonusNovyDo18 As Decimal
    Public Property BonusNovyNad18 As Decimal
    Public Property BonusNovyDo15 As Decimal
    Public Property BonusNovyNad15 As Decimal

    Public Property PercentoDB1 As Decimal
    Public Property PercentoDB2 As Decimal
    Public Property PercentoDB3 As Decimal
    Public Property PercentoDB4 As Decimal
    Public Property PercentoDB5 As Decimal
    Public Property PercentoDB6 As Decimal


End Structure


End Namespace
