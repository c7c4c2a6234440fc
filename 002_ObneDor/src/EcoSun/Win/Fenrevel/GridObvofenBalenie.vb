' Shows the documents matching this form's delivery-note criteria in a parent grid, with their
' items in a read-only child grid, and a barcode of the focused document's scan number. On load
' the form builds a server-mode source over tDokladVE, initializes the parent panel, then the
' child panel, then the default sort, and starts a refresher. Every 1000 ms the refresher reads,
' on a background worker, the Oids of documents still waiting to be packed. It compares them with
' the set kept from the previous poll. When the set differs it raises ZmeniliSaData, and the form
' reloads the grid, focuses the first row and redraws the barcode.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.XtraLayout
Imports DevExpress.Utils.Layout
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class GridObvofenBalenie
    Inherits bXtraFormEcoSun

    Private WithEvents Refresher As RefreshDataObvofen

    ''' <summary>
    ''' Base filter: documents flagged DL or removed from stock, excluding credit notes. The packed
    ''' and unpacked criteria below are each ANDed onto it.
    ''' </summary>
    Private ReadOnly CriteriaDL As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse($"(({tDoklad.FN.DL} = True) Or ({tDoklad.FN.VyradenyZoSkladu} = True)) And ({tDoklad.FN.Dobropis} = False)")
    ''' <summary>Aj vyradené zo skladu</summary>
    Private ReadOnly CriteriaNezabalene As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse($"{tDoklad.FN.StiahnutyScanStav} = ?", tDoklad.eStavStiahnutyScan.PripravenyNaZabalenieDL)
    ''' <summary>Aj vyradené zo skladu</summary>
    Private ReadOnly CriteriaZabalene As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse($"{tDoklad.FN.StiahnutyScanStav} = ?", tDoklad.eStavStiahnutyScan.ZabalenyDL)
    Public ReadOnly Property CriteriaDokladyNezabalene As DevExpress.Data.Filtering.CriteriaOperator
        Get
            ' The refresher uses this criteria, so only documents in the "ready to pack" scan
            ' state are watched for changes.
            Return CriteriaDL And CriteriaNezabalene
        End Get
    End Property
    Public ReadOnly Property CriteriaDokladyZabalene As DevExpress.Data.Filtering.CriteriaOperator
        Get
            Return CriteriaDL And CriteriaZabalene
        End Get
    End Property
    Public ReadOnly Property CriteriaDokladyVsetky As DevExpress.Data.Filtering.CriteriaOperator
        Get
            Return CriteriaDL
        End Get
    End Property

    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.EcoSunZber
    Private ReadOnly Property ADE As EcoSun.Data.AplikaciaDataEcosun
        Get
            ' DirectCast throws InvalidCastException if AplikaciaData is not an
            ' AplikaciaDataEcosun.
            Return DirectCast(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun)
        End Get
    End Property
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParam As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub GridObvofenBalenie_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In the designer this returns before any unit of work, data source or refresher is
        ' created.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        Dim Uow As New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        Dim lXPCS = New Fw.Data.XPServerCollectionSourceSun(Uow, GetType(EcoSun.Data.tDokladVE))

        ' The items panel is view-only: new, delete, edit and double-click actions are all
        ' switched off.
        uPanelGridPolozky.NechcemOznacX = True
        uPanelGridPolozky.NovyDisabled = True
        uPanelGridPolozky.VymazDisabled = True
        uPanelGridPolozky.VypniEdit = True
        uPanelGridPolozky.NechcemNovyDvojklik = True
        uPanelGridPolozky.NieBaseGridDvojklik = True

        UPanelGridVE.DC_Postfix = "PelvinoDORRATIX_VE"

        ' The parent is initialized before the child because InitAsChildPanel attaches the items
        ' panel to this parent under the "Polozky" name.
        UPanelGridVE.InitAsParent(lXPCS, GetType(EditVE), AplikaciaWin, False, False)
        uPanelGridPolozky.InitAsChildPanel(UPanelGridVE, "Polozky", Nothing, AplikaciaWin, False, False)
        ' Runs after InitAsParent so the grid columns already exist when the sort is applied.
        InicializaciaDesign()

        ' The interval is in milliseconds, so the grid is polled once per second; the refresher
        ' opens its own unit of work separate from the grid's.
        Refresher = New RefreshDataObvofen(Me, ADE, 1000)
        Refresher.Spustit()
    End Sub


    Private Sub GridPelvinoVE_HandleDestroyed(sender As Object, e As EventArgs) Handles Me.HandleDestroyed
        ' Disposing here stops the timer and worker once the window handle is gone.
        Refresher.Dispose()
    End Sub

    Private Sub Refresher_DokladyZmena() Handles Refresher.ZmeniliSaData
        UPanelGridVE.RefreshGrid()
        ' Focus returns to the first row after each reload, and the QR code is then rebuilt from
        ' whichever document that leaves focused.
        UPanelGridVE.GridView.MoveFirst()
        AktualizujQR()
    End Sub


    Private Sub UPanelGridVE_RefreshChildData() Handles UPanelGridVE.RefreshChildData
        AktualizujQR()
    End Sub

    Private Sub InicializaciaDesign()
        ' Sorts only by DatumV ascending, oldest first; if that column does not exist the grid
        ' keeps its existing order. BeginUpdate/EndUpdate batch the changes into one redraw.
        Dim lColUsesedObdobie = UPanelGridVE.GridView.Columns.Item($"{tDokladVE.FN.DatumV}")
        If lColUsesedObdobie IsNot Nothing Then
            UPanelGridVE.GridControl.BeginUpdate()
            UPanelGridVE.GridView.ClearSorting()
            lColUsesedObdobie.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            UPanelGridVE.GridControl.EndUpdate()
        End If
    End Sub

    Private Sub AktualizujQR()
        ' With no focused document the barcode text is cleared and its layout item hidden, so no
        ' stale code stays visible.
        If UPanelGridVE.EditDoklad Is Nothing Then
            BarCodeControlVE.Text = String.Empty
            BLayoutControlItemQR.ContentVisible = False
        Else
            BarCodeControlVE.Text = UPanelGridVE.EditDoklad.CisloDokladuPreScanSPDLB
            BLayoutControlItemQR.ContentVisible = True
        End If
    End Sub

    Partial Private Class RefreshDataObvofen
        Implements IDisposable

        Private WithEvents BGW As System.ComponentModel.BackgroundWorker
        Private WithEvents Casovac As Timers.Timer
        Private ReadOnly Okno As GridObvofenBalenie
        Private ReadOnly ADE As EcoSun.Data.AplikaciaDataEcosun
        Private ReadOnly Uow As EcoSun.Data.UnitOfWorkEcoSun
        Private ReadOnly Interval As Double
        ''' <summary>
        ''' Oids found by the previous poll; the next poll's result is compared against this list.
        ''' </summary>
        Private ReadOnly Doklady As Generic.List(Of Guid)

        Private UzBoloDispose As Boolean
        Public Sub New(pOkno As GridObvofenBalenie, pADE As EcoSun.Data.AplikaciaDataEcosun, pInterval As Double)
            Okno = pOkno
            ADE = pADE
            Uow = New EcoSun.Data.UnitOfWorkEcoSun(ADE)
            Interval = pInterval
            Doklady = New Generic.List(Of Guid)
        End Sub

        Public Sub Spustit()
            ' Any previous worker and timer are torn down first, so calling Spustit again restarts
            ' polling from a clean state. Assigning the WithEvents fields wires their Handles
            ' clauses to the new instances.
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
            BGW = New System.ComponentModel.BackgroundWorker
            AddHandler BGW.RunWorkerCompleted, AddressOf BGW_RunWorkerCompleted
            BGW.WorkerSupportsCancellation = True
            Casovac = New Timers.Timer
            Casovac.Interval = Interval

            Casovac.Start()
        End Sub

        Private Sub Casovac_Elapsed(sender As Object, e As Timers.ElapsedEventArgs) Handles Casovac.Elapsed
            ' The timer is stopped before starting the worker, so ticks cannot pile up and
            ' RunWorkerAsync is never called while the worker is busy.
            Casovac.Stop()
            BGW.RunWorkerAsync()
        End Sub

        Private Sub BGW_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW.DoWork
            Dim lDoklady As New Generic.List(Of Guid)
            ' Only the Oid column is fetched, under the form's "unpacked" criteria.
            Dim lView = New Fw.Data.XpViewSun(Uow, GetType(EcoSun.Data.tDokladVE), String.Empty, Okno.CriteriaDokladyNezabalene)
            lView.Properties.Add(New DevExpress.Xpo.ViewProperty("DokladOid", DevExpress.Xpo.SortDirection.None, $"[{EcoSun.Data.tDokladVE.FN.Oid}]", False, True))

            For Each lRows As DevExpress.Xpo.ViewRecord In lView
                lDoklady.Add(Guid.Parse(lRows("DokladOid").ToString()))
            Next

            Dim lAkoByUpdate As Boolean

            ' Example: previous {A,B}, now {B,C}: counts match, but Except yields C, so this
            ' counts as a change. Previous {A,B,C}, now {A,B}: the counts differ, so this is also
            ' a change. The same Oids in another order count as no change.
            If Doklady.Count <> lDoklady.Count OrElse lDoklady.Except(Doklady).Any Then
                lAkoByUpdate = True
                Doklady.Clear()
                Doklady.AddRange(lDoklady)
            End If

            ' This boolean is the worker's result for the completion handler.
            e.Result = lAkoByUpdate
        End Sub

        Private Delegate Sub DelUdalost()
        Public Event ZmeniliSaData()

        Private Sub RaiseEventDokladyZmena()
            RaiseEvent ZmeniliSaData()
        End Sub

        Protected Overridable Overloads Sub Dispose(pDisposing As Boolean)
            ' The flag makes a second Dispose call a no-op.
            If UzBoloDispose Then
                Exit Sub
            End If
            If pDisposing Then
                BGW.Dispose()
                Casovac.Dispose()
            End If

            BGW = Nothing
            Casovac = Nothing

            UzBoloDispose = True
        End Sub

        Public Overloads Sub Dispose() Implements IDisposable.Dispose
            Me.Dispose(True)

            ' The object is already cleaned up, so the finalizer is skipped.
            GC.SuppressFinalize(Me)
        End Sub
    End Class

End Class
End Namespace
