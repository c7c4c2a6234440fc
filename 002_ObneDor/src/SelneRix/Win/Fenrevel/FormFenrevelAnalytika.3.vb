' Option Compare Text makes the = and <> string comparisons here case-insensitive, so the section
' check against "predikcie" matches any casing. The code manages the analytics form's filters,
' reloading and saved views. Every filter edit throws away the shown results and sets
' FilterZmeneny, so the user must reload and export stays blocked until then. Inicializujem stops
' the handlers from reacting while the code itself sets dates or combos. Exact selections in
' PresnyFilter are dropped for each dimension whose text the user edits. Saved views and grid
' layouts live in one XML file per user, data environment and section, and ChybaSuboruPohladov
' stops an unreadable file from being overwritten on close.
Option Compare Text

Imports System.Threading

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTab
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class FormFenrevelAnalytika
        Inherits bXtraForm


#Region "Filtre"

        ''' <summary>
        ''' Single handler for every filter editor; the sender decides which extra step runs before
        ''' the shared invalidation at the end.
        ''' </summary>
        Private Sub Filtre_EditValueChanged(sender As Object, e As EventArgs) _
            Handles cmbZdroj.EditValueChanged, cmbClenenie.EditValueChanged, datumOd.EditValueChanged, datumDo.EditValueChanged, txtProdukt.EditValueChanged, txtPartner.EditValueChanged, txtSklad.EditValueChanged, txtZakazka.EditValueChanged, txtStredisko.EditValueChanged, datumPorovnanieOd.EditValueChanged, datumPorovnanieDo.EditValueChanged

            ' Runs before the Inicializujem guard so the label and warehouse state follow the
            ' source even when it is set from code. With the accounting source there is no
            ' warehouse, so the field is emptied and disabled; emptying it raises its own
            ' EditValueChanged and re-enters this handler.
            If sender Is cmbZdroj AndAlso cmbZdroj.SelectedItem IsNot Nothing Then
                Dim bu As Boolean = CType(cmbZdroj.SelectedItem, Volba(Of FenrevelAnalytikaZdroj)).Hodnota = FenrevelAnalytikaZdroj.Uctovnictvo
                lblProdukt.Text = If(bu, "Účet / názov", "Produkt / kód")
                txtSklad.Enabled = Not bu
                lblSklad.Enabled = Not bu
                If bu Then txtSklad.Text = String.Empty
            End If

            If Inicializujem Then Exit Sub

            ' A manual date edit moves the period preset to index 0, which
            ' cmbObdobie_SelectedIndexChanged ignores, so no preset overwrites the typed dates.
            If sender Is datumOd OrElse sender Is datumDo Then cmbObdobie.SelectedIndex = 0

            ' The exact keys no longer match a hand-edited text, so only the edited dimension's
            ' keys are cleared and the others stay. For the product this includes the catalog, the
            ' product keys and the unit.
            If PresnyFilter IsNot Nothing Then
                If sender Is txtProdukt Then
                    PresnyFilter.KatalogOid = Guid.Empty
                    PresnyFilter.KatalogOids.Clear()
                    PresnyFilter.ProduktoveKluce.Clear()
                    PresnyFilter.MJ = String.Empty
                ElseIf sender Is txtPartner Then
                    PresnyFilter.PartnerKluce.Clear()
                ElseIf sender Is txtSklad Then
                    PresnyFilter.SkladOids.Clear()
                ElseIf sender Is txtStredisko Then
                    PresnyFilter.StrediskoOids.Clear()
                ElseIf sender Is txtZakazka Then
                    PresnyFilter.ZakazkaOids.Clear()
                End If
            End If

            ' FilterZmeneny is what btnExport_Click checks; results, grids, chart and methodology
            ' text are cleared so nothing stale stays visible.
            btnGrafVyberu.Enabled = False
            btnOtvorDoklad.Enabled = False
            FilterZmeneny = True

            Vysledok = Nothing
            gridSuhrn.DataSource = Nothing
            gridDetail.DataSource = Nothing
            graf.Series.Clear()
            txtMetodika.Text = String.Empty
            btnDetail.Enabled = False
            btnExport.Enabled = False
            lblStav.Text = "Filtre sa zmenili – stlačte Načítať dáta."
        End Sub

        ''' <summary>
        ''' SelectedIndex is compared directly with the enum value, so the item order in the combo
        ''' must match FenrevelAnalytikaPorovnanie.
        ''' </summary>
        Private Sub cmbPorovnanie_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPorovnanie.SelectedIndexChanged
            Dim vlastne As Boolean = cmbPorovnanie.SelectedIndex = FenrevelAnalytikaPorovnanie.VlastneObdobie
            datumPorovnanieOd.Enabled = vlastne
            datumPorovnanieDo.Enabled = vlastne
            ' Year 1 means the date was never set. It is prefilled from the main period one year
            ' back, e.g. a main start in March of year N gives March of year N-1.
            If vlastne AndAlso datumPorovnanieOd.DateTime.Year <= 1 AndAlso datumOd.DateTime.Year > 1 Then datumPorovnanieOd.DateTime = datumOd.DateTime.AddYears(-1)
            If vlastne AndAlso datumPorovnanieDo.DateTime.Year <= 1 AndAlso datumDo.DateTime.Year > 1 Then datumPorovnanieDo.DateTime = datumDo.DateTime.AddYears(-1)
            Call Filtre_EditValueChanged(sender, e)
        End Sub

        ''' <summary>
        ''' Drops the whole exact filter first, so clearing the texts skips the per-field clearing.
        ''' The final call invalidates results even when every text was already empty and no change
        ''' event fired.
        ''' </summary>
        Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
            PresnyFilter = Nothing
            txtProdukt.Text = String.Empty
            txtPartner.Text = String.Empty
            txtSklad.Text = String.Empty
            txtStredisko.Text = String.Empty
            txtZakazka.Text = String.Empty
            Call Filtre_EditValueChanged(btnReset, EventArgs.Empty)
        End Sub
#End Region
#Region "Načítanie dát"
        Private Sub NastavPanelPohladu()
            NastavPanelParametrov()
            ' The scenario panel belongs only to the "predikcie" section; the product scenario
            ' view uses the parameters tab instead.
            PanelScenar.Visible = Sekcia = "predikcie" AndAlso Pohlad <> FenrevelAnalytikaPohlad.ScenarProdukty
            PanelPlanZasob.Visible = (Pohlad = FenrevelAnalytikaPohlad.PlanZasob OrElse FenrevelAnalytikaPlanZasobDen.JePohlad(Pohlad))
            PanelPorovnanie.Visible = FenrevelAnalytikaPorovnania.JePohlad(Pohlad)
            lblPartner.Text = If(FenrevelAnalytikaDodavatelia.JePohlad(Pohlad) OrElse Pohlad = FenrevelAnalytikaPohlad.PlanDodavatelov, "Dodávateľ", "Partner")
        End Sub

        ''' <summary>
        ''' The tab texts are chosen in a fixed priority: plan vs. actual goals first, then cash
        ''' flow, otherwise product parameters.
        ''' </summary>
        Private Sub NastavPanelParametrov()
            Dim ciele_ As Boolean = Pohlad = FenrevelAnalytikaPohlad.PlanSkutocnost
            kartaParametreScenara.PageVisible = ciele_ OrElse Pohlad = FenrevelAnalytikaPohlad.ScenarProdukty OrElse Pohlad = FenrevelAnalytikaPohlad.PenaznyTok
            cmbPlanSkupina.Visible = ciele_
            lblPlanSkupina.Visible = ciele_
            kartaParametreScenara.Text = If(ciele_, "Mesačné používateľské ciele",
                If(Pohlad = FenrevelAnalytikaPohlad.PenaznyTok, "Predpoklady peňažného toku", "Parametre produktov"))
            btnProduktyPrepocitaj.Text = "Prepočítať prehľad"
            lblParametreScenara.Text = If(ciele_, "Upravte ciele za celý mesiac; prázdny cieľ je neurčený. PU a obchodná marža sú samostatné základy.",
                If(Pohlad = FenrevelAnalytikaPohlad.PenaznyTok, "Prázdny počiatočný stav použije dostupné účty; bez predpokladu inkasa zostanú omeškané pohľadávky nezaradené.",
                "Vyplnené MJ nahrádzajú zmenu množstva v percentách; cieľová marža nahrádza percentuálnu zmenu ceny."))
        End Sub

        ''' <summary>
        ''' Recomputes at once; errors go to the status label rather than a dialog, since this fires
        ''' on every selection.
        ''' </summary>
        Private Sub cmbPlanSkupina_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPlanSkupina.SelectedIndexChanged
            If Inicializujem OrElse cmbPrehlad.SelectedItem Is Nothing Then Exit Sub
            Try
                Zobraz()
            Catch ex As Exception
                lblStav.Text = ex.Message
            End Try
        End Sub

        Private Sub btnPrepocitaj_Click(sender As Object, e As EventArgs) Handles btnPrepocitaj.Click, btnPlanPrepocitaj.Click, btnProduktyPrepocitaj.Click
            Try
                Zobraz()
            Catch ex As Exception
                XtraMessageBox.Show(Me, ex.Message, "Predikcie a scenáre")
            End Try
        End Sub

        ''' <summary>
        ''' Cancellation only signals the token; the running query stops when it next checks it,
        ''' hence the waiting message.
        ''' </summary>
        Private Sub btnZrusit_Click(sender As Object, e As EventArgs) Handles btnZrusit.Click
            If Zrusenie IsNot Nothing Then Zrusenie.Cancel()
            lblStav.Text = "Čakám na dokončenie aktuálneho databázového dotazu…"
        End Sub

        ''' <summary>
        ''' Index 0 is the manual period and is left alone. Other presets are computed from today
        ''' and the main year whose start and end enclose today; if none does, both bounds are
        ''' passed as Nothing.
        ''' </summary>
        Private Sub cmbObdobie_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbObdobie.SelectedIndexChanged
            If Inicializujem OrElse cmbObdobie.SelectedIndex <= 0 Then Exit Sub
            Try
                Dim rok As AppRok = (From x In ADE.ROTDict.HlavneRoky.Values Where x.RokuZaciatok.Date <= Today AndAlso x.RokuKoniec.Date >= Today).FirstOrDefault
                Dim obd As FenrevelAnalytikaFilter = FenrevelAnalytikaObdobia.Predvolba(DajFilter, cmbObdobie.SelectedIndex, Today, rok?.RokuZaciatok, rok?.RokuKoniec)
                ' Set so the date assignments below neither reset cmbObdobie to 0 nor invalidate
                ' results one by one.
                Inicializujem = True
                datumOd.DateTime = obd.DatumOd
                datumDo.DateTime = obd.DatumDo
                If obd.Porovnanie = FenrevelAnalytikaPorovnanie.VlastneObdobie Then
                    cmbPorovnanie.SelectedIndex = obd.Porovnanie
                    datumPorovnanieOd.DateTime = obd.PorovnanieOd
                    datumPorovnanieDo.DateTime = obd.PorovnanieDo
                End If
                ' Syncs the enabled state of the comparison dates; its inner call to
                ' Filtre_EditValueChanged returns early because Inicializujem is still set.
                Call cmbPorovnanie_SelectedIndexChanged(cmbPorovnanie, EventArgs.Empty)
            Catch ex As Exception
                lblStav.Text = ex.Message
            Finally
                Inicializujem = False
            End Try
            ' Called after Finally has reset the flag, so results are invalidated exactly once for
            ' the whole preset.
            Call Filtre_EditValueChanged(cmbObdobie, EventArgs.Empty)
        End Sub

        Private Sub FormFenrevelAnalytika_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
            ' Saves only when views loaded without error, so an unreadable file is not
            ' overwritten, and only when the form was not opened with a given filter.
            If PohladyInicializovane AndAlso Not ChybaSuboruPohladov AndAlso FilterPriOtvoreni Is Nothing Then
                Try
                    UlozPoslednyPohlad()
                Catch ex As Exception
                    ' If saving fails, answering no cancels the close and leaves the running query
                    ' untouched.
                    e.Cancel = Not Info.Yn("Nastavenie pohľadu sa nepodarilo uložiť: " & ex.Message, "Zatvoriť bez uloženia nastavenia?")
                    If e.Cancel Then Exit Sub
                End Try
            End If
            If Zrusenie IsNot Nothing Then Zrusenie.Cancel()
        End Sub

        Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
            ' Export needs results loaded for the current filters; after any filter change the
            ' grids are empty.
            If FilterZmeneny Then Exit Sub
            Using d As New SaveFileDialog With {.Filter = "Excel (*.xlsx)|*.xlsx", .FileName = "FENREVEL-analytika.xlsx"}
                If d.ShowDialog(Me) = DialogResult.OK Then
                    Try
                        If karty.SelectedTabPage Is kartaDetail Then gridDetail.ExportToXlsx(d.FileName) Else gridSuhrn.ExportToXlsx(d.FileName)
                    Catch ex As Exception
                        XtraMessageBox.Show(Me, ex.Message, "Export prehľadu")
                    End Try
                End If
            End Using
        End Sub
