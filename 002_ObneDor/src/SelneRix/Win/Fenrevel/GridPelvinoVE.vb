' Shows delivery and write-off documents in a parent grid, with their items in a child grid and a
' QR barcode for the selected document. While the form is open, a nested refresher checks every
' second which documents match the not-downloaded criteria. It compares that set of Oids with the
' previous set and raises ZmeniliSaData when the set changes. The form then reloads the grid,
' selects the first row and updates the QR code. The criteria properties are public, so the
' refresher query uses the same filter the form defines.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Win.Extensions
Imports ObneDor.SelneRix.Data.tDokladVe
Imports System.Timers
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Filtering
Imports ObneDor.SelneRix.Data.tDoklad
Imports ObneDor.SelneRix.Win

Namespace SelneRix.Win.Fenrevel
Public Class GridPelvinoVE

#Region "Refresher"
    ''' <summary>
    ''' Polls the document Oids on a timer. Each tick stops the timer and runs the query on a
    ''' BackgroundWorker, and completion restarts the timer. Because of this, a query never overlaps
    ''' the next tick, which matters because RunWorkerAsync throws while the worker is busy.
    ''' </summary>
    Private Class RefreshDataPelvino
        Implements IDisposable

#Region "Deklaracie"
        Private Delegate Sub DelUdalost()
        Public Event ZmeniliSaData()
        Private WithEvents BGW As BackgroundWorker
        Private WithEvents Casovac As Timer
        Private ReadOnly Okno As GridPelvinoVE
        Private ReadOnly ADE As AplikaciaDataSelnerix
        ''' <summary>
        ''' Has its own unit of work, created once and reused by every poll, separate from the one
        ''' the grid uses.
        ''' </summary>
        Private ReadOnly Uow As UnitOfWorkSelneRix
        Private ReadOnly Interval As Double
        ''' <summary>
        ''' Holds the Oids from the last detected change. It starts empty, so a first poll that
        ''' finds any document counts as a change, and a first poll that finds none does not.
        ''' </summary>
        Private ReadOnly Doklady As List(Of Guid)
        Private UzBoloDispose As Boolean
#End Region

        Public Sub New(ByVal pOkno As GridPelvinoVE, ByVal pADE As AplikaciaDataSelnerix, ByVal pInterval As Double)
            Okno = pOkno
            ADE = pADE
            Uow = New UnitOfWorkSelneRix(ADE)
            Interval = pInterval
            Doklady = New List(Of Guid)
        End Sub

        ''' <summary>
        ''' Requests cancellation of any previous worker and timer and disposes them before creating
        ''' new ones, so calling this again restarts polling instead of adding a second timer.
        ''' </summary>
        Public Sub Spustit()
            'Prerusime, pokial nieco bezi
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

            'BackgroundWorker
            BGW = New BackgroundWorker With {.WorkerSupportsCancellation = True}

            'Casovac
            Casovac = New Timer
            Casovac.Interval = Interval
            Casovac.Start()
        End Sub

        Private Sub Casovac_Elapsed(ByVal sender As Object, ByVal e As ElapsedEventArgs) Handles Casovac.Elapsed
            Casovac.Stop()
            BGW.RunWorkerAsync()
        End Sub

        Private Sub BGW_DoWork(sender As Object, e As DoWorkEventArgs) Handles BGW.DoWork
            Dim NoveDoklady As List(Of Guid) = New List(Of Guid)

            ' Reads only the Oid column, through a view filtered by the form's
            ' CriteriaDokladyNestiahnute, instead of loading whole document objects.
            Dim XPV As XpViewSun = New XpViewSun(Uow, GetType(tDokladVe), String.Empty, Okno.CriteriaDokladyNestiahnute)
            XPV.Properties.Add(New ViewProperty("DokladOid", SortDirection.None, "[Oid]", False, True))

            For Each R As ViewRecord In XPV
                NoveDoklady.Add(Guid.Parse(R("DokladOid").ToString()))
            Next

            Dim ZmenaDokladov As Boolean
            ' A different count means a change. With equal counts, any new Oid missing from the
            ' old set does too. For example, old {A,B} and new {A,C} have equal counts, but Except
            ' gives {C}, so the grid is refreshed.
            If Doklady.Count <> NoveDoklady.Count Then
                ZmenaDokladov = True
            Else
                ZmenaDokladov = NoveDoklady.Except(Doklady).Any()
            End If

            If ZmenaDokladov Then
                Doklady.Clear()
                Doklady.AddRange(NoveDoklady)
            End If

            ' The Boolean travels to RunWorkerCompleted through e.Result.
            e.Result = ZmenaDokladov
        End Sub

        Private Sub BGW_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BGW.RunWorkerCompleted
            If CBool(e.Result) Then
                RaiseEventDokladyZmena()
            End If

            ' Does not restart once disposed, so a poll that finishes after Dispose ends the
            ' cycle.
            If Not UzBoloDispose AndAlso Casovac IsNot Nothing Then
                Casovac.Start()
            End If
        End Sub

        Private Sub RaiseEventDokladyZmena()
            RaiseEvent ZmeniliSaData()
        End Sub

        ''' <summary>
        ''' Sets the flag even when called without pDisposing, which stops the completion handler
        ''' from restarting the timer.
        ''' </summary>
        Protected Overridable Sub Dispose(ByVal pDisposing As Boolean)
            If Not UzBoloDispose Then
                If pDisposing Then
                    'Dispose managed state (managed resources).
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

    End Class
#End Region

#Region "Konstruktoor"
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)
        ModulLock = eAplikaciaTyp.Impexn
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ModulLock = eAplikaciaTyp.Impexn
        InitializeComponent()
    End Sub

#End Region

#Region "Parametre"
    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp

#Region "PriznaknaVyfiltrovanie"
    ''' <summary>
    ''' Delivery-note or write-off documents, excluding credit notes.
    ''' </summary>
    Private ReadOnly CriteriaDL As CriteriaOperator = CriteriaOperator.Parse($"(({tDoklad.xDL} = True) Or ({tDoklad.xVyradenyZoSkladu} = True)) And ({tDoklad.xDobropis} = False)")
    Private ReadOnly CriteriaStiahnute As CriteriaOperator = CriteriaOperator.Parse($"{tDoklad.xStiahnutyScanStav} = ?", eStavStiahnutyScan.Uzavrety)
    ''' <summary>
    ''' A document that was never scanned has either the Nedefinovany state or no state at all, so
    ''' both count as not downloaded.
    ''' </summary>
    Private ReadOnly CriteriaNestiahnute As CriteriaOperator = CriteriaOperator.Parse($"({tDoklad.xStiahnutyScanStav} = ?) Or (IsNull({tDoklad.xStiahnutyScanStav}))", eStavStiahnutyScan.Nedefinovany)
    ''' <summary>
    ''' True when any item's stock card lies in a building whose name starts with 'B'.
    ''' </summary>
    Private ReadOnly CriteriaPoziciaB As CriteriaOperator = CriteriaOperator.Parse("[Polozky][StartsWith(SkladKarta.SkladovaPozicia.Budova, 'B')]")

    ''' <summary>
    ''' Returns Nothing when no IČO is configured. Otherwise it keeps documents whose organization
    ''' has a different IČO or none. The configured value is trimmed before comparison.
    ''' </summary>
    Private ReadOnly Property CriteriaPelvinoCZ As CriteriaOperator
        Get
            Dim Crit As CriteriaOperator = Nothing
            'slovnikova hodnota definuje to co nechceme a nie to co chceme (pelvinoSK)!!
            'Ak definovane
            If ADE.Nastavenia.GlobalOasis.IcoPelvinoCZ.IsNotEmpty Then
                Crit = CriteriaOperator.Parse($"(Organizacia.{tOrganizacia.xICO} <> ?) Or (IsNullOrEmpty(Organizacia.{tOrganizacia.xICO}))", ADE.Nastavenia.GlobalOasis.IcoPelvinoCZ.Trim())
            End If
            Return Crit
        End Get
    End Property

    Public ReadOnly Property CriteriaDokladyVsetky As CriteriaOperator
        Get
            ' When CriteriaPelvinoCZ is Nothing, DevExpress's And operator drops that operand and
            ' the other conditions still apply.
            Return CriteriaDL And CriteriaPelvinoCZ
        End Get
    End Property

    ''' <summary>
    ''' The refresher polls with this filter.
    ''' </summary>
    Public ReadOnly Property CriteriaDokladyNestiahnute As CriteriaOperator
        Get
            Return CriteriaDL And CriteriaPelvinoCZ And CriteriaNestiahnute And CriteriaPoziciaB
        End Get
    End Property

    Public ReadOnly Property CriteriaDokladyStiahnute As CriteriaOperator
        Get
            Return CriteriaDL And CriteriaPelvinoCZ And CriteriaStiahnute And CriteriaPoziciaB
        End Get
    End Property
