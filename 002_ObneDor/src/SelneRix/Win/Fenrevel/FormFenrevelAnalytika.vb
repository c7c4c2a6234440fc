' Builds the chart and the detail table for the analytics form, and prepares the form from an
' opening filter and a data snapshot. ZobrazGraf reads the rows visible in viewSuhrn and groups
' them with VrtokGrafu. It draws one series per chosen curve column and group, giving each curve a
' Y axis by the unit JednotkaKrivky picks. Each point's Tag holds its row's _Kluc, the same key
' VybrateKluce collects and ZobrazDetail uses to look up detail rows. Both ZobrazGraf and
' ZobrazDetail do nothing while Vysledok is Nothing or FilterZmeneny is set, so InicializujSnimku
' clears that flag before calling Zobraz. Option Compare Text makes the string = and <> below
' case-insensitive.
Option Compare Text

Imports DevExpress.XtraCharts
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormFenrevelAnalytika
    Inherits bXtraForm


#Region "Zdrojové premenné"

    ' Zoskupenie filtra, zdroja, dát a zobrazenia.

#End Region

#Region "Graf"

    Private Sub ZobrazGraf()
        ' KreslimGraf guards against re-entry while the chart is being rebuilt; the Finally block
        ' always resets it.
        If Vysledok Is Nothing OrElse FilterZmeneny OrElse KreslimGraf Then Return

        KreslimGraf = True
        Try
            Graf.Series.Clear()
            Graf.Titles.Clear()

            ' The type of the argument column picks the chart mode: DateTime gives line series on
            ' a time scale, anything else gives bars on a category scale.
            Dim datumovaOs As Boolean = Vysledok.Tabulka.Columns(Vysledok.GrafArgument).DataType Is GetType(DateTime)
            Dim viditelne As New List(Of DataRow)
            Dim pocetRiadkov As Integer = viewSuhrn.DataRowCount - 1
            For riadok = 0 To pocetRiadkov
                Dim dataRiadok As DataRow = viewSuhrn.GetDataRow(riadok)
                ' Rows the view cannot map to a DataRow are skipped, so only real data rows are
                ' plotted and counted.
                If dataRiadok Is Nothing Then
                Else
                    viditelne.Add(dataRiadok)
                End If
            Next

            Dim limitBodov As Integer = If(datumovaOs, 600, 25)
            Dim grafRiadky As List(Of DataRow) = viditelne.Take(limitBodov).ToList
            Dim osiPodlaJednotky As New Dictionary(Of String, SecondaryAxisY)
            Dim osYPopis As String = Nothing
            Dim grafPlocha = TryCast(Graf.Diagram, XYDiagram)
            If grafPlocha IsNot Nothing Then grafPlocha.SecondaryAxesY.Clear()
            Dim grafUprimenyRozklad As Boolean = (Pohlad = FenrevelAnalytikaPohlad.HlavnaKniha OrElse Pohlad = FenrevelAnalytikaPohlad.HlavnaKnihaSkupiny _
                                          OrElse Pohlad = FenrevelAnalytikaPohlad.PredajZaMesiac OrElse Pohlad = FenrevelAnalytikaPohlad.PredajZaMesiacSkupiny _
                                          OrElse Pohlad = FenrevelAnalytikaPohlad.VyvojSkladovejZasoby OrElse Pohlad = FenrevelAnalytikaPohlad.VyvojSkladovejZasobySkupiny _
                                          OrElse Pohlad = FenrevelAnalytikaPohlad.VyvojZasoby OrElse Pohlad = FenrevelAnalytikaPohlad.VyvojZasobySkupiny) OrElse Pohlad = FenrevelAnalytikaPohlad.ZakaznikloObjem
            If grafUprimenyRozklad Then grafRiadky = viditelne
            Dim grafVrtky As List(Of Linq.IGrouping(Of String, DataRow)) = grafRiadky.GroupBy(AddressOf Me.VrtokGrafu).ToList
            Dim pocetVrtkov As Integer = grafVrtky.Count
            If grafUprimenyRozklad Then grafVrtky = grafVrtky.Take(8).ToList

            For Each voba As bComboBoxEdit In {cmbKrivka1, cmbKrivka2, cmbKrivka3}
                Dim stlpec As String = voba.Text
                ' Index 0 of each curve combo means no curve, so it is skipped, as is a name with
                ' no matching column in the result.
                If voba.SelectedIndex <= 0 OrElse Not Vysledok.Tabulka.Columns.Contains(stlpec) Then
                    Continue For
                End If

                Dim jednotka As String = JednotkaKrivky(stlpec)
                ' The first drawn curve's unit becomes the primary Y axis title; later curves with
                ' another unit get a secondary axis.
                If osYPopis Is Nothing Then osYPopis = jednotka

                For Each vrtok In grafVrtky
                    ' A group is skipped only when every row is null in both this column and the
                    ' GrafValue column.
                    If Not vrtok.Any(Function(r As DataRow) Not r.IsNull(stlpec) OrElse Not r.IsNull(Vysledok.GrafValue)) Then Continue For

                    ' In the grouped views, the label comes from the Skupina value of the group's
                    ' first row; otherwise the grouping key is used.
                    Dim popisVrtku As String = If(grafUprimenyRozklad, CStr(vrtok.First()("Skupina")), vrtok.Key)
                    Dim popisStlpca As String = If(Vysledok.Tabulka.Columns(stlpec).ExtendedProperties.ContainsKey("Popis"), CStr(Vysledok.Tabulka.Columns(stlpec).ExtendedProperties("Popis")), stlpec)
                    Dim nazov As String = popisStlpca & If(popisVrtku.Length > 0, " / " & Skrat(popisVrtku, 50), String.Empty)
                    ' If the name is already taken (case-insensitively), the 1-based group index
                    ' is added, e.g. a second "Tržby / A" from group 2 becomes "Tržby / A / 2".
                    If Graf.Series.Cast(Of Series).Any(Function(s As Series) s.Name = nazov) Then
                        nazov &= " / " & (grafVrtky.IndexOf(vrtok) + 1).ToString
                    End If

                    Dim unikatnaKrivka As New Series(nazov, If(datumovaOs, ViewType.Line, ViewType.Bar))
                    unikatnaKrivka.ArgumentScaleType = If(datumovaOs, ScaleType.DateTime, ScaleType.Qualitative)

                    Dim aktualnaKrivka = unikatnaKrivka
                    Dim poradieBodu As Integer = 0
                    With vrtok
                        ' Date charts sort by the argument value, bar charts by GrafLabel; then at
                        ' most limitBodov rows are taken per group.
                        For Each riadok In .OrderBy(Function(r) If(datumovaOs, r(Vysledok.GrafArgument), r(Vysledok.GrafLabel))).Take(limitBodov)
                            ' The counter also advances for rows skipped below, so category labels
                            ' keep their position in the sorted group, e.g. "1.", "3." when row 2
                            ' is null.
                            poradieBodu += 1
                            If riadok.IsNull(stlpec) OrElse riadok.IsNull(Vysledok.GrafArgument) Then
                                Continue For
                            End If

                            Dim argument As Object = If(datumovaOs, riadok(Vysledok.GrafArgument), (poradieBodu).ToString() & ". " & Skrat(CStr(riadok(Vysledok.GrafArgument)), 55))
                            ' The value is converted with CDbl, so the column must hold numbers.
                            ' The Tag is later used to count the distinct rows that were plotted.
                            Dim bod As New SeriesPoint(argument, New Object() {CDbl(riadok(stlpec))}) With {.Tag = CStr(riadok("_Kluc"))}
                            aktualnaKrivka.Points.Add(bod)
                        Next
                    End With
                    aktualnaKrivka.CrosshairLabelPattern = "{S}: {V:n2}"
                    Graf.Series.Add(aktualnaKrivka)

                    Dim graf2D = TryCast(Graf.Diagram, XYDiagram)
                    If graf2D IsNot Nothing Then
                        If jednotka <> osYPopis Then
                            ' One secondary axis per unit, shared by every series with that unit,
                            ' e.g. two "%" curves on a chart whose primary unit is "Základná mena"
                            ' share one "%" axis.
                            If Not osiPodlaJednotky.ContainsKey(jednotka) Then
                                Dim nova As New SecondaryAxisY(jednotka)
                                nova.Title.Text = jednotka
                                nova.Title.Visibility = DevExpress.Utils.DefaultBoolean.True
                                graf2D.SecondaryAxesY.Add(nova)
                                osiPodlaJednotky.Add(jednotka, nova)
                            End If
                            DirectCast(aktualnaKrivka.View, XYDiagramSeriesViewBase).AxisY = (osiPodlaJednotky(jednotka))
                        End If
                        graf2D.AxisY.Title.Text = osYPopis
                        graf2D.AxisY.Title.Visibility = DevExpress.Utils.DefaultBoolean.True
                        graf2D.AxisY.Label.TextPattern = "{V:n0}"
                        graf2D.EnableAxisXZooming = True
                        graf2D.EnableAxisXScrolling = True
                        ' Day-level labels are used for the two listed views or day/week
                        ' breakdown; otherwise labels show month and year.
                        If datumovaOs Then graf2D.AxisX.Label.TextPattern = If(Pohlad = FenrevelAnalytikaPohlad.PredajZaMesiac OrElse Pohlad = FenrevelAnalytikaPohlad.VyvojSkladovejZasoby _
                                                                  OrElse NacitanyFilter.Clenenie = FenrevelAnalytikaClenenie.Den OrElse NacitanyFilter.Clenenie = FenrevelAnalytikaClenenie.Tyzden, "{A:dd.MM.yyyy}", "{A:MM.yyyy}")
                    End If
                Next
            Next

            Dim graf2DZhost = TryCast(Graf.Diagram, XYDiagram)
            If graf2DZhost IsNot Nothing Then
                Dim pouzite = Graf.Series.Cast(Of Series).Select(Function(s) TryCast(TryCast(s.View, XYDiagramSeriesViewBase)?.AxisY, SecondaryAxisY)) _
                    .Where(Function(os) os IsNot Nothing).ToList()
                ' Drops any secondary axis that no series is bound to. ToList copies the
                ' collection first so removing from it inside the loop is allowed.
                For Each os In graf2DZhost.SecondaryAxesY.Cast(Of SecondaryAxisY)().ToList()
                    If Not pouzite.Contains(os) Then graf2DZhost.SecondaryAxesY.Remove(os)
                Next
            End If

            ' Counts distinct row keys that got at least one point, because one row can feed
            ' several curves.
            Dim FiltrovacKlucoveSet As New HashSet(Of String)
            For Each serie As Series In Graf.Series
                For Each bod As SeriesPoint In serie.Points
                    If bod.Tag IsNot Nothing Then FiltrovacKlucoveSet.Add(CStr(bod.Tag))
                Next
            Next

            ' Title suffix shows plotted rows against visible rows, e.g. " – 20 / 35 riadkov po
            ' filtrovaní".
            Dim vrtkovyInfo As String = " – " & FiltrovacKlucoveSet.Count.ToString("n0") & " / " & viditelne.Count.ToString("n0") & " riadkov po filtrovaní"
            ' The truncation note appears only in non-grouped views when visible rows exceed the
            ' cap, e.g. 40 rows with a 25 cap.
            vrtkovyInfo &= If(grafUprimenyRozklad OrElse viditelne.Count <= limitBodov, String.Empty, " – prvých " & limitBodov.ToString & " riadkov gridu")
            If grafUprimenyRozklad Then vrtkovyInfo &= " – " & grafVrtky.Where(Function(g) g.Any(Function(r) Not r.IsNull(Vysledok.GrafEdit) OrElse Not r.IsNull(Vysledok.GrafValue))).Count.ToString & " / " & pocetVrtkov.ToString & " skupín; najviac " & limitBodov.ToString & " bodov na skupinu"

            Graf.Titles.Add(New ChartTitle() With {.Text = cmbPrehlad.Text & vrtkovyInfo, .Font = New System.Drawing.Font(Me.Font.FontFamily, 10)})
        Finally
            KreslimGraf = False
        End Try
    End Sub

    ''' <summary>
    ''' Cuts text longer than limit to limit - 1 characters plus an ellipsis, so the result is
    ''' exactly limit long, e.g. 60 characters with limit 50 gives 49 plus "…". text must not be
    ''' Nothing.
    ''' </summary>
    Private Shared Function Skrat(text As String, limit As Integer) As String
        Return If(text.Length <= limit, text, text.Substring(0, limit - 1) & "…")
    End Function

    ''' <summary>
    ''' Checks run in order, so the first match wins. An explicit "Jednotka" property beats name
    ''' rules, and an Integer column becomes "Počet" before the quantity and price name checks.
    ''' </summary>
    Private Function JednotkaKrivky(stlpec As String) As String
        If Vysledok.Tabulka.Columns(stlpec).ExtendedProperties.ContainsKey("Jednotka") Then
            Return CStr(Vysledok.Tabulka.Columns(stlpec).ExtendedProperties("Jednotka"))
        ElseIf stlpec.Contains("%") Then
            Return "%"
        ElseIf stlpec.IndexOf("dní", StringComparison.CurrentCultureIgnoreCase) >= 0 OrElse stlpec.StartsWith("Dni ", StringComparison.CurrentCultureIgnoreCase) _
            OrElse stlpec.EndsWith(" dni", StringComparison.CurrentCultureIgnoreCase) Then
            Return "Dni"
        ElseIf stlpec.IndexOf("obrátka", StringComparison.CurrentCultureIgnoreCase) >= 0 Then
            Return "Obrátky"
        ElseIf stlpec = "Variabilita odbytu" Then
            Return "Variačný koeficient"
        ElseIf Vysledok.Tabulka.Columns(stlpec).DataType Is GetType(Integer) Then
            Return "Počet"
        ElseIf stlpec.Contains("Doklady") OrElse stlpec.Contains("doklady") OrElse stlpec = "Položky" OrElse stlpec.Contains("položky") Then
            Return "Počet"
        ElseIf {"Odhad odbytu", "Predaj na objednávkach",
                "Očakávané príjmy", "Príjmy po termíne / bez termínu", "Predaj bez termínu"}.Contains(stlpec) Then
            Return "Množstvo (MJ)"
        ElseIf {"Objednané k dátumu", "Prenesené dodania",
                "Dodané do dátumu v roku", "Ručná korekcia k dátumu",
                "Zostáva k dátumu", "Zostáva dnes",
                "Dodané podľa väzieb DL", "Zostáva podľa DL"}.Contains(stlpec) Then
            Return "Množstvo (MJ)"
        ElseIf stlpec.Contains("Množstvo") OrElse stlpec.Contains("množstvo") OrElse stlpec = "Stav" Then
            Return "Množstvo (MJ)"
        ElseIf stlpec.IndexOf("cena", StringComparison.CurrentCultureIgnoreCase) >= 0 Then
            Return "Cena / MJ"
        Else
            ' Any column not matched above is treated as an amount in the base currency.
            Return "Základná mena"
        End If
    End Function

#End Region

#Region "Detail"

    Private Sub ZobrazDetail(kluce As IEnumerable(Of String))
        If Vysledok Is Nothing OrElse FilterZmeneny Then Return
        Dim zdrojove As New List(Of FenrevelAnalytikaPolozka)
        For Each kluc In kluce.Distinct
            If Vysledok.Detaily.ContainsKey(kluc) Then zdrojove.AddRange(Vysledok.Detaily(kluc))
        Next
        PolozkyDetailu = zdrojove.Distinct.ToList

        ' The money helper builds the table when JePohlad accepts the view; otherwise it is built
        ' from PolozkyDetailu. The next two lines can override that choice, and the supplier
        ' quality rule runs last.
        Dim detail As DataTable = If(FenrevelAnalytikaPeniaze.JePohlad(Pohlad), FenrevelAnalytikaPeniaze.Detail(DataPrehladu, Vysledok, kluce), FenrevelAnalytikaVypocty.Detail(PolozkyDetailu))
        If Pohlad = FenrevelAnalytikaPohlad.KvalitaDat AndAlso kluce.Any(Function(k) Vysledok.SaldoDetaily.ContainsKey(k)) Then detail = FenrevelAnalytikaPeniaze.Detail(DataPrehladu, Vysledok, kluce)
        If Pohlad = FenrevelAnalytikaPohlad.DodavateliaKvalita Then detail = FenrevelAnalytikaVykonnostDodavatelov.Detail(Vysledok, kluce)
        gridDetail.DataSource = detail
        NastavGrid(viewDetail, detail)
        ' A saved layout in DetailPohlad is applied after NastavGrid, so it overrides the default
        ' grid setup.
        If DetailPohlad IsNot Nothing Then ObnovGrid(viewDetail, DetailPohlad)

        kartaDetail.Text = "Podrobnosti (" & detail.Rows.Count.ToString("n0") & ")"
        karty.SelectedTabPage = kartaDetail
    End Sub

#End Region

#Region "Core filozofia"

    Private Sub InicializujSnimku()
        ' The working filter is built from the opening filter for its own source, and the editors
        ' are then filled from it.
        PresnyFilter = FilterPriOtvoreni.PreZdroj(FilterPriOtvoreni.Zdroj)
        datumOd.DateTime = PresnyFilter.DatumOd
        datumDo.DateTime = PresnyFilter.DatumDo
        cmbClenenie.Properties.Items.AddRange(New Object() {"Deň", "Mesiac", "Rok", "Týždeň", "Kvartál"})
        ' The combo index is the enum's integer value, so the item order added above must match
        ' the order of FenrevelAnalytikaClenenie.
        cmbClenenie.SelectedIndex = CInt(PresnyFilter.Clenenie)
        cmbPorovnanie.SelectedIndex = CInt(PresnyFilter.Porovnanie)
        ' Uses the stored comparison start if set, otherwise one year before DatumOd. The Year > 1
        ' check avoids AddYears(-1) throwing for year 1.
        datumPorovnanieOd.DateTime = If(PresnyFilter.PorovnanieOd, If(PresnyFilter.DatumOd.Year > 1, PresnyFilter.DatumOd.AddYears(-1), PresnyFilter.DatumOd))
        datumPorovnanieDo.DateTime = If(PresnyFilter.PorovnanieDo, If(PresnyFilter.DatumDo.Year > 1, PresnyFilter.DatumDo.AddYears(-1), PresnyFilter.DatumDo))

        Dim pohladPodlaZdroja = If(PresnyFilter.Zdroj = FenrevelAnalytikaZdroj.MinuleVyrobky, FenrevelAnalytikaPohlad.PolozkySkladu, FenrevelAnalytikaPohlad.Vyvoj)
        ' The target view is added to the combo if it is not there yet, so the FindIndex below
        ' finds a match.
        If Not cmbPrehlad.Properties.Items.Cast(Of Volba(Of FenrevelAnalytikaPohlad)).Any(Function(v) v.Hodnota = pohladPodlaZdroja) Then PridajPohlad(pohladPodlaZdroja, "Časový graf výberu")
        cmbPrehlad.SelectedIndex = cmbPrehlad.Properties.Items.Cast(Of Volba(Of FenrevelAnalytikaPohlad)).ToList().FindIndex(Function(v As Volba(Of FenrevelAnalytikaPohlad)) v.Hodnota = pohladPodlaZdroja)
        cmbZdroj.SelectedIndex = cmbZdroj.Properties.Items.Cast(Of Volba(Of FenrevelAnalytikaZdroj)).ToList.FindIndex(Function(v As Volba(Of FenrevelAnalytikaZdroj)) v.Hodnota = PresnyFilter.Zdroj)
        ' The source must be one of this window's choices; otherwise opening fails with an
        ' exception.
        If cmbZdroj.SelectedIndex < 0 Then
            Throw New ArgumentException("Zdroj výberu nie je dostupný v tomto okne.")
        End If

        txtProdukt.Text = PresnyFilter.Produkt
        txtPartner.Text = PresnyFilter.Partner
        txtSklad.Text = PresnyFilter.Sklad
        txtStredisko.Text = PresnyFilter.Stredisko
        txtZakazka.Text = PresnyFilter.Zakazka

        ' The snapshot and the loaded filter are set, and both flags cleared, before Zobraz. With
        ' FilterZmeneny still set, ZobrazGraf and ZobrazDetail would return without drawing.
        DataPrehladu = SnimkaPriOtvoreni
        NacitanyFilter = PresnyFilter.PreZdroj(PresnyFilter.Zdroj)
        Inicializujem = False
        FilterZmeneny = False

        Zobraz()
        lblStav.Text &= " | " & "Presný výber cez ID; Vymazať filtre odstráni aj tento výber."
        Text &= " – graf výberu"
        ' A non-empty selection description replaces the whole caption, shortened to 140
        ' characters.
        If PopisVyberu.Length > 0 Then Text = Skrat(PopisVyberu, 140) & " – graf výberu"
    End Sub

    ''' <summary>
    ''' Returns _Kluc of every selected row. If nothing is selected it uses the focused row, and if
    ''' there is none it returns an empty list.
    ''' </summary>
    Private Function VybrateKluce() As List(Of String)
        Dim kluce As New List(Of String)
        For Each riadok As Integer In viewSuhrn.GetSelectedRows
            Dim dataRow As DataRow = viewSuhrn.GetDataRow(riadok)
            If dataRow IsNot Nothing Then kluce.Add(CStr(dataRow("_Kluc")))
        Next
        If kluce.Count = 0 AndAlso viewSuhrn.GetFocusedDataRow IsNot Nothing Then kluce.Add(CStr(viewSuhrn.GetFocusedDataRow("_Kluc")))
        Return kluce
    End Function

#End Region

End Class
End Namespace
