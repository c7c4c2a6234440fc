Imports ObneDor.Fw.Win

Public Class GridKalendarLabel

    'Konštruktor:
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        AddHandler UPanelGridLabels.BeforeDelete, AddressOf UPanelGridLabels_BeforeDelete
        ' These handlers are attached before Load initializes the panel.
        AddHandler UPanelGridLabels.PoInitPanelu, AddressOf UPanelGridLabels_PoInitPanelu
    End Sub

    'Tu sa riešia prenosy parametrov z GridForm-y a ich uloženie do Property GridFormParam a Property RezimFormu
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        'Zavoláme základný konštruktor
        Me.New(lAplikaciaWin)

        'Uložíme do Property
        Me.GridFormParam = lGridFormParametre

        'Uložime RezimFormu 
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    'Oživenie Gridu pri aktivácii okna
    Private Sub Grid_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        'Oživenie Gridu pri aktivácii okna
        If Me.RefreshPoActivate = True Then
            Me.UPanelGridLabels.RefreshGrid()
        Else
            ' The first activation skips the refresh because Load has just filled the grid.
            Me.RefreshPoActivate = True  'Po zobrazení Gridu nastavím premennú na hodnotu True, aby ju upozorňoval na možné potreby Refresh-ovania obsahu pri Activate-ovaní stránky na popredie.
        End If
    End Sub

    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        If Not IsNothing(Me.UPanelGridLabels) Then
            RemoveHandler UPanelGridLabels.BeforeDelete, AddressOf UPanelGridLabels_BeforeDelete
            RemoveHandler UPanelGridLabels.PoInitPanelu, AddressOf UPanelGridLabels_PoInitPanelu
        End If
    End Sub

    Private Sub GridZasah_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim vArchiv As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim vCursor As Cursor
        vCursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        ' This control and storage only supply the default appointment labels.
        Dim vcontrol As New bSchedulerControl, vstorage As New bSchedulerStorage()
        vcontrol.Storage = vstorage

        Dim l As DevExpress.XtraScheduler.AppointmentLabel
        Dim sysLabel As Data.tKalendarLabel
        For i As Integer = 0 To vcontrol.Storage.Appointments.Labels.Count - 1
            l = vcontrol.Storage.Appointments.Labels.GetByIndex(i)
            ' Built-in labels are matched by their position in the default collection, so Id
            ' equals that index; reordering the defaults would pair stored rows with other labels.
            sysLabel = vArchiv.FindObject(Of Data.tKalendarLabel)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Id=?", i))
            ' Existing rows are left untouched, so edited names and colours survive reopening.
            If sysLabel Is Nothing Then
                sysLabel = New Data.tKalendarLabel(vArchiv)
                sysLabel.Id = i
                sysLabel.Original = True
                sysLabel.Popis = l.DisplayName
                sysLabel.Farba = l.Color
            End If
        Next
        ' Commit before building the grid source so the new rows are listed.
        vArchiv.CommitChanges()

        Dim vXPServerCollectionSource As New Fw.Data.XPServerCollectionSourceSun(vArchiv, GetType(Data.tKalendarLabel))
        Me.UPanelGridLabels.InitAsParent(vXPServerCollectionSource, GetType(EditKalendarLabel), Me.AplikaciaWin, False, False)
    End Sub

    Private Sub UPanelGridLabels_PoInitPanelu(ByVal PanelGrid As uPanelGrid)
        PanelGrid.NastavColorRepositoryStlpca("Farba")
    End Sub

    Private Sub UPanelGridLabels_BeforeDelete(ByVal DeleteObject As Fw.Data.XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String))
        ' Only rows created from the defaults have Original set, so only their delete is
        ' cancelled.
        If CType(DeleteObject, Data.tKalendarLabel).Original = True Then
            CancelDelete = True
        End If
    End Sub
End Class
