' Saves and restores named analysis views of this form. ZachytPohlad reads the filter, period
' preset, scenario, planning values, grid layouts and selection from the controls into a
' FenrevelAnalytikaUlozenyPohlad, and PouziUlozenyPohlad writes one back. Restoring happens in two
' phases: PouziUlozenyPohlad sets the filter and scenario controls and parks the view in
' ObnovovanyPohlad, and ObnovNastavenieTabuliekAKriviek does nothing until then. That second phase
' applies grid layouts, curves, row selection and tab, then clears the view. The save and delete
' paths rebuild a FenrevelAnalytikaKnihaPohladov, write it to SuborPohladov and only then replace
' KnihaPohladov.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormFenrevelAnalytika
    Inherits bXtraForm

    ''' <summary>
    ''' Builds a full snapshot of the current form state under the given name, stored exactly as
    ''' passed; callers trim it, and an empty name marks the unnamed last state.
    ''' </summary>
    Private Function ZachytPohlad(nazov As String) As FenrevelAnalytikaUlozenyPohlad
        ' PotvrdParametrePohladu runs before any control is read into the snapshot.
        PotvrdParametrePohladu()
        ' Math.Max turns a combo SelectedIndex of -1 into 0, the first enum value. An unchecked
        ' absolute quantity or target margin is stored as Nothing, so its check state comes back
        ' from HasValue. With no money table, a default money scenario is stored. When viewDetail
        ' has no columns but a restored DetailPohlad exists, that layout is kept instead of
        ' capturing an empty grid.
        Dim novy = New FenrevelAnalytikaUlozenyPohlad With {
            .Nazov = nazov,
            .Sekcia = Sekcia,
            .Pohlad = Me.Pohlad,
            .Filter = FenrevelAnalytikaUlozenyFilter.ZFiltra(DajFilter()),
            .Predvolba = CType(Math.Max(0, cmbObdobie.SelectedIndex), FenrevelAnalytikaPredvolbaObdobia),
            .Krivky = {cmbKrivka1.Text, cmbKrivka2.Text, cmbKrivka3.Text},
            .Scenar = New FenrevelAnalytikaScenar With {
                .ZmenaPredajnejCeny = spinPredaj.Value,
                .ZmenaNakupnejCeny = spinNakup.Value,
                .ZmenaMnozstva = spinMnozstvo.Value,
                .ZmenaMnozstvaAbsolutne = If(checkMnozstvoAbsolutne.Checked, CType(spinMnozstvoAbsolutne.Value, Decimal?), Nothing),
                .CielovaMarza = If(checkMarza.Checked, CType(spinMarza.Value, Decimal?), Nothing)
            },
            .Horizont = CInt(spinHorizont.Value),
            .DodaciaLehota = CInt(spinDodaciaLehota.Value),
            .Pokrytie = CInt(spinPokrytie.Value),
            .Rezerva = CInt(spinRezerva.Value),
            .PlanSkupina = CType(Math.Max(0, cmbPlanSkupina.SelectedIndex), FenrevelAnalytikaPlanSkupina),
            .Peniaze = If(TabulkaPenaznychParametrov Is Nothing, New FenrevelAnalytikaPenaznyScenar, FenrevelAnalytikaPeniaze.NacitajParametre(TabulkaPenaznychParametrov)),
            .Suhrn = ZachytGrid(viewSuhrn),
            .Detail = If(viewDetail.Columns.Count <> 0 OrElse DetailPohlad Is Nothing, ZachytGrid(viewDetail), DetailPohlad),
            .Parametre = ZachytGrid(viewParametreScenara),
            .Karta = karty.SelectedTabPageIndex,
            .Rozdelenie = Rozdelenie.SplitterPosition
        }
        ' Targets and per-product parameters are stored as lists; PouziUlozenyPohlad turns them
        ' back into dictionaries keyed by Kluc.
        novy.Ciele.AddRange(Ciele.Values)
        novy.Produkty.AddRange(ParametreProduktov.Select(Function(kv) New FenrevelAnalytikaUlozenyProdukt With {.Kluc = kv.Key, .Parametre = kv.Value}))
        ' Selected summary keys are captured only when Vysledok exists; otherwise VybraneKluce
        ' stays as the new object created it.
        If Vysledok IsNot Nothing Then novy.VybraneKluce.AddRange(VybrateKluce())
        ' Over runs on the finished object, after every list has been filled.
        novy.Over()
        Return novy
    End Function

    ''' <summary>
    ''' Throws ArgumentException before touching any control when the section differs or the saved
    ''' view or source is not among the combo items, so an unusable view leaves the form unchanged.
    ''' </summary>
    Private Sub PouziUlozenyPohlad(p As FenrevelAnalytikaUlozenyPohlad)
        p.Over()
        ' FirstOrDefault yields Nothing when no item carries that value, which the check below
        ' turns into the exception.
        Dim prehlad = CType(cmbPrehlad.Properties.Items.Cast(Of Object).OfType(Of Volba(Of FenrevelAnalytikaPohlad)).FirstOrDefault(Function(x) x.Hodnota = p.Pohlad), Volba(Of FenrevelAnalytikaPohlad))
        Dim zdroj = CType(cmbZdroj.Properties.Items.Cast(Of Object).OfType(Of Volba(Of FenrevelAnalytikaZdroj)).FirstOrDefault(Function(x) x.Hodnota = p.Filter.Zdroj), Volba(Of FenrevelAnalytikaZdroj))
        If Not (p.Sekcia = Sekcia AndAlso prehlad IsNot Nothing AndAlso zdroj IsNot Nothing) Then Throw New ArgumentException("Uložený prehľad / zdroj nie je v tejto sekcii dostupný.")
        ' Inicializujem stays True across all control assignments and is reset in Finally even if
        ' one of them throws.
        Inicializujem = True
        Try
            cmbPrehlad.SelectedItem = prehlad
            cmbZdroj.SelectedItem = zdroj
            Dim filter = p.Filter.DoFiltra()
            ' For any preset other than Vlastne, the stored dates are recomputed relative to
            ' today. The main year is the one whose start and end enclose today; if none does,
            ' both year bounds are passed as Nothing.
            If p.Predvolba <> FenrevelAnalytikaPredvolbaObdobia.Vlastne Then
                Dim rok = ADE.ROTDict.HlavneRoky.Values.FirstOrDefault(Function(x) x.RokuZaciatok.Date <= Today AndAlso x.RokuKoniec.Date >= Today)
                filter = FenrevelAnalytikaObdobia.Predvolba(filter, p.Predvolba, Today, If(rok Is Nothing, CType(Nothing, Date?), rok.RokuZaciatok), If(rok Is Nothing, CType(Nothing, Date?), rok.RokuKoniec))
            End If
            PresnyFilter = filter.PreZdroj(filter.Zdroj)
            datumOd.DateTime = filter.DatumOd
            datumDo.DateTime = filter.DatumDo
            cmbClenenie.SelectedIndex = CInt(filter.Clenenie)
            txtProdukt.Text = filter.Produkt
            txtPartner.Text = filter.Partner
            txtSklad.Text = filter.Sklad
            txtStredisko.Text = filter.Stredisko
            txtZakazka.Text = filter.Zakazka
            cmbPorovnanie.SelectedIndex = CInt(filter.Porovnanie)
            ' Comparison dates are written only when present, so missing ones leave the pickers as
            ' they were.
            If filter.PorovnanieOd.HasValue Then datumPorovnanieOd.DateTime = filter.PorovnanieOd.Value
            If filter.PorovnanieDo.HasValue Then datumPorovnanieDo.DateTime = filter.PorovnanieDo.Value
            cmbObdobie.SelectedIndex = CInt(p.Predvolba)
            cmbPlanSkupina.SelectedIndex = CInt(p.PlanSkupina)
            spinPredaj.Value = p.Scenar.ZmenaPredajnejCeny : spinNakup.Value = p.Scenar.ZmenaNakupnejCeny : spinMnozstvo.Value = p.Scenar.ZmenaMnozstva
            ' With no saved target margin, checkMarza is unchecked and spinMarza gets 0.
            checkMarza.Checked = p.Scenar.CielovaMarza.HasValue : spinMarza.Value = p.Scenar.CielovaMarza.GetValueOrDefault()
            checkMnozstvoAbsolutne.Checked = p.Scenar.ZmenaMnozstvaAbsolutne.HasValue : spinMnozstvoAbsolutne.Value = p.Scenar.ZmenaMnozstvaAbsolutne.GetValueOrDefault()
            spinHorizont.Value = p.Horizont : spinDodaciaLehota.Value = p.DodaciaLehota : spinPokrytie.Value = p.Pokrytie : spinRezerva.Value = p.Rezerva
            ' ToDictionary throws on a duplicate Kluc; the Finally still resets Inicializujem in
            ' that case.
            Ciele = p.Ciele.ToDictionary(Function(x) x.Kluc)
            ParametreProduktov = p.Produkty.ToDictionary(Function(x) x.Kluc, Function(x) x.Parametre)
            ' Tables derived from targets and product parameters are set to Nothing, while the
            ' money table is rebuilt directly from p.Peniaze.
            TabulkaCielov = Nothing
            TabulkaParametrov = Nothing
            TabulkaPenaznychParametrov = FenrevelAnalytikaPeniaze.Parametre(p.Peniaze)
            gridParametreScenara.DataSource = Nothing
            cmbUlozenyPohlad.Text = p.Nazov
            ' p waits in ObnovovanyPohlad for ObnovNastavenieTabuliekAKriviek. DetailPohlad keeps
            ' the detail layout so ZachytPohlad can reuse it while viewDetail has no columns.
            ObnovovanyPohlad = p
            DetailPohlad = p.Detail
            GrafPohlad = Nothing
            NastavPanelPohladu()
        Finally
            Inicializujem = False
        End Try
    End Sub

    ''' <summary>
    ''' Returns at once when no view is pending. Finally clears ObnovovanyPohlad, so each view from
    ''' PouziUlozenyPohlad is applied at most once.
    ''' </summary>
    Private Sub ObnovNastavenieTabuliekAKriviek()
        Dim ulozeny = ObnovovanyPohlad
        If ulozeny Is Nothing Then Return
        Inicializujem = True
        Try
            ObnovGrid(viewSuhrn, ulozeny.Suhrn)
            ObnovGrid(viewParametreScenara, ulozeny.Parametre)
            Dim krivky = New bComboBoxEdit() {cmbKrivka1, cmbKrivka2, cmbKrivka3}
            For i = 0 To krivky.Length - 1
                ' A curve is set only if its saved text is still a combo item; Krivky needs at
                ' least three entries, which ZachytPohlad always writes.
                If krivky(i).Properties.Items.Contains(ulozeny.Krivky(i)) Then krivky(i).Text = ulozeny.Krivky(i)
            Next
            Rozdelenie.SplitterPosition = ulozeny.Rozdelenie
            For Each kluc In ulozeny.VybraneKluce
                ' LocateByValue on the _Kluc column gives a negative handle for keys no longer in
                ' the summary, and those keys are skipped.
                Dim riadok = viewSuhrn.LocateByValue("_Kluc", kluc)
                If riadok >= 0 Then viewSuhrn.SelectRow(riadok)
            Next
            If ulozeny.Karta = 1 AndAlso Vysledok IsNot Nothing Then
                ' Only keys found in Detaily, SaldoDetaily or ReklamacneDetaily go to
                ' ZobrazDetail. For example, with saved keys A and B where only A is in
                ' SaldoDetaily, detail is shown for A alone.
                Dim vybrate = (From k In ulozeny.VybraneKluce
                               Where Vysledok.Detaily.ContainsKey(k) OrElse Vysledok.SaldoDetaily.ContainsKey(k) OrElse Vysledok.ReklamacneDetaily.ContainsKey(k)).ToList()
                If vybrate.Count > 0 Then ZobrazDetail(vybrate)
            End If
            ' Saved tab 2 is used only if the scenario-parameter page is visible, and saved tab 1
            ' only if the detail grid is bound; otherwise tab 0 is selected.
            karty.SelectedTabPageIndex = If(ulozeny.Karta = 2 AndAlso kartaParametreScenara.PageVisible, 2, If(ulozeny.Karta = 1 AndAlso gridDetail.DataSource IsNot Nothing, 1, 0))
        Finally
            ObnovovanyPohlad = Nothing
            Inicializujem = False
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current state as Posledny, named from the trimmed combo text, and copies the
    ''' named views unchanged.
    ''' </summary>
    Private Sub UlozPoslednyPohlad()
        Dim kniha = New FenrevelAnalytikaKnihaPohladov With {
            .Sekcia = Sekcia,
            .Posledny = ZachytPohlad(cmbUlozenyPohlad.Text.Trim()),
            .Pohlady = KnihaPohladov.Pohlady.ToList()}
        FenrevelAnalytikaPohlady.Uloz(SuborPohladov, kniha)
        KnihaPohladov = kniha
    End Sub

    Private Sub btnUlozPohlad_Click(sender As Object, e As EventArgs) Handles btnUlozPohlad.Click
        Try
            ' Saving is refused while Zrusenie is set, and also when the views file failed to
            ' load, because writing the book would replace that file with only the views held in
            ' memory.
            If Zrusenie IsNot Nothing Then Throw New ArgumentException("Počkajte na dokončenie načítania.")
            If ChybaSuboruPohladov Then Throw New ArgumentException("Pôvodný súbor pohľadov sa nepodarilo načítať; najprv opravte súbor nastavení.")
            Dim nazov = cmbUlozenyPohlad.Text.Trim()
            If nazov.Length = 0 Then Throw New ArgumentException("Napíšte názov pohľadu do poľa Uložený pohľad.")
            Dim novy = ZachytPohlad(nazov)
            ' Any view whose key equals DajKluc(nazov) is dropped and the new one appended, so
            ' saving under an existing name replaces it and moves it to the end; the new view also
            ' becomes Posledny.
            Dim kniha = New FenrevelAnalytikaKnihaPohladov With {
                .Sekcia = Sekcia,
                .Posledny = novy,
                .Pohlady = KnihaPohladov.Pohlady.Where(Function(x) x.Kluc <> FenrevelAnalytikaUlozenyPohlad.DajKluc(nazov)).ToList()}
            kniha.Pohlady.Add(novy)
            FenrevelAnalytikaPohlady.Uloz(SuborPohladov, kniha)
            KnihaPohladov = kniha
            NaplnUlozenePohlady()
            lblStav.Text = "Uložený pohľad: " & nazov
        Catch ex As Exception
            ' Every failure, including the guard exceptions above, is shown as a warning instead
            ' of propagating.
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    Private Sub btnZmazPohlad_Click(sender As Object, e As EventArgs) Handles btnZmazPohlad.Click
        Try
            If ChybaSuboruPohladov Then Throw New ArgumentException("Súbor pohľadov sa nepodarilo načítať.")
            Dim nazov = cmbUlozenyPohlad.Text.Trim()
            ' Only a name whose DajKluc matches a stored view can be deleted; a blank or unknown
            ' name raises the warning.
            If Not KnihaPohladov.Pohlady.Any(Function(x) x.Kluc = FenrevelAnalytikaUlozenyPohlad.DajKluc(nazov)) Then Throw New ArgumentException("Vyberte uložený názov pohľadu.")
            Dim kniha = New FenrevelAnalytikaKnihaPohladov With {
                .Sekcia = Sekcia,
                .Posledny = ZachytPohlad(String.Empty),
                .Pohlady = KnihaPohladov.Pohlady.Where(Function(x) x.Kluc <> FenrevelAnalytikaUlozenyPohlad.DajKluc(nazov)).ToList()}
            FenrevelAnalytikaPohlady.Uloz(SuborPohladov, kniha)
            KnihaPohladov = kniha
            cmbUlozenyPohlad.Text = String.Empty
            NaplnUlozenePohlady()
            lblStav.Text = "Pomenovaný pohľad odstránený; aktuálne nastavenie zostáva otvorené."
        Catch ex As Exception
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Designer components are disposed only on an explicit dispose, then the base form
        ' disposes itself.
        If disposing AndAlso (components IsNot Nothing) Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
