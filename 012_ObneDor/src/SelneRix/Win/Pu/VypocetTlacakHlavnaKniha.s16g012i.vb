Imports DevExpress.Xpo

Namespace SelneRix.Win.Pu
''' <summary>
''' s16 g012i: the two ledger calculations TlacakPuObdobie calls (in no part), written from that caller: the movements on
''' accounts (print 512) and the card of an analytic account (515). Both fill prehladDokladovCollection with one
''' tTlacakPohybyNaUcte row per journal line (tDennik) of the lines the caller has narrowed to the chosen periods.
''' </summary>
Partial Public Class VypocetTlacakHlavnaKniha

    Private Const BezHS As String = "Bez hospodárskeho strediska"

    ''' <summary>
    ''' The movements on the chosen accounts (ucty: account numbers) and cost centres (strediska: centre numbers, and
    ''' "Bez hospodárskeho strediska" for lines with none), ordered by account (and centre when poHS), date and document.
    ''' </summary>
    Public Sub VypocetPohybyNaUcte(denniky As IQueryable(Of tDennik), zoznamObdobi As List(Of Integer), ucty As List(Of String), strediska As List(Of String), textObdobia As String, orgVPoznamke As Boolean, poHS As Boolean, datumoveObdobie As String)
        Dim riadky = denniky.ToList().Where(Function(d) d.Ucet IsNot Nothing AndAlso (ucty Is Nothing OrElse ucty.Count = 0 OrElse ucty.Contains(d.Ucet.Ucet)) AndAlso JeVStrediskach(d, strediska))
        NaplnPohyby(riadky, If(zoznamObdobi IsNot Nothing AndAlso zoznamObdobi.Count > 0, zoznamObdobi.Min(), 1), orgVPoznamke, poHS, "Pohyby na účtoch", textObdobia & datumoveObdobie)
    End Sub

    ''' <summary>
    ''' The card of one analytic account (ucet: the chosen item "number | name"), periods from 1 to zadanyDo. Returns
    ''' whether the card is split by cost centre (poHS and some line of it has a centre): the caller prints the HS layout then.
    ''' </summary>
    Public Function VypocetKartaAnalytickyUcet(denniky As IQueryable(Of tDennik), strediska As List(Of String), textObdobia As String, orgVPoznamke As Boolean, poHS As Boolean, ucet As Object, zadanyDo As String, datumoveObdobie As String) As Boolean
        Dim cisloUctu As String = If(ucet Is Nothing, String.Empty, CStr(ucet).Split("|"c)(0).Trim())
        Dim riadky = denniky.ToList().Where(Function(d) d.Ucet IsNot Nothing AndAlso d.Ucet.Ucet = cisloUctu AndAlso JeVStrediskach(d, strediska)).ToList()
        Dim maHS As Boolean = poHS AndAlso riadky.Any(Function(d) d.HS IsNot Nothing)
        NaplnPohyby(riadky, 1, orgVPoznamke, maHS, "Karta analytického účtu", $"{textObdobia} do {zadanyDo}{datumoveObdobie}")
        Return maHS
    End Function

    Private Shared Function JeVStrediskach(d As tDennik, strediska As List(Of String)) As Boolean
        If strediska Is Nothing OrElse strediska.Count = 0 Then Return True
        If d.HS Is Nothing Then Return strediska.Contains(BezHS)
        Return strediska.Contains(d.HS.Cislo)
    End Function

    ''' <summary>
    ''' One row per line; per account (and centre) the opening balance of the first period (the ledger's Pocstav), and the
    ''' running balance KS from it (Má dať - Dal); RozdielMdDl is the line's Má dať - Dal.
    ''' </summary>
    Private Sub NaplnPohyby(riadky As IEnumerable(Of tDennik), prveObdobie As Integer, orgVPoznamke As Boolean, poHS As Boolean, nadpis As String, podnadpis As String)
        prehladDokladovCollection = New XPCollectionSunDisplay(uow, GetType(tTlacakPohybyNaUcte), False)
        Dim kniha = New XPCollection(Of tHlavnaKniha)(uow).ToList()
        Dim skupiny = riadky.GroupBy(Function(d) New With {Key .Ucet = d.Ucet, Key .HS = If(poHS, d.HS, Nothing)}).
                             OrderBy(Function(g) g.Key.Ucet.Ucet).ThenBy(Function(g) If(g.Key.HS Is Nothing, "", g.Key.HS.Cislo))
        For Each skupina In skupiny
            Dim hkRiadky = kniha.Where(Function(h) h.Ucet Is skupina.Key.Ucet AndAlso (skupina.Key.HS Is Nothing OrElse h.HS Is skupina.Key.HS)).ToList()
            Dim pocStav As Decimal = hkRiadky.Sum(Function(h) Hodnota(h, "Pocstav", Math.Max(0, Math.Min(12, prveObdobie))))
            Dim ks As Decimal = pocStav
            For Each d In skupina.OrderBy(Function(x) x.Datum).ThenBy(Function(x) x.CisloDokladu).ThenBy(Function(x) x.Polozka)
                Dim r As New tTlacakPohybyNaUcte(uow)
                r.NadpisReport = nadpis
                r.NadpisStrana = nadpis
                r.PodnadpisReport = podnadpis
                r.CisloUctu = d.Ucet.Ucet
                r.NazovUctu = d.Ucet.Nazov
                r.TypUctu = d.Ucet.Typ
                r.DruhDokladu = d.DruhDokladu?.Druh
                r.CisloDokladu = d.CisloDokladu
                r.Datum = d.Datum
                r.MaDat = d.MaDat
                r.Dal = d.Dal
                r.RozdielMdDl = d.MaDat - d.Dal
                ks += r.RozdielMdDl
                r.KS = ks
                r.PocStav = pocStav
                r.OrganizaciaNazov = d.Organizacia?.Nazov
                r.Poznamka = If(orgVPoznamke AndAlso d.Organizacia IsNot Nothing, d.Organizacia.Nazov, d.Poznamka)
                If poHS AndAlso d.HS IsNot Nothing Then r.CisloHS = d.HS.Cislo
                r.HlavnaKniha = hkRiadky.FirstOrDefault()
                prehladDokladovCollection.Add(r)
            Next
        Next
    End Sub

End Class
End Namespace