#End Region

#End Region

#Region "Vlastnosti"
    Private ReadOnly Property ADE() As AplikaciaDataSelnerix
        Get
            Return CType(AplikaciaData, AplikaciaDataSelnerix)
        End Get
    End Property
#End Region

#Region "Udalosti"
    Private WithEvents Refresher As RefreshDataPelvino

    ''' <summary>
    ''' Builds its own unit of work for the grid source. The item panel flags make the child grid
    ''' read-only and turn off new, delete and double-click actions.
    ''' </summary>
    Private Sub GridPelvinoVE_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub

        Dim XpSourceVyskladnenie As XPServerCollectionSourceSun

        Dim Uow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(AplikaciaData)
        XpSourceVyskladnenie = New XPServerCollectionSourceSun(Uow, GetType(tDokladVE))

        uPanelGridPolozky.NechcemOznacX = True 'Explicitne nastavene
        uPanelGridPolozky.NovyDisabled = True 'Explicitne nastavene
        uPanelGridPolozky.VymazDisabled = True 'Explicitne nastavene
        uPanelGridPolozky.VypniEdit = True 'Explicitne nastavene
        uPanelGridPolozky.NechcemNovyDvojklik = True 'Explicitne nastavene
        uPanelGridPolozky.NieBaseGridDvojklik = True 'Explicitne nastavene

        Me.UPanelGridVE.DC_Postfix = "PelvinoDORRATIX_VE"
        ' The parent panel must be initialised before the child, because the child attaches to it
        ' through the "Polozky" collection.
        Me.UPanelGridVE.InitAsParent(XpSourceVyskladnenie, GetType(EditVE), AplikaciaWin, False, False)

        uPanelGridPolozky.InitAsChildPanel(Me.UPanelGridVE, "Polozky", Nothing, AplikaciaWin, False, False)

        ' Po BaseInit - gridview existuje
        InicializaciaDesign()

        ' Polls every 1000 ms.
        Refresher = New RefreshDataPelvino(Me, ADE, 1000)
        Refresher.Spustit()
    End Sub
    ''' <summary>
    ''' Disposing here stops the polling once the window handle is gone.
    ''' </summary>
    Private Sub GridPelvinoVE_HandleDestroyed(sender As Object, e As EventArgs) Handles MyBase.HandleDestroyed
        Refresher.Dispose()
    End Sub
    Private Sub Refresher_DokladyZmena() Handles Refresher.ZmeniliSaData
        'Refresh
        UPanelGridVE.RefreshGrid()
        ' After a reload the grid selects the first row, so the QR code is recomputed for that
        ' document.
        UPanelGridVE.GridView.MoveFirst()
        AktualizujQR()
    End Sub

    Private Sub UPanelGridVE_RefreshChildData() Handles UPanelGridVE.RefreshChildData
        AktualizujQR()
    End Sub
#End Region
#Region "Procedury"
    ''' <summary>
    ''' Sorts by DatumV ascending, replacing any existing sort. BeginUpdate and EndUpdate make the
    ''' grid apply the change once. Nothing happens when the column does not exist.
    ''' </summary>
    Private Sub InicializaciaDesign()
        ' Po BaseInit - gridview existuje
        Dim Col As DevExpress.XtraGrid.Columns.GridColumn = UPanelGridVE.GridView.Columns.Item("DatumV")
        If Col IsNot Nothing Then
            UPanelGridVE.GridControl.BeginUpdate()
            UPanelGridVE.GridView.ClearSorting()
            Col.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            UPanelGridVE.GridControl.EndUpdate()
        End If
    End Sub
    ''' <summary>
    ''' With no current document the barcode text is cleared and its layout item hidden. Otherwise
    ''' the barcode shows that document's scan number.
    ''' </summary>
    Private Sub AktualizujQR()
        If UPanelGridVE.EditDoklad Is Nothing Then
            BarCodeControlVE.Text = String.Empty
            BLayoutControlItemQR.ContentVisible = False
        Else
            BarCodeControlVE.Text = UPanelGridVE.EditDoklad.CisloDokladuPreScanSPDLB
            BLayoutControlItemQR.ContentVisible = True
        End If
    End Sub
#End Region

End Class
End Namespace
