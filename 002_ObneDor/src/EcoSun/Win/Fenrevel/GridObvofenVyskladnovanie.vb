' Shows tDokladVE documents in a master grid with a child grid of their items, and puts the
' focused document's scan number into a barcode control. On load the form binds the master panel
' to a server-side collection of tDokladVE records and the child panel to its Polozky member, then
' starts a nested poller. The poller wakes on a one-second timer and, on a background worker,
' reads the Oids of documents matching CriteriaDokladyNevyskladneneDavka. It compares them with
' the set from its previous pass. Its ZmeniliSaData event makes the form reload the grid, jump to
' the first row and refresh the barcode. The poller is disposed when the window handle is
' destroyed.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridObvofenVyskladnovanie : Inherits bXtraFormEcoSun

    Private WithEvents Refresher As RefreshDataObvofen

    Public Overrides Property ModulLock As eAplikaciaTyp

    ''' <summary>
    ''' Shared base of every combined filter: rows flagged DL or VyradenyZoSkladu, excluding
    ''' Dobropis rows.
    ''' </summary>
    Private ReadOnly CriteriaDL As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("((DL = True) Or (VyradenyZoSkladu = True)) And (Dobropis = False)")
    Private ReadOnly CriteriaVyskladnene As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("StiahnutyScanStav = ?", tDoklad.eStavStiahnutyScan.VyskladnenyDL)
    ''' <summary>
    ''' A null StiahnutyScanStav counts the same as Nedefinovany, so rows whose scan state was never
    ''' set still qualify.
    ''' </summary>
    Private ReadOnly CriteriaNevyskladnene As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("(StiahnutyScanStav = ?) Or (IsNull(StiahnutyScanStav))", tDoklad.eStavStiahnutyScan.Nedefinovany)
    Private ReadOnly CriteriaDavkaVyskladnenia As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("DavkaVyskladnenie > 0")
    ''' <summary>
    ''' Opposite of CriteriaDavkaVyskladnenia: null and zero both mean the row belongs to no batch.
    ''' </summary>
    Private ReadOnly CriteriaBezDavkyVyskladnenia As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("(IsNull(DavkaVyskladnenie)) Or (DavkaVyskladnenie = 0)")
    ''' <summary>
    ''' Combined with CriteriaOperator's overloaded And, so each read builds a fresh group from the
    ''' shared parts.
    ''' </summary>
    Public ReadOnly Property CriteriaDokladyNevyskladneneBezDavky As DevExpress.Data.Filtering.CriteriaOperator
        Get
            Return CriteriaDL And CriteriaNevyskladnene And CriteriaBezDavkyVyskladnenia
        End Get
    End Property
    ''' <summary>
    ''' The poller runs this filter on its background worker, and a change in the set of matching
    ''' Oids is what it treats as a data change.
    ''' </summary>
    Public ReadOnly Property CriteriaDokladyNevyskladneneDavka As DevExpress.Data.Filtering.CriteriaOperator
        Get
            Return CriteriaDL And CriteriaNevyskladnene And CriteriaDavkaVyskladnenia
        End Get
    End Property
    Public ReadOnly Property CriteriaDokladyVyskladneneDavka As DevExpress.Data.Filtering.CriteriaOperator
        Get
            Return CriteriaDL And CriteriaVyskladnene And CriteriaDavkaVyskladnenia
        End Get
    End Property
    Public ReadOnly Property CriteriaDokladyVsetky As DevExpress.Data.Filtering.CriteriaOperator
        Get
            Return CriteriaDL
        End Get
    End Property


#Region "Length"

    ''' <summary>
    ''' Throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property
#End Region

#Region "Constructory a Init"

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        'Toto musi byt v tejto metode - je to ulozene v DB
        ModulLock = eAplikaciaTyp.ApSkladVE

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Same setup as the other constructor, without grid form parameters.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        'Toto musi byt v tejto metode - je to ulozene v DB
        ModulLock = eAplikaciaTyp.ApSkladVE

        InitializeComponent()

    End Sub

    Private Sub GridObvofenVyskladnovanie_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Skips the data and timer setup inside the designer.
        If Systemove.IsDesignMode Then Return

        Dim Uow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lXPServerCollectionSource As New XPServerCollectionSourceSun(Uow, GetType(tDokladVE))

        UPanelGridVE.DC_Postfix = "VyskladnovanieDORRATIX"
        UPanelGridVE.NechcemOznacX = True
        UPanelGridVE.NovyDisabled = True
        UPanelGridVE.VymazDisabled = True
        UPanelGridVE.VypniEdit = True
        UPanelGridVE.NechcemNovyDvojklik = True
        UPanelGridVE.NieBaseGridDvojklik = True
        ' The flags above turn off new, delete, edit and double-click actions before the master
        ' panel is bound to the server-mode source.
        UPanelGridVE.InitAsParent(lXPServerCollectionSource, GetType(EditVE), AplikaciaWin, False, False)

        uPanelGridPolozky.NechcemOznacX = True
        uPanelGridPolozky.NovyDisabled = True
        uPanelGridPolozky.VymazDisabled = True
        uPanelGridPolozky.VypniEdit = True
        uPanelGridPolozky.NechcemNovyDvojklik = True
        uPanelGridPolozky.NieBaseGridDvojklik = True
        ' Binds the child grid to the Polozky member of the master's current row, so the parent
        ' must be initialised first.
        uPanelGridPolozky.InitAsChildPanel(UPanelGridVE, "Polozky", Nothing, AplikaciaWin, False, False)

        InicializaciaDesign()

        ' The interval is in milliseconds, so 1000 polls once a second; the refresher opens its
        ' own unit of work, separate from the grid's.
        Refresher = New RefreshDataObvofen(Me, ADE, 1000)
        Refresher.Spustit()


    End Sub

    Private Sub GridObvofenVyskladnovanie_HandleDestroyed(sender As Object, e As EventArgs) Handles Me.HandleDestroyed
        ' Stops the timer and worker so no background query outlives the window.
        Refresher.Dispose()

    End Sub
#End Region

#Region "Vnutrane udalosti"

    Private Sub Refresher_DokladyZmena() Handles Refresher.ZmeniliSaData
        UPanelGridVE.RefreshGrid()
        ' After a reload focus goes to the first row, so AktualizujQR then reflects that row.
        UPanelGridVE.GridView.MoveFirst()
        AktualizujQR()
    End Sub

    ''' <summary>
    ''' Keeps the barcode in step with the focused master document whenever child data reloads.
    ''' </summary>
    Private Sub UPanelGridVE_RefreshChildData() Handles UPanelGridVE.RefreshChildData
        AktualizujQR()
    End Sub

