' Shows production orders whose scan-download state is still undefined or empty, with their items
' in a read-only child grid and a QR code of the selected order's scan number. On load the form
' builds the filtered list, sorts it by production date and starts a nested poller. The poller
' re-runs the same filter on a background worker every 1000 ms, using its own unit of work, and
' compares the returned Oids with its last snapshot. When the set changes it raises ZmeniliSaData.
' The form then reloads the grid, jumps to the first row and redraws the QR code.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridVyrobnyPrikazDorraTix
    Inherits bXtraFormEcoSun
    Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Dorratix

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private WithEvents Refresher As RefreshDataVyrobnyPrikaz

    ''' <summary>
    ''' Nothing as a criteria applies no filter, so this selects every order regardless of download
    ''' state.
    ''' </summary>
    ReadOnly Property CriteriaDokladyVsetky As CriteriaOperator
        Get
            Return Nothing
        End Get
    End Property
    Private ReadOnly CriteriaStiahnute As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tDoklad.StiahnutyScanStav)} = ?", tDoklad.eStavStiahnutyScan.StiahnutyVP)
    ReadOnly Property CriteriaDokladyStiahnute As CriteriaOperator
        Get
            Return CriteriaStiahnute
        End Get
    End Property
    ''' <summary>
    ''' Orders count as not yet downloaded when the state equals Nedefinovany or was never set; both
    ''' the grid and the poller use this one filter.
    ''' </summary>
    Private ReadOnly CriteriaNestiahnute As CriteriaOperator = CriteriaOperator.Parse($"({NameOf(tDoklad.StiahnutyScanStav)} = ?) Or (IsNull({NameOf(tDoklad.StiahnutyScanStav)}))", tDoklad.eStavStiahnutyScan.Nedefinovany)
    ReadOnly Property CriteriaDokladyNestiahnute As CriteriaOperator
        Get
            Return CriteriaNestiahnute
        End Get
    End Property

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

    Private Sub GridVyrobnyPrikazDorraTix_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub

        ' The list gets its own unit of work, separate from the poller's, so the background query
        ' does not share a session with the grid.
        Dim lUowLocalZoznam As New UnitOfWorkEcoSun(AplikaciaData)
        Dim oDataDodaciUctyBlizCollectionSource = New XPServerCollectionSourceSun(lUowLocalZoznam, GetType(tVyrobnyPrikaz),
                                                                    CriteriaNestiahnute, False)

        ' The item panel is view-only: new, delete, edit and double-click actions are all switched
        ' off.
        uPanelGridPolozky.NechcemOznacX = True
        uPanelGridPolozky.NovyDisabled = True
        uPanelGridPolozky.VymazDisabled = True
        uPanelGridPolozky.VypniEdit = True
        uPanelGridPolozky.NechcemNovyDvojklik = True
        uPanelGridPolozky.NieBaseGridDvojklik = True

        UPanelGridVyrobnyPrikaz.DC_Postfix = "DORRATIX"
        UPanelGridVyrobnyPrikaz.InitAsParent(oDataDodaciUctyBlizCollectionSource, GetType(EditVyrobnyPrikaz), AplikaciaWin, False, False)
        ' The child grid is bound to the selected parent order through its PolozkyVP member.
        uPanelGridPolozky.InitAsChildPanel(UPanelGridVyrobnyPrikaz, "PolozkyVP", Nothing, AplikaciaWin, False, False)

        InicializaciaDesign()
        ' The 1000 ms interval is the delay before each background check.
        Refresher = New RefreshDataVyrobnyPrikaz(Me, ADE, 1000)
        Refresher.Spustit()
    End Sub

    Private Sub GridVyrobnyPrikazDorraTix_HandleDestroyed(sender As Object, e As EventArgs) Handles Me.HandleDestroyed
        ' Releases the poller's worker and timer when the window handle goes away.
        Refresher.Dispose()
    End Sub

    Private Sub Refresher_DokladyZmena() Handles Refresher.ZmeniliSaData
        UPanelGridVyrobnyPrikaz.RefreshGrid()
        UPanelGridVyrobnyPrikaz.GridView.MoveFirst()
        AktualizujQR()
    End Sub

    Private Sub UPanelGridVyrobnyPrikaz_RefreshChildData() Handles UPanelGridVyrobnyPrikaz.RefreshChildData
        AktualizujQR()
    End Sub

    Private Sub InicializaciaDesign()
        Dim lStlpecDatumVyroby = UPanelGridVyrobnyPrikaz.GridView.Columns(NameOf(tVyrobnyPrikaz.DatumVyroby))
        If lStlpecDatumVyroby IsNot Nothing Then
            ' BeginUpdate/EndUpdate groups clearing the sort and setting the new order into one
            ' grid refresh.
            UPanelGridVyrobnyPrikaz.GridControl.BeginUpdate()
            UPanelGridVyrobnyPrikaz.GridView.ClearSorting()
            lStlpecDatumVyroby.SortOrder = ColumnSortOrder.Ascending
            UPanelGridVyrobnyPrikaz.GridControl.EndUpdate()
        End If
    End Sub

    Private Sub AktualizujQR()
        ' With no selected order the QR value is emptied and the code hidden, so a stale code is
        ' never left on screen.
        If UPanelGridVyrobnyPrikaz.EditDoklad Is Nothing Then
            BarCodeControlVP.Text = String.Empty
            BLayoutControlItemQR.ContentVisible = False
        Else
            BarCodeControlVP.Text = UPanelGridVyrobnyPrikaz.EditDoklad.CisloDokladuPreScanPrK
            BLayoutControlItemQR.ContentVisible = True
        End If
    End Sub

    Partial Private Class RefreshDataVyrobnyPrikaz
        Implements IDisposable

        Private WithEvents BGW As BackgroundWorker
        Private WithEvents Casovac As Timers.Timer
        ''' <summary>
        ''' Back-reference used only to read the form's filter for each background query.
        ''' </summary>
        Private ReadOnly Okno As GridVyrobnyPrikazDorraTix
        Private ReadOnly ADE As AplikaciaDataEcosun
        Private ReadOnly Uow As UnitOfWorkEcoSun
        Private ReadOnly Interval As Double
        ''' <summary>
        ''' Oids from the last query that found a change; it is compared against each new result.
        ''' </summary>
        Private ReadOnly Doklady As List(Of Guid)
        Private UzBoloDispose As Boolean

        Public Sub New(pOkno As GridVyrobnyPrikazDorraTix, pADE As AplikaciaDataEcosun, pInterval As Double)
            Okno = pOkno
            ADE = pADE
            Uow = New UnitOfWorkEcoSun(ADE)
            Interval = pInterval
            Doklady = New List(Of Guid)
        End Sub

        Public Sub Spustit()
            ' Tears down any earlier worker and timer, so calling Spustit again leaves only one
            ' timer running.
            If BGW IsNot Nothing Then
                BGW.CancelAsync()
                BGW.Dispose()
                BGW = Nothing
            End If

            If Casovac IsNot Nothing Then
                Casovac.Stop()
                Casovac.Dispose()
                Casovac = Nothing
            End If

            BGW = New BackgroundWorker()
            AddHandler BGW.RunWorkerCompleted, AddressOf BGW_RunWorkerCompleted
            ' Needed so the CancelAsync above is allowed on a later restart; without it
            ' BackgroundWorker throws.
            BGW.WorkerSupportsCancellation = True

            Casovac = New Timers.Timer
            Casovac.Interval = Interval
            Casovac.Start()
        End Sub

        Private Sub Casovac_Elapsed(sender As Object, e As Timers.ElapsedEventArgs) Handles Casovac.Elapsed
            ' The timer is stopped before the worker starts, so a later tick cannot call
            ' RunWorkerAsync while the worker is still busy, which would throw.
            Casovac.Stop()
            BGW.RunWorkerAsync()
        End Sub

        Private Sub BGW_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW.DoWork

            Dim lDoklady = New List(Of Guid)
            Dim lXPView = New XpViewSun(Uow, GetType(tVyrobnyPrikaz), String.Empty, Okno.CriteriaDokladyNestiahnute)
            ' The query reads only the Oid column, under the alias DokladOid.
            lXPView.Properties.Add(New ViewProperty("DokladOid", SortDirection.None, "[Oid]", False, True))

            For Each lXprARec As ViewRecord In lXPView
                lDoklady.Add(Guid.Parse(lXprARec("DokladOid").ToString))
            Next

            Dim lJeTreba As Boolean
            ' A difference in count alone shows a change. With equal counts, any new Oid missing
            ' from the snapshot does. For example, old {A,B} and new {B,C} give Except = {C}, so
            ' it is true. On the first run an empty result gives false, and any rows give true.
            If Not Doklady.Count = lDoklady.Count Then
                lJeTreba = True
            Else
                lJeTreba = lDoklady.Except(Doklady).Any()
            End If

            If lJeTreba Then
                Doklady.Clear()
                Doklady.AddRange(lDoklady)
            End If

            ' The Boolean result tells the completion handling whether the grid needs a reload.
            e.Result = lJeTreba
        End Sub

        Private Sub RaiseEventDokladyZmena()
            RaiseEvent ZmeniliSaData()
        End Sub

        Protected Overridable Sub Dispose(pDisposing As Boolean)
            ' The flag makes repeated Dispose calls do nothing.
            If UzBoloDispose = False Then
                If pDisposing Then
                    BGW.Dispose()
                    Casovac.Dispose()
                End If
                BGW = Nothing
                Casovac = Nothing
                UzBoloDispose = True
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        Private Delegate Sub DelUdalost()
        Public Event ZmeniliSaData()
    End Class

End Class
End Namespace
