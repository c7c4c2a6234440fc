''' <summary>
''' Pre tService
''' </summary>
Public Class BjScanPrehladOddelenie

    ''' <summary>
    ''' The department given to the constructor; its Uow is the unit of work for every row created
    ''' in VratVysledok, and its Nazov labels the grand-total row.
    ''' </summary>
    Private ReadOnly Oddelenie As tStupenPravo
    Private ReadOnly Uow As UnitOfWorkEcoSun

    ''' <summary>
    ''' class na ukladanie hodnot
    ''' </summary>
    Private Class clsStav
        ''' <summary>
        ''' Dobre and Zle count scans, Prestoj sums each scan's PrestojMin, and Uptime grows by 1440
        ''' for each shift-and-product group merged into the entry.
        ''' </summary>
        Public Dobre As Integer
        Public Zle As Integer
        Public Prestoj As Decimal
        Public Uptime As Integer
    End Class


    Public Sub New(pOddelenie As tStupenPravo)
        Oddelenie = pOddelenie
        Uow = Oddelenie.Uow
    End Sub

    ''' <summary>
    ''' Vypocita stav za pracovisko
    ''' </summary>
    ''' <param name="pVysledok"></param>
    ''' <param name="pSkenyZaOddelenie"></param>
    ''' <param name="pPracovisko"></param>
    Private Sub VypocitajZaPracovisko(pVysledok As Dictionary(Of (Stroj As tZariadenie, Model As tKarta), clsStav),
                                   pSkenyZaOddelenie As List(Of tBjScan),
                                   pPracovisko As tBjPracovisko)


        'vyberiem len scany za pracovisko 
        Dim lSkeny As List(Of tBjScan) = (From sk As tBjScan In pSkenyZaOddelenie
                                          Where sk.Pracovisko.Oid = pPracovisko.Oid
                                          Order By sk.Datum
                                          Select sk).ToList

        'Nastavime predosly scan a spocitame stav po smene a produkcii
        Dim Scan As tBjScan
        ' Groups this workstation's scans by shift and product before they are merged into
        ' pVysledok; this grouping matters only for Uptime, since each group adds one block of
        ' 1440.
        Dim lPoZmene As New Dictionary(Of (Smena As eTypZmeny, Produkt As tKarta), clsStav)
        For i As Integer = 0 To lSkeny.Count - 1
            'nastavene predosleho
            Scan = lSkeny(i)
            ' Links each scan to the one before it in date order within this workstation, and the
            ' first scan gets Nothing; this changes the scan objects that the caller's list also
            ' holds.
            Scan.Predchadzajuci = If(i > 0, lSkeny(i - 1), Nothing)
            ' Creates the group the first time a shift and product pair is seen, so the updates
            ' below always find the key.
            If Not lPoZmene.ContainsKey((Scan.Smena, Scan.Produkt)) Then lPoZmene.Add((Scan.Smena, Scan.Produkt), New clsStav)
            ' Scan types other than Dobry and Chybny raise neither count, but their PrestojMin is
            ' still added just below.
            Select Case Scan.Typ
                Case tBjScan.eTypScan.Dobry
                    lPoZmene.Item((Scan.Smena, Scan.Produkt)).Dobre += 1
                Case tBjScan.eTypScan.Chybny
                    lPoZmene.Item((Scan.Smena, Scan.Produkt)).Zle += 1
            End Select
            lPoZmene.Item((Scan.Smena, Scan.Produkt)).Prestoj += Scan.PrestojMin
        Next

        'prerozdeline podla produktu a CT
        For Each lUdaj In lPoZmene
            ' Drops the shift and keys the result by the workstation's Stroj and the product, so
            ' workstations sharing one Stroj add into the same entry. For example, two shifts of
            ' product A give Uptime 2880 for (Stroj, A).
            If Not pVysledok.ContainsKey((pPracovisko.Stroj, lUdaj.Key.Produkt)) Then pVysledok.Add((pPracovisko.Stroj, lUdaj.Key.Produkt), New clsStav)
            pVysledok.Item((pPracovisko.Stroj, lUdaj.Key.Produkt)).Dobre += lUdaj.Value.Dobre
            pVysledok.Item((pPracovisko.Stroj, lUdaj.Key.Produkt)).Zle += lUdaj.Value.Zle
            pVysledok.Item((pPracovisko.Stroj, lUdaj.Key.Produkt)).Prestoj += lUdaj.Value.Prestoj
            pVysledok.Item((pPracovisko.Stroj, lUdaj.Key.Produkt)).Uptime += 1440
        Next

    End Sub


    ''' <summary>
    ''' vratim pracovny zaznam s dennou tr=ou za skeny
    ''' </summary>
    ''' <returns></returns>
    Public Function VratVysledok() As DevExpress.Xpo.XPCollection(Of tBjScanSumarnyView)

        ' Shared accumulator that VypocitajZaPracovisko fills for each workstation; the rows below
        ' are built from it.
        Dim lVysledok As New Dictionary(Of (Stroj As tZariadenie, Model As tKarta), clsStav)

        'Vyberiem skeny za den
        Dim pSkenyZoddelenie As List(Of tBjScan) = tBjScan.VratSkenyZaPracovnyDenOddelenie(tBjScan.AktualnyPracovnyDen, Oddelenie)
        'v ramci skenov vyberiem pracuviska
        Dim lPracoviska As List(Of tBjPracovisko) = (From sk As tBjScan In pSkenyZoddelenie
                                                     Select sk.Pracovisko).Distinct.ToList

        'Vypocitam hodnoty pre pracoviska
        For Each lPrac As tBjPracovisko In lPracoviska
            ' Each call filters the whole day's scan list again for its own workstation.
            VypocitajZaPracovisko(lVysledok, pSkenyZoddelenie, lPrac)
        Next

        'Pridam sumare
        Dim lKolekcia As New DevExpress.Xpo.XPCollection(Of tBjScanSumarnyView)(Uow, False)
        ' Holds a deferred query that is evaluated again by the row loop and by each Sum for the
        ' machine total.
        Dim lDataPracoviska As IEnumerable(Of KeyValuePair(Of (Stroj As tZariadenie, Model As tKarta), clsStav))
        Dim lRiadok As tBjScanSumarnyView

        'Najdem unikatne stroje
        Dim lStroje As List(Of tZariadenie) = (From vys As (Stroj As tZariadenie, Model As tKarta) In lVysledok.Keys
                                               Order By vys.Stroj.Nazov
                                               Select vys.Stroj).Distinct.ToList


        '=========================== stroje
        For Each lSetroj As tZariadenie In lStroje
            'Zadefinuje jednotlive strojy
            lDataPracoviska = From vys In lVysledok
                              Where vys.Key.Stroj.Oid = lSetroj.Oid

            ' Adds one Data row per machine and product entry; Shift is "All" because shifts were
            ' merged earlier.
            For Each lSaz As KeyValuePair(Of (Stroj As tZariadenie, Model As tKarta), clsStav) In lDataPracoviska
                lRiadok = New tBjScanSumarnyView(Uow) With {.Typ = tBjScanSumarnyView.eTypRiadku.Data, .Shift = "All"}
                lRiadok.Mch = lSaz.Key.Stroj.Nazov
                lRiadok.Model = lSaz.Key.Model.Katalog.Nazov
                lRiadok.Code = lSaz.Key.Model.Katalog.Cislo
                lRiadok.Good = lSaz.Value.Dobre
                lRiadok.NG = lSaz.Value.Zle
                lRiadok.Uptime = lSaz.Value.Uptime
                ' CInt rounds the decimal downtime to the nearest even whole number on ties, so
                ' 2.5 becomes 2 and 3.5 becomes 4.
                lRiadok.LossTime = CInt(lSaz.Value.Prestoj)
                lKolekcia.Add(lRiadok)
            Next

            'Pridam sumar
            lRiadok = New tBjScanSumarnyView(Uow) With {.Typ = tBjScanSumarnyView.eTypRiadku.SumarStroj}
            lRiadok.Mch = lSetroj.Nazov
            lRiadok.Model = "TOTAL"
            lRiadok.Good = lDataPracoviska.Sum(Function(y) y.Value.Dobre)
            lRiadok.NG = lDataPracoviska.Sum(Function(y) y.Value.Zle)
            lRiadok.Uptime = lDataPracoviska.Sum(Function(y) y.Value.Uptime)
            lRiadok.LossTime = CInt(lDataPracoviska.Sum(Function(y) y.Value.Prestoj))
            lKolekcia.Add(lRiadok)

        Next

        'CELKOM
        lRiadok = New tBjScanSumarnyView(Uow) With {.Typ = tBjScanSumarnyView.eTypRiadku.SumarCelkom}
        lRiadok.Mch = Oddelenie.Nazov
        lRiadok.Good = lVysledok.Sum(Function(y) y.Value.Dobre)
        lRiadok.NG = lVysledok.Sum(Function(y) y.Value.Zle)
        lRiadok.Uptime = lVysledok.Sum(Function(y) y.Value.Uptime)
        lRiadok.LossTime = CInt(lVysledok.Sum(Function(y) y.Value.Prestoj))
        lKolekcia.Add(lRiadok)


        ' Rows come out in this order: each machine's Data rows followed by its total, then the
        ' department total last.
        Return lKolekcia

    End Function


End Class
