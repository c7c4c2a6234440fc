' Zobraz checks that the data already loaded in DataPrehladu covers what the selected Pohlad
' needs, builds the result for that view and shows it. When the data falls short, it calls
' Filtre_EditValueChanged, writes a prompt into lblStav and returns without computing, so the
' previous result stays on screen. Otherwise it copies the comparison settings into
' NacitanyFilter, sends the work to the builder for that view, and binds Vysledok.Tabulka to
' gridSuhrn through NastavGrid. The three scenario views share the viewParametreScenara grid, and
' each reads back the user's edits before it rebuilds. NastavGrid recreates the grid columns only
' when the table's column set has changed, so the user's column layout survives an ordinary
' refresh.
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormFenrevelAnalytika
  Inherits ObneDor.Fw.Win.bXtraForm

  ''' <summary>
  ''' Builds and shows the result for the current Pohlad from the data already in DataPrehladu. It
  ''' never loads data itself; when data is missing, it only leaves a prompt in lblStav.
  ''' </summary>
  Private Sub Zobraz()

    ' With no data, or with FilterZmeneny set, nothing is rebuilt and the grids keep their
    ' previous contents.
    If Me.DataPrehladu Is Nothing OrElse Me.FilterZmeneny Then Return

    ' Here filter is used only for the staleness checks and for the three comparison fields copied
    ' below; the builders receive NacitanyFilter instead.
    Dim filter = Me.DajFilter

    ' Each branch in this chain follows the same pattern: Filtre_EditValueChanged is called as if
    ' a filter had been edited, a prompt is shown, and the method returns. Only the first matching
    ' branch runs, so the order matters when a view matches more than one check.
    If FenrevelAnalytikaVykonnostDodavatelov.JePohlad(Me.Pohlad) AndAlso Not Me.DataPrehladu.VykonnostDodavatelovNacitana Then

      Me.Filtre_EditValueChanged(Me, EventArgs.Empty)
      lblStav.Text = "Pre dodávky a reklamácie dodávateľov stlačte Načítať dáta."

      Return

    ElseIf Me.Pohlad = FenrevelAnalytikaPohlad.PlanZakaziek AndAlso (Not Me.DataPrehladu.PlanyZakaziekNacitane OrElse Me.DataPrehladu.PlanyZakaziekDatum.Date <> filter.DatumDo.Date) Then

      ' Plan data also counts as stale when it was loaded for a different day than filter.DatumDo,
      ' for example data loaded for 31.03 while the filter now ends on 30.04. Only the date parts
      ' are compared.
      Me.Filtre_EditValueChanged(Me, EventArgs.Empty)
      lblStav.Text = "Pre celkové plány a súhrny zákaziek stlačte Načítať dáta."

      Return

    ElseIf FenrevelAnalytikaObchod.JePohlad(Me.Pohlad) AndAlso Not Me.DataPrehladu.ObchodNacitany Then

      Me.Filtre_EditValueChanged(Me, EventArgs.Empty)
      lblStav.Text = "Pre dátované väzby obchodu stlačte Načítať dáta."

      Return

    ElseIf FenrevelAnalytikaPeniaze.JePohlad(Me.Pohlad) AndAlso (Not Me.DataPrehladu.FinancieNacitane OrElse Me.DataPrehladu.FinancieDatum.Date <> filter.DatumDo.Date) Then

      Me.Filtre_EditValueChanged(Me, EventArgs.Empty)
      lblStav.Text = "Pre aktuálny finančný stav stlačte Načítať dáta."

      Return

    ElseIf FenrevelAnalytikaEfektivnostZasob.JePohlad(Me.Pohlad) AndAlso Not Me.DataPrehladu.EfektivnostZasobNacitane Then

      Me.Filtre_EditValueChanged(Me, EventArgs.Empty)
      lblStav.Text = "Pre priemerné historické zásoby stlačte Načítať dáta."

      Return

    ElseIf Me.Pohlad = FenrevelAnalytikaPohlad.KoncentraciaPartnerov AndAlso Not Me.DataPrehladu.FinancieNacitane AndAlso FenrevelAnalytikaNacitanie.PovoleneSaldoAgendy(Me.ADE).Count > 0 Then

      ' This check applies only when PovoleneSaldoAgendy returns at least one agenda for ADE. With
      ' none, the view goes on to be computed without financial data.
      Me.Filtre_EditValueChanged(Me, EventArgs.Empty)
      lblStav.Text = "Pre finančnú expozíciu partnerov stlačte Načítať dáta."

      Return

    ElseIf FenrevelAnalytikaPorovnania.JePohlad(Me.Pohlad) Then

      Dim nacitavanyRozsah = FenrevelAnalytikaPorovnania.NacitavanyRozsah(filter)
      ' If NacitaneOd or NacitaneDo is Nothing, DatumOd or DatumDo is used instead. For example,
      ' with data held for 01.01 to 31.12 and a comparison range starting a year earlier, DatumOd
      ' falls before the loaded start and the prompt is shown.
      If nacitavanyRozsah.DatumOd < If(Me.DataPrehladu.NacitaneOd, Me.DataPrehladu.DatumOd) OrElse nacitavanyRozsah.DatumDo > If(Me.DataPrehladu.NacitaneDo, Me.DataPrehladu.DatumDo) Then

        Me.Filtre_EditValueChanged(Me, EventArgs.Empty)
        lblStav.Text = "Pre porovnávací rozsah stlačte Načítať dáta."

        Return

      End If

    End If

    ' The comparison fields are updated before the source checks below run. NacitanyFilter
    ' therefore takes them even when one of those checks returns early.
    Me.NacitanyFilter.Porovnanie = filter.Porovnanie
    Me.NacitanyFilter.PorovnanieOd = filter.PorovnanieOd
    Me.NacitanyFilter.PorovnanieDo = filter.PorovnanieDo

    ' Every listed source must be present in NacitaneZdroje; having only some of them is still
    ' treated as missing data.
    If Me.Pohlad = FenrevelAnalytikaPohlad.PorovnanieDokladov AndAlso Not {FenrevelAnalytikaZdroj.Predaj, FenrevelAnalytikaZdroj.ObjednavkyPrijate, FenrevelAnalytikaZdroj.CenovePonuky}.All(Function(z) Me.DataPrehladu.NacitaneZdroje.Contains(z)) Then

      Me.Filtre_EditValueChanged(Me, EventArgs.Empty)
      lblStav.Text = "Pre spoločný prehľad FV / OBJ / CP stlačte Načítať dáta."

      Return

    ElseIf FenrevelAnalytikaZiskovost.JePohlad(Me.Pohlad) AndAlso Not FenrevelAnalytikaZiskovost.Zdroje.All(Function(z) Me.DataPrehladu.NacitaneZdroje.Contains(z)) Then

      Me.Filtre_EditValueChanged(Me, EventArgs.Empty)
      lblStav.Text = "Pre alokáciu zisku stlačte Načítať dáta aj s PU."

      Return

    ElseIf (FenrevelAnalytikaDodavatelia.JePohlad(Me.Pohlad) OrElse Me.Pohlad = FenrevelAnalytikaPohlad.AlternativyDodavatelov) AndAlso Not FenrevelAnalytikaDodavatelia.Zdroje.All(Function(z) Me.DataPrehladu.NacitaneZdroje.Contains(z)) Then

      Me.Filtre_EditValueChanged(Me, EventArgs.Empty)
      lblStav.Text = "Pre spoločný dodávateľský prehľad stlačte Načítať dáta."

      Return

    ElseIf (Me.Pohlad = FenrevelAnalytikaPohlad.PlanZasob OrElse FenrevelAnalytikaPlanZasobDen.JePohlad(Me.Pohlad)) AndAlso Not Me.DataPrehladu.PlanZasobNacitany Then

      Me.Filtre_EditValueChanged(Me, EventArgs.Empty)
      lblStav.Text = "Pre návrh dokúpenia stlačte Načítať dáta."

      Return

    ElseIf Me.Pohlad = FenrevelAnalytikaPohlad.VybavenieObjednavokKDatu AndAlso Not Me.DataPrehladu.HistorickeObjednavkyNacitane Then

      Me.Filtre_EditValueChanged(Me, EventArgs.Empty)
      lblStav.Text = "Pre vybavenie k dátumu stlačte Načítať dáta."

      Return

    End If

    ' OverKombinaciu receives NacitanyFilter, so it sees the comparison fields that were just
    ' copied in.
    Me.OverKombinaciu(NacitanyFilter)

    Me.NastavPanelParametrov()

    If Me.Pohlad = FenrevelAnalytikaPohlad.PlanZasob OrElse FenrevelAnalytikaPlanZasobDen.JePohlad(Me.Pohlad) Then

      If FenrevelAnalytikaPlanZasobDen.JePohlad(Me.Pohlad) Then

        ' The spin values are converted to Int32 before they are passed on. The day-level builder
        ' also receives Pohlad so it can tell which of its views to produce.
        Me.Vysledok = FenrevelAnalytikaPlanZasobDen.Vytvor(Me.DataPrehladu, Me.NacitanyFilter, Convert.ToInt32(Me.spinDodaciaLehota.Value), Convert.ToInt32(Me.spinPokrytie.Value), Convert.ToInt32(Me.spinRezerva.Value), Me.Pohlad)

      Else

        Me.Vysledok = FenrevelAnalytikaPlanZasob.Vytvor(Me.DataPrehladu, Me.NacitanyFilter, Convert.ToInt32(Me.spinDodaciaLehota.Value), Convert.ToInt32(Me.spinPokrytie.Value), Convert.ToInt32(Me.spinRezerva.Value))

      End If

    ElseIf Me.Pohlad = FenrevelAnalytikaPohlad.Predikcia OrElse Me.Pohlad = FenrevelAnalytikaPohlad.UctovnaPredikcia Then

      Me.Vysledok = FenrevelAnalytikaPredikcie.Predikcia(Me.DataPrehladu, Me.NacitanyFilter, Convert.ToInt32(Me.spinHorizont.Value))

    ElseIf Me.Pohlad = FenrevelAnalytikaPohlad.PlanSkutocnost Then

      ' This commits any open cell edit in the parameter grid. If the edit cannot be posted, the
      ' method returns and the previous result stays.
      If Not Me.viewParametreScenara.PostEditor OrElse Not Me.viewParametreScenara.UpdateCurrentRow Then Return

      If Me.TabulkaCielov IsNot Nothing Then
        ' Edits from the current table are written back into Ciele before Priprav creates a new
        ' table, so they are not lost in the rebuild.
        FenrevelAnalytikaPlan.NacitajParametre(Me.TabulkaCielov, Me.Ciele)
      End If

      ' Math.Max turns a SelectedIndex of -1 (nothing selected) into 0, the first group.
      Dim skupina = CType(Math.Max(0, Me.cmbPlanSkupina.SelectedIndex), FenrevelAnalytikaPlanSkupina)

      Me.TabulkaCielov = FenrevelAnalytikaPlan.Priprav(Me.DataPrehladu, Me.NacitanyFilter, skupina, Me.Ciele)

      Me.gridParametreScenara.DataSource = Me.TabulkaCielov
      NastavGrid(Me.viewParametreScenara, Me.TabulkaCielov)

      For Each col As DevExpress.XtraGrid.Columns.GridColumn In Me.viewParametreScenara.Columns
        ' This must run after NastavGrid, which makes every column read-only. Only columns whose
        ' names start with "Plán " become editable again.
        col.OptionsColumn.AllowEdit = col.FieldName.StartsWith("Plán ", StringComparison.CurrentCulture)
      Next

      Me.Vysledok = FenrevelAnalytikaPlan.Vytvor(Me.DataPrehladu, Me.NacitanyFilter, Me.Pohlad, skupina, Me.Ciele)

    ElseIf Me.Pohlad = FenrevelAnalytikaPohlad.PenaznyTok Then

      If Not Me.viewParametreScenara.PostEditor OrElse Not Me.viewParametreScenara.UpdateCurrentRow Then Return

      ' The table is created once, from a default FenrevelAnalytikaPenaznyScenar, and then reused.
      ' Edits therefore persist across refreshes, and NacitajParametre reads them back on every
      ' call.
      If Me.TabulkaPenaznychParametrov Is Nothing Then
        Me.TabulkaPenaznychParametrov = FenrevelAnalytikaPeniaze.Parametre(New FenrevelAnalytikaPenaznyScenar)
      End If

      Me.gridParametreScenara.DataSource = Me.TabulkaPenaznychParametrov
      NastavGrid(Me.viewParametreScenara, Me.TabulkaPenaznychParametrov)

      For Each col As DevExpress.XtraGrid.Columns.GridColumn In Me.viewParametreScenara.Columns
        col.OptionsColumn.AllowEdit = True
      Next

      Me.kartaParametreScenara.Text = "Predpoklady peňažného toku"

      Me.Vysledok = FenrevelAnalytikaPeniaze.Vytvor(Me.DataPrehladu, Me.NacitanyFilter, Me.Pohlad, FenrevelAnalytikaPeniaze.NacitajParametre(Me.TabulkaPenaznychParametrov))

    ElseIf Me.Pohlad = FenrevelAnalytikaPohlad.ScenarProdukty Then

      If Not Me.viewParametreScenara.PostEditor OrElse Not Me.viewParametreScenara.UpdateCurrentRow Then Return

      If Me.TabulkaParametrov IsNot Nothing Then
        ' As in the plan view, the edits are saved into ParametreProduktov before the table is
        ' rebuilt.
        FenrevelAnalytikaScenare.NacitajParametre(Me.TabulkaParametrov, Me.ParametreProduktov)
      End If

      Me.TabulkaParametrov = FenrevelAnalytikaScenare.Priprav(Me.DataPrehladu, Me.NacitanyFilter, Me.ParametreProduktov)

      Me.gridParametreScenara.DataSource = Me.TabulkaParametrov
      NastavGrid(Me.viewParametreScenara, Me.TabulkaParametrov)

      For Each col As DevExpress.XtraGrid.Columns.GridColumn In Me.viewParametreScenara.Columns
        ' The key column and the descriptive columns stay read-only; every other column can be
        ' edited.
        col.OptionsColumn.AllowEdit = Not New String() {"_Kluc", "Produkt", "MJ"}.Contains(col.FieldName)
      Next

      Me.Vysledok = FenrevelAnalytikaScenare.Vytvor(Me.DataPrehladu, Me.NacitanyFilter, Me.ParametreProduktov)

    ElseIf Me.Pohlad = FenrevelAnalytikaPohlad.Scenar Then

      ' Each optional value is Nothing when its checkbox is cleared, so the builder can tell an
      ' unused setting from a zero.
      Dim scenar = New FenrevelAnalytikaScenar With {
        .ZmenaPredajnejCeny = Me.spinPredaj.Value,
        .ZmenaNakupnejCeny = Me.spinNakup.Value,
        .ZmenaMnozstva = Me.spinMnozstvo.Value,
        .ZmenaMnozstvaAbsolutne = If(Me.checkMnozstvoAbsolutne.Checked, Me.spinMnozstvoAbsolutne.Value, CType(Nothing, Decimal?)),
        .CielovaMarza = If(Me.checkMarza.Checked, Me.spinMarza.Value, CType(Nothing, Decimal?))
      }
      Me.Vysledok = FenrevelAnalytikaPredikcie.Scenar(Me.DataPrehladu, Me.NacitanyFilter, scenar)

    Else
      Me.Vysledok = FenrevelAnalytikaVypocty.Vytvor(Me.DataPrehladu, Me.NacitanyFilter, Me.Pohlad)

    End If

    FenrevelAnalytikaPopisy.Oznac(Me.Vysledok, Me.NacitanyFilter)
    Me.Inicializujem = True
    ' The data quality description is appended to every view except KvalitaDat, which would
    ' otherwise show it twice.
    Me.txtMetodika.Text = Me.Vysledok.Poznamka & If(Me.Pohlad = FenrevelAnalytikaPohlad.KvalitaDat, String.Empty, Environment.NewLine & Environment.NewLine & FenrevelAnalytikaKvalitaDat.Popis(Me.DataPrehladu, Me.NacitanyFilter))
    Me.gridSuhrn.DataSource = Me.Vysledok.Tabulka.DefaultView
    NastavGrid(Me.viewSuhrn, Me.Vysledok.Tabulka)
    ' The detail grid is cleared so that no rows from the previous result remain beside the new
    ' summary.
    Me.gridDetail.DataSource = Nothing
    Me.karty.SelectedTabPage = Me.kartaSuhrn
    Me.NastavKrivky()
    Me.ObnovNastavenieTabuliekAKriviek()
    Me.ZobrazGraf()

    Me.btnDetail.Enabled = True
    Me.btnExport.Enabled = True
    ' The selection chart button stays disabled for KvalitaDat and for every view that
    ' FenrevelAnalytikaPeniaze handles.
    Me.btnGrafVyberu.Enabled = Me.Pohlad <> FenrevelAnalytikaPohlad.KvalitaDat AndAlso Not FenrevelAnalytikaPeniaze.JePohlad(Pohlad)
    Me.btnOtvorDoklad.Enabled = True

  End Sub

  ''' <summary>
  ''' Binds the view's columns to the table's schema and applies captions, formats and totals. The
  ''' existing layout is kept whenever the set of columns is unchanged.
  ''' </summary>
  Private Sub NastavGrid(view As ObneDor.Fw.Win.bGridView, tabulka As DataTable)

    ' The schema counts as changed when the column counts differ or when any view column is absent
    ' from the table.
    Dim zmena = view.Columns.Count <> tabulka.Columns.Count OrElse Not view.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).All(Function(c) tabulka.Columns.Contains(c.FieldName))

    If zmena Then
      view.Columns.Clear()
      view.PopulateColumns()
    End If

    For Each c As DevExpress.XtraGrid.Columns.GridColumn In view.Columns

      ' Visibility is reset only when the schema has changed, so columns the user hid stay hidden.
      ' Columns whose names start with "_" are hidden every time.
      If zmena OrElse c.FieldName.StartsWith("_") Then
        c.Visible = tabulka.Columns.Contains(c.FieldName) AndAlso Not c.FieldName.StartsWith("_")
      End If

      c.OptionsColumn.AllowEdit = False

      c.OptionsColumn.ShowInCustomizationForm = Not c.FieldName.StartsWith("_")

      If Not tabulka.Columns.Contains(c.FieldName) Then Continue For

      ' A "Popis" extended property on the table column, when present, overrides the default
      ' caption.
      If tabulka.Columns(c.FieldName).ExtendedProperties.ContainsKey("Popis") Then

        c.Caption = CStr(tabulka.Columns(c.FieldName).ExtendedProperties("Popis"))

      End If

      Select Case tabulka.Columns(c.FieldName).DataType
        Case GetType(Decimal)
          c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
          c.DisplayFormat.FormatString = "n2"

        Case GetType(Date)
          c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
          c.DisplayFormat.FormatString = "dd.MM.yyyy"

      End Select

      ' A sum total is set only for these named value columns; other Decimal columns get
      ' formatting but no total.
      If {"Hodnota", "Náklady", "Marža", "Zľavy", "Nevybavená hodnota", "Hodnota zásob", "Zmena", "Výnosy", "Účtovný výsledok"}.Contains(c.FieldName) Then
        c.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
      End If

    Next

    If zmena Then
      ' Columns are fitted only after a rebuild, so widths the user set survive an ordinary
      ' refresh.
      view.BestFitColumns()
    End If

  End Sub

End Class
End Namespace
