' Builds an accounting result table of revenues, costs, result, result as a share of revenues, and
' document count from journal items chosen by the shared selection. The items are grouped by
' account, by cost centre, by period, or by cost centre and period, depending on the requested
' view. A first pass gives each cost centre a display alias. Each group then becomes one row, and
' its items go into the details under the row's key. The time-series views then add zero rows for
' periods with no data, and the sort order and an explanatory note are set last.
Option Strict On
Option Explicit On

''' <summary>
''' Účtovný pohľad časového radu: výnosy, náklady a účtovný výsledok z účtovného denníka.
''' Výber účtov je riadený typmi účtov (výnosový/nákladový), nie prefixmi čísel účtu.
''' </summary>
Public NotInheritable Class FenrevelAnalytikaUctovnictvo
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Returns the signed balance of an account. For debit 100 and credit 30, a cost account gives
    ''' 70 and a revenue account gives -70. Any other account type throws.
    ''' </summary>
    Public Shared Function DajSumu(ByVal typ As eTypUctu, ByVal maDat As Decimal, ByVal dal As Decimal) As Decimal
        Select Case typ
            Case eTypUctu.Nákladový
                Return maDat - dal
            Case eTypUctu.Výnosový
                Return dal - maDat
            Case Else
                Throw New ArgumentException("Účtovný výsledok používa iba nákladové a výnosové účty.")
        End Select
    End Function

    Public Shared Function Vytvor(ByVal data As FenrevelAnalytikaData, ByVal filter As FenrevelAnalytikaFilter,
                                 ByVal pohlad As FenrevelAnalytikaPohlad) As FenrevelAnalytikaVysledok
        ' The method only accepts the journal source and rejects every other source before
        ' building anything.
        If filter.Zdroj <> FenrevelAnalytikaZdroj.Uctovnictvo Then Throw New ArgumentException("Pre účtovný výsledok vyberte zdroj PU – účtovný denník.")
        Dim v As New FenrevelAnalytikaVysledok() With {.Nazov = "Účtovné výnosy, náklady a výsledok"}
        ' _Kluc holds the group key that links a row to its Detaily entry and to the fill-in
        ' loops. _Seria holds the raw cost centre key, and only the cost-centre-over-time view
        ' fills it.
        v.Tabulka.Columns.Add("_Kluc", GetType(String))
        v.Tabulka.Columns.Add("_Seria", GetType(String))
        v.Tabulka.Columns.Add("Skupina", GetType(String))
        v.Tabulka.Columns.Add("Obdobie", GetType(Date))
        For Each stlp In {"Výnosy", "Náklady", "Účtovný výsledok", "Výsledok % výnosov"}
            v.Tabulka.Columns.Add(stlp, GetType(Decimal))
        Next
        v.Tabulka.Columns.Add("Doklady", GetType(Integer))
        Dim polozky = FenrevelAnalytikaVypocty.Vyber(data, filter)
        Dim stredAliasy As New Dictionary(Of String, String)
        ' Centres are grouped by name, and each distinct key within a name is numbered by its
        ' string order. For example, two centres both named A become "A / stredisko 1" and "A /
        ' stredisko 2". A centre whose Oid is empty uses its name as its key.
        For Each g In polozky.GroupBy(Function(p) p.Doklad.Stredisko)
            Dim kluce = g.Select(Function(p) If(p.Doklad.StrediskoOid = Guid.Empty, p.Doklad.Stredisko, p.Doklad.StrediskoOid.ToString())).Distinct().OrderBy(Function(k) k).ToList()
            For i As Integer = 0 To kluce.Count - 1
                stredAliasy(kluce(i)) = g.Key & If(kluce.Count > 1, " / stredisko " & (i + 1).ToString(), String.Empty)
            Next
        Next
        ' In the account view the key is the product key. The cost centre views use the centre
        ' key, and the centre-over-time view appends "|" and the period start. Every other view
        ' groups by the yyyy-MM-dd period start alone.
        For Each g In polozky.GroupBy(Function(p) If(pohlad = FenrevelAnalytikaPohlad.UctovneUcty, p.ProduktKluc,
                                                        If(pohlad = FenrevelAnalytikaPohlad.UctovneStrediska OrElse pohlad = FenrevelAnalytikaPohlad.UctovneStrediskaVyvoj,
                                                           If(p.Doklad.StrediskoOid = Guid.Empty, p.Doklad.Stredisko, p.Doklad.StrediskoOid.ToString()) & If(pohlad = FenrevelAnalytikaPohlad.UctovneStrediskaVyvoj, "|" & FenrevelAnalytikaVypocty.ZaciatokObdobia(p.Doklad.Datum, filter.Clenenie).ToString("yyyy-MM-dd"), String.Empty),
                                                           FenrevelAnalytikaVypocty.ZaciatokObdobia(p.Doklad.Datum, filter.Clenenie).ToString("yyyy-MM-dd"))))
            Dim rady = g.ToList()
            ' The period and the row label come from the first item of the group. The period is
            ' written to the table only in the two time views; other views store DBNull.
            Dim perioda = FenrevelAnalytikaVypocty.ZaciatokObdobia(rady(0).Doklad.Datum, filter.Clenenie)
            Dim nazov = If(pohlad = FenrevelAnalytikaPohlad.UctovneUcty, rady(0).Kod & " " & rady(0).Produkt,
                           If(pohlad = FenrevelAnalytikaPohlad.UctovneStrediska OrElse pohlad = FenrevelAnalytikaPohlad.UctovneStrediskaVyvoj,
                              stredAliasy(If(rady(0).Doklad.StrediskoOid = Guid.Empty, rady(0).Doklad.Stredisko, rady(0).Doklad.StrediskoOid.ToString())),
                              perioda.ToString("dd.MM.yyyy")))
            Dim vynosy = rady.Sum(Function(p) p.Hodnota)
            Dim naklady = rady.Sum(Function(p) p.Naklady)
            Dim vysledok = vynosy - naklady
            ' When Percento returns no value, the cell is stored as DBNull instead of a number.
            Dim percentoVynosy = FenrevelAnalytikaVypocty.Percento(vysledok, vynosy)
            v.Tabulka.Rows.Add(g.Key, If(pohlad = FenrevelAnalytikaPohlad.UctovneStrediskaVyvoj, If(rady(0).Doklad.StrediskoOid = Guid.Empty, rady(0).Doklad.Stredisko, rady(0).Doklad.StrediskoOid.ToString()), String.Empty), nazov, If(pohlad = FenrevelAnalytikaPohlad.UctovnyVyvoj OrElse pohlad = FenrevelAnalytikaPohlad.UctovneStrediskaVyvoj, DirectCast(perioda, Object), DBNull.Value), vynosy, naklady, vysledok,
                         If(percentoVynosy.HasValue, percentoVynosy.Value, DirectCast(DBNull.Value, Object)),
                         rady.Select(Function(p) p.Doklad.Kluc).Distinct().Count())
            v.Detaily(g.Key) = rady
        Next
        ' Empty periods are filled by stepping from the period containing DatumOd to the period
        ' containing DatumDo. The loop stops after 6000 steps, and its keys use the same
        ' yyyy-MM-dd format as the grouping so existing rows are matched.
        If pohlad = FenrevelAnalytikaPohlad.UctovnyVyvoj Then
            Dim d = FenrevelAnalytikaVypocty.ZaciatokObdobia(filter.DatumOd, filter.Clenenie)
            Dim do_ = FenrevelAnalytikaVypocty.ZaciatokObdobia(filter.DatumDo, filter.Clenenie)
            Dim kluce = New HashSet(Of String)(v.Tabulka.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("_Kluc"))))
            Dim count As Integer = 0
            While d <= do_ AndAlso count < 6000
                Dim kluc = d.ToString("yyyy-MM-dd")
                If Not kluce.Contains(kluc) Then
                    v.Tabulka.Rows.Add(kluc, String.Empty, d.ToString("dd.MM.yyyy"), d, 0D, 0D, 0D, DBNull.Value, 0)
                    v.Detaily(kluc) = New List(Of FenrevelAnalytikaPolozka)()
                End If
                d = FenrevelAnalytikaObdobia.Dalsie(d, filter.Clenenie)
                count += 1
            End While
            v.GrafArgument = "Obdobie"
            v.Tabulka.DefaultView.Sort = "Obdobie ASC"
        Else
            v.Tabulka.DefaultView.Sort = "[Účtovný výsledok] DESC"
        End If
        If pohlad = FenrevelAnalytikaPohlad.UctovneStrediskaVyvoj Then
            Dim kluce = New HashSet(Of String)(v.Tabulka.Rows.Cast(Of DataRow)().Select(Function(row) CStr(row("_Kluc"))))
            ' Every centre alias is paired with every period, and pairs missing from the table get
            ' a zero row. Here the loop ends at DatumDo.Date, and the 6000 cap counts table rows
            ' rather than steps.
            For Each st In stredAliasy
                Dim d = FenrevelAnalytikaVypocty.ZaciatokObdobia(filter.DatumOd, filter.Clenenie)
                While d <= filter.DatumDo.Date AndAlso v.Tabulka.Rows.Count < 6000
                    Dim kluc = st.Key & "|" & d.ToString("yyyy-MM-dd")
                    If Not kluce.Contains(kluc) Then
                        v.Tabulka.Rows.Add(kluc, st.Key, st.Value, d, 0D, 0D, 0D, DBNull.Value, 0)
                        v.Detaily(kluc) = New List(Of FenrevelAnalytikaPolozka)()
                    End If
                    d = FenrevelAnalytikaObdobia.Dalsie(d, filter.Clenenie)
                End While
            Next
            v.GrafArgument = "Obdobie"
            v.Tabulka.DefaultView.Sort = "Obdobie ASC, Skupina ASC"
        End If
        v.Poznamka = "Účtovný výsledok = výnosy mínus náklady z účtovného denníka, v základnej mene. Účty sa určujú podľa nastaveného typu účtu (výnosový: Dal−MD, nákladový: MD−Dal), nie iba podľa čísla účtu. Používajú sa obdobia 1–12; počiatočné obdobie 0 a uzávierkové preúčtovanie 13 sú vylúčené. Dátumový filter je dátum účtovnej položky. Výsledok obsahuje aj zaúčtovanú réžiu/daň, ak sú na týchto účtoch evidované; nie je to FENREVEL marža ani odhad nezaúčtovaných nákladov. Zisk sa nepriraďuje svojvoľne jednotlivým produktom. Filter produktu hľadá účet/názov, filter strediska a partnera účtovnú položku. Počty dokladov v skupinách sa nemajú sčítavať."
        ' This check compares the total row count, data rows included, against 6000.
        If pohlad = FenrevelAnalytikaPohlad.UctovnyVyvoj AndAlso v.Tabulka.Rows.Count >= 6000 Then v.Poznamka &= Environment.NewLine & "Doplnenie prázdnych časových intervalov je obmedzené na 6 000 intervalov."
        ' Warnings collected in the input data are added to the note, one per line.
        If data.Upozornenia.Count > 0 Then v.Poznamka &= Environment.NewLine & String.Join(Environment.NewLine, data.Upozornenia)
        Return v
    End Function
End Class
