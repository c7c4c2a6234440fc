' Loads the analytics data in the background and reloads it when a saved view is applied. While
' NacitajAsync runs, Zrusenie holds a CancellationTokenSource, and both methods here treat that as
' "load in progress". NacitajAsync locks the filter, scenario and output controls, then asks
' FenrevelAnalytikaNacitanie for only the data sets that the current Sekcia and Pohlad need. On
' success it stores the data and filter and calls Zobraz; the Finally block releases the token
' source and unlocks the controls. btnObnovPohlad_Click applies a saved view by name, then calls
' NacitajAsync.
Option Compare Text

Imports System.Threading
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormFenrevelAnalytika
    Inherits bXtraForm

    Private Async Function NacitajAsync() As Task
        ' A non-Nothing Zrusenie means a load is already running, so a second call returns
        ' silently instead of starting an overlapping load.
        If Me.Zrusenie IsNot Nothing Then Return

        ' Set only after the wait indicator starts, so Finally does not close an indicator that
        ' was never opened, for example when DajFilter throws.
        Dim waitFormOpen As Boolean = False

        Try
            Dim filter = Me.DajFilter()
            ' These run before Zrusenie is assigned, so an exception here reaches the general
            ' handler while the guard stays clear.
            Me.OverKombinaciu(filter)

            Me.Zrusenie = New CancellationTokenSource()
            Me.btnNacitaj.Enabled = False
            Me.btnZrusit.Enabled = True
            Me.PanelFiltre.Enabled = False
            Me.PanelScenar.Enabled = False
            Me.gridParametreScenara.Enabled = False
            Me.btnProduktyPrepocitaj.Enabled = False
            Me.PanelPlanZasob.Enabled = False
            Me.PanelPorovnanie.Enabled = False
            Me.btnDetail.Enabled = False
            Me.btnExport.Enabled = False

            ' Returns control to the message loop once, so the disabled controls are processed
            ' before the wait indicator opens.
            Await Task.Yield()

            AplikaciaWin.WaitKolieskoAKratkyTextStart("Otváram okno...", Me.Text, Me.FindForm())
            waitFormOpen = True

            Dim postupHlasenie As New Progress(Of String)(AddressOf Me.Postup)

            ' Each flag decides whether a group of data is loaded. For example, the
            ' partner-concentration view adds the saldo data only when PovoleneSaldoAgendy returns
            ' at least one entry.
            Dim data = Await FenrevelAnalytikaNacitanie.NacitajAsync(
                        Me.ADE,
                        filter,
                        Me.Sekcia = "sklad" OrElse FenrevelAnalytikaEfektivnostZasob.JePohlad(Me.Pohlad),
                        Me.Sekcia = "produkty",
                        Me.Zrusenie.Token,
                        postupHlasenie,
                        Me.Pohlad = FenrevelAnalytikaPohlad.PorovnanieDokladov,
                        Me.Pohlad = FenrevelAnalytikaPohlad.PlanZasob OrElse FenrevelAnalytikaPlanZasobDen.JePohlad(Me.Pohlad),
                        Me.Pohlad = FenrevelAnalytikaPohlad.VybavenieObjednavokKDatu,
                        FenrevelAnalytikaDodavatelia.JePohlad(Me.Pohlad) OrElse Me.Pohlad = FenrevelAnalytikaPohlad.AlternativyDodavatelov,
                        FenrevelAnalytikaPorovnania.JePohlad(Me.Pohlad),
                        FenrevelAnalytikaZiskovost.JePohlad(Me.Pohlad),
                        FenrevelAnalytikaPeniaze.JePohlad(Me.Pohlad) OrElse (Me.Pohlad = FenrevelAnalytikaPohlad.KoncentraciaPartnerov AndAlso FenrevelAnalytikaNacitanie.PovoleneSaldoAgendy(Me.ADE).Count > 0),
                        FenrevelAnalytikaEfektivnostZasob.JePohlad(Me.Pohlad),
                        FenrevelAnalytikaObchod.JePohlad(Me.Pohlad),
                        Me.Pohlad = FenrevelAnalytikaPohlad.PlanZakaziek,
                        FenrevelAnalytikaVykonnostDodavatelov.JePohlad(Me.Pohlad)
            )

            ' The form can close during the await, and its controls must not be touched after
            ' that.
            If Me.IsDisposed Then Return

            Me.DataPrehladu = data
            Me.NacitanyFilter = filter
            ' Clearing FilterZmeneny lets Finally re-enable Detail and Export once a result
            ' exists.
            Me.FilterZmeneny = False

            Me.Zobraz()

            ' "n0" formats the counts with digit grouping in the current culture.
            Me.lblStav.Text = "Načítané roky: " & String.Join(", ", data.Roky) & " | " & data.Doklady.Count.ToString("n0") & " dokladov, " & data.Polozky.Count.ToString("n0") & " položiek"

        Catch ex As OperationCanceledException
            If Not Me.IsDisposed Then Me.lblStav.Text = "Načítanie bolo zrušené."

        Catch ex As Exception
            If Not Me.IsDisposed Then
                Me.lblStav.Text = "Dáta sa nepodarilo načítať."
                XtraMessageBox.Show(Me, ex.Message, "Analytické prehľady")
            End If

        Finally
            If waitFormOpen Then AplikaciaWin.WaitKolieskoAKratkyTextEnd()
            ' Resetting Zrusenie to Nothing releases the guard for the next load.
            Me.Zrusenie?.Dispose()
            Me.Zrusenie = Nothing

            If Not Me.IsDisposed Then
                Me.btnNacitaj.Enabled = True
                Me.btnZrusit.Enabled = False
                Me.PanelFiltre.Enabled = True
                Me.PanelScenar.Enabled = True
                Me.gridParametreScenara.Enabled = True
                Me.btnProduktyPrepocitaj.Enabled = True
                Me.PanelPlanZasob.Enabled = True
                Me.PanelPorovnanie.Enabled = True
                ' Detail and Export stay enabled only while a result exists and the filter still
                ' matches what was loaded.
                Me.btnDetail.Enabled = Me.Vysledok IsNot Nothing AndAlso FilterZmeneny = False
                Me.btnExport.Enabled = Me.Vysledok IsNot Nothing AndAlso FilterZmeneny = False
            End If
        End Try
    End Function

    Private Async Sub btnObnovPohlad_Click(sender As Object, e As EventArgs) Handles btnObnovPohlad.Click
        Try
            ' Uses ArgumentException so the catch below shows this text to the user.
            If Me.Zrusenie IsNot Nothing Then Throw New ArgumentException("Počkajte na dokončenie načítania.")

            ' Matches the trimmed name without regard to case in the current culture; if several
            ' views share the name, the first one is used.
            Dim pohladUlozeny = Me.KnihaPohladov.Pohlady.FirstOrDefault(Function(x) String.Equals(x.Nazov, Me.cmbUlozenyPohlad.Text.Trim(), StringComparison.CurrentCultureIgnoreCase))
            If pohladUlozeny Is Nothing Then Throw New ArgumentException("Vyberte uložený názov pohľadu.")

            Me.PotvrdParametrePohladu()

            'Nastavi parametre uz existujuceho pohladu
            Me.PouziUlozenyPohlad(pohladUlozeny)

            ' Calls the filter-change handler directly, as if a filter had been edited, before
            ' reloading.
            Filtre_EditValueChanged(Me.btnObnovPohlad, EventArgs.Empty)
            Await NacitajAsync()

        Catch ex As Exception
            ' NacitajAsync reports its own load errors, so this mainly catches the validation
            ' errors above and failures while applying the view.
            Info.Vystraha(ex.Message)
        End Try
    End Sub

End Class
End Namespace