#End Region
#Region "Pohľady"

        Private ReadOnly Property SuborPohladov As String
            Get
                ' The data environment Oid uses format "N" (32 hex digits, no hyphens), so each
                ' environment and section gets its own file.
                Return System.IO.Path.Combine(ADE.Cesty.SettingsUzivatel(ADE.AktualnyUzivatel.LoginMeno), "FenrevelAnalytika", ADE.AktualneDatoveProstredie.Oid.ToString("N"), Sekcia & ".xml")
            End Get
        End Property

        Private Sub NacitajUlozenePohlady()
            ' Assigned before loading so KnihaPohladov is an empty book, never Nothing, if Nacitaj
            ' throws.
            KnihaPohladov = New FenrevelAnalytikaKnihaPohladov With {.Sekcia = Sekcia}
            Try
                KnihaPohladov = FenrevelAnalytikaPohlady.Nacitaj(SuborPohladov, Sekcia)
                NaplnUlozenePohlady()
                If KnihaPohladov.Posledny IsNot Nothing Then PouziUlozenyPohlad(KnihaPohladov.Posledny)
            Catch ex As Exception
                ChybaSuboruPohladov = True
                Info.Vystraha("Uložené pohľady sa nepodarilo obnoviť. Pôvodný súbor sa neprepíše: " & ex.Message)
            End Try
            ' Set even after a failure; the close handler relies on ChybaSuboruPohladov to skip
            ' saving.
            PohladyInicializovane = True
        End Sub

        Private Sub NaplnUlozenePohlady()
            ' The typed text is kept because clearing the items would otherwise lose it.
            Dim hodnota As String = cmbUlozenyPohlad.Text
            cmbUlozenyPohlad.Properties.Items.Clear()
            cmbUlozenyPohlad.Properties.Items.AddRange((From p In KnihaPohladov.Pohlady Select p.Nazov).OrderBy(Function(x) x).ToArray)
            cmbUlozenyPohlad.Text = hodnota
        End Sub

        Private Sub PotvrdParametrePohladu()
            ' Commits the cell being edited; if the value is invalid the commit fails and saving
            ' stops with a message.
            If Not viewParametreScenara.PostEditor OrElse Not viewParametreScenara.UpdateCurrentRow Then Throw New ArgumentException("Dokončite platnú hodnotu parametra / cieľa v tabuľke.")
            If TabulkaCielov IsNot Nothing Then FenrevelAnalytikaPlan.NacitajParametre(TabulkaCielov, Ciele)
            If TabulkaParametrov IsNot Nothing Then FenrevelAnalytikaScenare.NacitajParametre(TabulkaParametrov, ParametreProduktov)
            ' The cash-flow assumptions are read back from their table, and Over is called on the
            ' result.
            If TabulkaPenaznychParametrov IsNot Nothing Then FenrevelAnalytikaPeniaze.NacitajParametre(TabulkaPenaznychParametrov).Over()
        End Sub

        Private Shared Function ZachytGrid(view As bGridView) As FenrevelAnalytikaUlozenyGrid
            Dim g As New FenrevelAnalytikaUlozenyGrid With {.Filter = view.ActiveFilterString, .Hladanie = view.FindFilterText}
            For Each col As GridColumn In view.Columns
                ' Columns whose field name starts with "_" are never saved; ObnovGrid skips them
                ' too.
                If col.FieldName.StartsWith("_") Then Continue For
                g.Stlpce.Add(New FenrevelAnalytikaUlozenyStlpec With {.Pole = col.FieldName, .Viditelny = col.Visible, .Poradie = col.VisibleIndex, .Sirka = col.Width, .Triedenie = col.SortOrder, .PoradieTriedenia = col.SortIndex, .Skupina = col.GroupIndex})
            Next
            Return g
        End Function

        Private Shared Sub ObnovGrid(view As bGridView, g As FenrevelAnalytikaUlozenyGrid)
            ' Nothing is restored before the view has columns, e.g. before the first data load.
            If g Is Nothing OrElse view.Columns.Count = 0 Then Exit Sub
            view.BeginUpdate()
            Try
                view.ClearSorting()
                view.ClearGrouping()
                ' Applied in ascending saved order so each VisibleIndex assignment lands in
                ' sequence; hidden columns carry -1 and only get width and visibility.
                For Each u In g.Stlpce.OrderBy(Function(x) x.Poradie)
                    Dim col As GridColumn = view.Columns.ColumnByFieldName(u.Pole)
                    If col Is Nothing OrElse u.Pole.StartsWith("_") Then Continue For
                    col.Width = u.Sirka
                    col.Visible = u.Viditelny
                    If u.Viditelny Then col.VisibleIndex = u.Poradie
                Next
                ' Grouping comes before sorting: group columns sort by group index and sort-only
                ' columns by index + 500, e.g. group 0 → 0 and sort index 1 → 501.
                For Each u In g.Stlpce.Where(Function(x) x.PoradieTriedenia >= 0 OrElse x.Skupina >= 0).OrderBy(Function(x) If(x.Skupina >= 0, x.Skupina, x.PoradieTriedenia + 500))
                    Dim col As GridColumn = view.Columns.ColumnByFieldName(u.Pole)
                    If col Is Nothing Then Continue For
                    col.SortOrder = u.Triedenie
                    If u.Skupina >= 0 Then col.GroupIndex = u.Skupina Else col.SortIndex = u.PoradieTriedenia
                Next
                ' Parsing first makes an invalid saved filter throw before it is assigned; Finally
                ' still ends the update.
                If Not String.IsNullOrWhiteSpace(g.Filter) Then CriteriaOperator.Parse(g.Filter)
                view.ActiveFilterString = g.Filter
                view.FindFilterText = g.Hladanie
            Finally
                view.EndUpdate()
            End Try
        End Sub
#End Region

    End Class
End Namespace
