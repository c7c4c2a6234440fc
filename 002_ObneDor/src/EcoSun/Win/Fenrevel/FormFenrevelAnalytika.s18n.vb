Option Compare Text

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win

' Written from its callers (the other parts of FormFenrevelAnalytika): the check that the chosen view goes with the
' filter's source (the source rules the view builders of 021 apply, checked before a load), the load's progress text,
' the curve choices of a new result, the series a chart row belongs to, and the detail behind a selected summary key.
Namespace EcoSun.Win.Fenrevel
Partial Public Class FormFenrevelAnalytika

    ''' <summary>
    ''' Throws ArgumentException when the view cannot be built from the filter's source, with the rule the view's
    ''' builder applies, so the user learns it before the data are loaded.
    ''' </summary>
    Private Sub OverKombinaciu(filter As FenrevelAnalytikaFilter)
        Dim p = Pohlad
        Dim z = filter.Zdroj
        If {FenrevelAnalytikaPohlad.UctovnyVyvoj, FenrevelAnalytikaPohlad.UctovneUcty, FenrevelAnalytikaPohlad.UctovneStrediska,
            FenrevelAnalytikaPohlad.UctovneStrediskaVyvoj, FenrevelAnalytikaPohlad.UctovnaPredikcia, FenrevelAnalytikaPohlad.PlanZakaziek}.Contains(p) AndAlso
            z <> FenrevelAnalytikaZdroj.Uctovnictvo Then
            Throw New ArgumentException("Pre účtovný výsledok vyberte zdroj PU – účtovný denník.")
        End If
        If FenrevelAnalytikaPeniaze.JePohlad(p) AndAlso z <> FenrevelAnalytikaZdroj.Peniaze Then
            Throw New ArgumentException("Peňažné prehľady používajú zdroj Peniaze – saldo a úhrady vrátane DPH.")
        End If
        If p = FenrevelAnalytikaPohlad.VybavenieObjednavokKDatu AndAlso z <> FenrevelAnalytikaZdroj.ObjednavkyPrijate AndAlso z <> FenrevelAnalytikaZdroj.ObjednavkyVystavene Then
            Throw New ArgumentException("Vybavenie k dátumu používa prijaté alebo vystavené objednávky.")
        End If
        If p = FenrevelAnalytikaPohlad.PlanSkutocnost AndAlso Not {FenrevelAnalytikaZdroj.Predaj, FenrevelAnalytikaZdroj.Shop, FenrevelAnalytikaZdroj.Uctovnictvo}.Contains(z) Then
            Throw New ArgumentException("Mesačné ciele používajú predaj FENREVEL / SHOP alebo PU.")
        End If
        If p = FenrevelAnalytikaPohlad.Predikcia AndAlso z = FenrevelAnalytikaZdroj.SkladovePohyby Then
            Throw New ArgumentException("Predikcia používa predaj, nákup, objednávky alebo ponuky, nie interné skladové pohyby.")
        End If
        If (FenrevelAnalytikaEfektivnostZasob.JePohlad(p) OrElse p = FenrevelAnalytikaPohlad.PlanZasob OrElse FenrevelAnalytikaPlanZasobDen.JePohlad(p) OrElse
            p = FenrevelAnalytikaPohlad.ScenarProdukty OrElse p = FenrevelAnalytikaPohlad.Scenar OrElse FenrevelAnalytikaDodavatelia.JePohlad(p) OrElse
            p = FenrevelAnalytikaPohlad.AlternativyDodavatelov OrElse FenrevelAnalytikaZiskovost.JePohlad(p)) AndAlso z <> FenrevelAnalytikaZdroj.Predaj Then
            Throw New ArgumentException("Tento prehľad používa zdroj FENREVEL – predaj (FA / DL).")
        End If
    End Sub

    ''' <summary>The load reports its steps here; the step shows in the status line.</summary>
    Private Sub Postup(text As String)
        If IsDisposed Then Return
        lblStav.Text = text
    End Sub

    ''' <summary>
    ''' Offers the numeric columns of the new result (internal "_" columns left out) as curves after "Bez krivky". A
    ''' curve chosen before stays chosen while its column exists; the first curve falls back to the value the result
    ''' plots. The combos are filled while Inicializujem holds back the redraw; then it is released.
    ''' </summary>
    Private Sub NastavKrivky()
        Dim ciselne = {GetType(Decimal), GetType(Double), GetType(Single), GetType(Integer), GetType(Long), GetType(Short)}
        Dim stlpce As New List(Of String) From {"Bez krivky"}
        For Each c As DataColumn In Vysledok.Tabulka.Columns
            If Not c.ColumnName.StartsWith("_") AndAlso ciselne.Contains(c.DataType) Then stlpce.Add(c.ColumnName)
        Next
        For Each krivka As bComboBoxEdit In {cmbKrivka1, cmbKrivka2, cmbKrivka3}
            Dim povodna As String = krivka.Text
            krivka.Properties.Items.Clear()
            krivka.Properties.Items.AddRange(stlpce.ToArray())
            krivka.SelectedIndex = Math.Max(0, stlpce.IndexOf(povodna))
        Next
        If cmbKrivka1.SelectedIndex <= 0 Then cmbKrivka1.SelectedIndex = Math.Max(0, stlpce.IndexOf(Vysledok.GrafValue))
        Inicializujem = False
    End Sub

    ''' <summary>The series a summary row is drawn in: its "_Seria" when the result has one, else the single series "".</summary>
    Private Function VrtokGrafu(riadok As DataRow) As String
        If riadok.Table.Columns.Contains("_Seria") AndAlso Not riadok.IsNull("_Seria") Then Return CStr(riadok("_Seria"))
        Return String.Empty
    End Function

    ''' <summary>The kind of detail a summary key leads to: line items, supplier complaints or balances (Nothing: none).</summary>
    Private Function OdStrana(kluc As String) As Type
        If Vysledok Is Nothing Then Return Nothing
        If Vysledok.Detaily.ContainsKey(kluc) Then Return GetType(FenrevelAnalytikaPolozka)
        If Vysledok.ReklamacneDetaily.ContainsKey(kluc) Then Return GetType(FenrevelAnalytikaDodavatelskaReklamacia)
        If Vysledok.SaldoDetaily.ContainsKey(kluc) Then Return GetType(FenrevelAnalytikaSaldo)
        Return Nothing
    End Function

    ''' <summary>The line items behind a summary key (none for a key without items).</summary>
    Private Function DodavateliaOMC(kluc As String) As IEnumerable(Of FenrevelAnalytikaPolozka)
        Dim polozky As List(Of FenrevelAnalytikaPolozka) = Nothing
        If Vysledok IsNot Nothing AndAlso Vysledok.Detaily.TryGetValue(kluc, polozky) Then Return polozky
        Return Enumerable.Empty(Of FenrevelAnalytikaPolozka)()
    End Function

End Class
End Namespace