#End Region

#Region "Privates"

    Private Sub InicializaciaDesign()

    End Sub

    Private Sub AktualizujQR()
        ' With no focused document the barcode text is cleared and its layout item hidden, so no
        ' stale number stays on screen.
        If UPanelGridVE.EditDoklad Is Nothing Then
            BarCodeControlVE.Text = String.Empty
            BLayoutControlItemQR.ContentVisible = False
        Else
            BarCodeControlVE.Text = UPanelGridVE.EditDoklad.CisloDokladuPreScanVYSKLDA
            BLayoutControlItemQR.ContentVisible = True
        End If
    End Sub


#End Region


#Region "Vnorene triedy"

    Partial Private Class RefreshDataObvofen : Implements IDisposable
        ''' <summary>
        ''' Spustit recreates the worker and the timer. Doklady holds the Oids from the last pass
        ''' and is read and replaced inside DoWork.
        ''' </summary>
        Private WithEvents BGW As System.ComponentModel.BackgroundWorker
        Private WithEvents Casovac As Timers.Timer
        Private Delegate Sub DelUdalost()
        Private ReadOnly Okno As GridObvofenVyskladnovanie
        Private ReadOnly ADE As AplikaciaDataEcosun
        Private ReadOnly Uow As UnitOfWorkEcoSun
        Private ReadOnly Interval As Double
        Private ReadOnly Doklady As New List(Of Guid)
        Private UzBoloDispose As Boolean

        Public Event ZmeniliSaData()

        Public Sub New(pOkno As GridObvofenVyskladnovanie, pADE As AplikaciaDataEcosun, pInterval As Double)
            Me.Okno = pOkno
            Me.ADE = pADE
            Me.Uow = New UnitOfWorkEcoSun(Me.ADE)
            Me.Interval = pInterval

        End Sub

        Public Sub Spustit()
            ' Restarting disposes the previous worker and timer first, so Spustit can be called
            ' again without leaving an old timer firing.
            If Me.BGW IsNot Nothing Then
                Me.BGW.CancelAsync()
                Me.BGW.Dispose()
                Me.BGW = Nothing
            End If
            If Me.Casovac IsNot Nothing Then
                Me.Casovac.Stop()
                Me.Casovac.Dispose()
                Me.Casovac = Nothing
            End If
            Me.BGW = New System.ComponentModel.BackgroundWorker
            ' CancelAsync above throws on a later restart unless cancellation support is enabled.
            Me.BGW.WorkerSupportsCancellation = True

            Me.Casovac = New Timers.Timer
            Me.Casovac.Interval = Me.Interval
            Me.Casovac.Start()

        End Sub

        Private Sub Casovac_Elapsed(sender As Object, e As Timers.ElapsedEventArgs) Handles Casovac.Elapsed
            ' System.Timers.Timer raises Elapsed on a thread-pool thread; stopping it first avoids
            ' a second RunWorkerAsync while the worker is busy, which would throw.
            Me.Casovac.Stop()
            Me.BGW.RunWorkerAsync()

        End Sub

        Private Sub BGW_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW.DoWork

            Dim lDoklady As New List(Of Guid)
            ' Only the Oid column is projected, so each pass loads ids rather than whole
            ' documents.
            Dim lView As XpViewSun = New XpViewSun(Me.Uow, GetType(tDokladVE), String.Empty, Me.Okno.CriteriaDokladyNevyskladneneDavka)
            lView.Properties.Add(New DevExpress.Xpo.ViewProperty("DokladOid", DevExpress.Xpo.SortDirection.None, "[Oid]", False, True))

            For Each lRecord As DevExpress.Xpo.ViewRecord In lView
                lDoklady.Add(Guid.Parse(lRecord("DokladOid").ToString))
            Next

            Dim lJeRozdiel As Boolean
            ' Different lengths mean a change at once. With equal lengths, a change is any new Oid
            ' missing from the stored list: stored {A,B} and new {A,C} give Except {C}, so true.
            ' Except compares as sets, so row order never counts as a change.
            If Doklady.Count <> lDoklady.Count Then
                lJeRozdiel = True
            Else
                lJeRozdiel = lDoklady.Except(Doklady).Any
            End If

            If lJeRozdiel = True Then
                Doklady.Clear()
                Doklady.AddRange(lDoklady)
            End If

            ' The Boolean is handed to RunWorkerCompleted as its Result.
            e.Result = lJeRozdiel

        End Sub

        Private Sub RaiseEventDokladyZmena()
            ' The form's handler reloads the grid, moves to the first row and updates the barcode.
            RaiseEvent ZmeniliSaData()

        End Sub

        Protected Overridable Sub Dispose(pDisposing As Boolean)
            ' UzBoloDispose makes repeated Dispose calls do nothing.
            If Me.UzBoloDispose = False Then
                If pDisposing = True Then
                    Me.BGW.Dispose()
                    Me.Casovac.Dispose()
                End If
                Me.BGW = Nothing
                Me.Casovac = Nothing

                Me.UzBoloDispose = True
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
    End Class


#End Region


End Class
End Namespace
