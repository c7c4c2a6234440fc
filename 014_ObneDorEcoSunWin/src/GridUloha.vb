' Shows task records (tUloha) in a parent grid backed by a server-mode collection, with child
' panels for work, history, attachments and, if licensed, messages that follow the focused task.
' InitData runs on Load. It builds the unit of work and the data source, sets a fixed filter
' chosen by the display mode, and wires the child panels. Installation flags in SpolocneAppData
' switch on read-only mode, an extra filter with a description memo, and a one-minute refresh
' timer. The participants list is reloaded through RefreshChildData, but only while its tab is
' shown.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports ObneDor.EcoSun.Win.EcoSunGlobalWin

Public Class GridUloha
    Inherits bXtraForm
    ''' <summary>
    ''' When True, the Shown handler closes the form as soon as it appears.
    ''' </summary>
    Dim ZakazatPristup As Boolean = False
    ''' <summary>
    ''' The default AllUlohy sets no fixed filter; only the constructor that takes a display mode
    ''' changes it.
    ''' </summary>
    Dim ZobrazNeprecitane As EcoSun.Data.EcoSunGlobal.EnumTypZobrazNeprecitane = EcoSun.Data.EcoSunGlobal.EnumTypZobrazNeprecitane.AllUlohy
    ''' <summary>
    ''' InitData fills this only for the two unread modes. Load appends it to the caption after
    ''' InitData, so that order must stay.
    ''' </summary>
    Dim doplNadpis As String = String.Empty
    ''' <summary>
    ''' These flags track whether the dependent tabs are visible. The child refresh handler does
    ''' nothing while both are False.
    ''' </summary>
    Dim TabStromShow As Boolean = False
    Dim TabUcastShow As Boolean = False

    ''' <summary>
    ''' This overload sets the display mode but never creates the refresh timer.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lZobrazNeprecitane As EcoSun.Data.EcoSunGlobal.EnumTypZobrazNeprecitane)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.ZobrazNeprecitane = lZobrazNeprecitane
    End Sub

    ''' <summary>
    ''' The timer is created only for Nortevik installations; an interval of 60000 ms reloads the
    ''' parent grid once a minute.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        If Me.AplikaciaData.SpolocneAppData.Nortevik Then
            RefreshTimer = New bTimer
            RefreshTimer.Interval = 60000
            RefreshTimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This chains to the single-argument constructor, so the timer rule applies here as well.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    ''' <summary>
    ''' While RefreshPoActivate is False, an activation only sets it. Each later activation, such as
    ''' returning from another window, reloads the task grid.
    ''' </summary>
    Private Sub Grid_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Me.RefreshPoActivate Then
            Me.UPanelGridUloha.RefreshGrid()
        Else
            Me.RefreshPoActivate = True
        End If
    End Sub
    Private Sub GridUloha_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.InitData()

        ' For example, a caption "T" becomes "T  (suffix)", with two spaces before the
        ' parenthesis.
        If Not String.IsNullOrEmpty(doplNadpis) Then
            Me.Text = String.Format("{0}  ({1})", Me.Text, doplNadpis)
        End If

        ' Both flags are evaluated because Or does not short-circuit; DajTextPravnik replaces the
        ' caption of group 7.
        If Me.AplikaciaData.SpolocneAppData.Pravnik Or Me.AplikaciaData.SpolocneAppData.Welnedor Then
            LayoutControlGroup7.Text = CType(Me.AplikaciaData, AplikaciaDataEcoSun).DajTextPravnik(LayoutControlGroup7.Text, MLString.ml_string(2245, "História spisu"))
        End If

    End Sub
    Private Sub GridUloha_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.ZakazatPristup Then
            Me.Close()
        End If
    End Sub
    Private Sub InitData()
        ' Drawing stays suspended for the whole setup and is resumed on the last line of this
        ' method.
        ModuleSuspendDrawing.SuspendDrawing(Me)

        Dim uow = New UnitOfWorkEcoSun(Me.AplikaciaData)

        ''Premenne pre session
        Dim oCriteriaOperator As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        ' AllUlohy and UlohyWithoutVyfakturovane leave the criteria as Nothing, so no fixed filter
        ' is applied. Each unread mode takes its criteria from VratCriteriaPrecitane and adds a
        ' caption suffix.
        Select Case Me.ZobrazNeprecitane
            Case EcoSun.Data.EcoSunGlobal.EnumTypZobrazNeprecitane.AllUlohy
            Case EcoSun.Data.EcoSunGlobal.EnumTypZobrazNeprecitane.UlohyPrec
                oCriteriaOperator = EcoSun.Data.EcoSunGlobal.VratCriteriaPrecitane(Me.ZobrazNeprecitane, Me.AplikaciaData)
                Me.doplNadpis = MLString.ml_string(2298, "neprečítané nové úlohy")
            Case EcoSun.Data.EcoSunGlobal.EnumTypZobrazNeprecitane.UlohyDone
                oCriteriaOperator = EcoSun.Data.EcoSunGlobal.VratCriteriaPrecitane(Me.ZobrazNeprecitane, Me.AplikaciaData)
                Me.doplNadpis = MLString.ml_string(2299, "neprečítané dokončené úlohy")
            Case EcoSun.Data.EcoSunGlobal.EnumTypZobrazNeprecitane.UlohyWithoutVyfakturovane
        End Select

        ' The server-mode source over tUloha on the new unit of work is the parent that every
        ' child panel binds to.
        Dim ServerSourceUlohy As New XPServerCollectionSourceSun(uow, GetType(ObneDor.EcoSun.Data.tUloha))
        Me.UPanelGridUloha.InitAsParent(ServerSourceUlohy, Nothing, Me.AplikaciaWin, False, False)

        Me.InitPanelPrilohy()

        ' Each child panel follows the focused parent row through the named collection property.
        Me.UPanelGridPraca1.InitAsChildPanel(Me.UPanelGridUloha, tUloha.Fields.Prace.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridPraca1.SkryZalozku(Me.AplikaciaData)

        Me.UPanelGridHistoria.InitAsChildPanel(Me.UPanelGridUloha, "Historia", Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridHistoria.SkryZalozku(Me.AplikaciaData)

        ' Without either messaging licence, the messages group is hidden and its panel is never
        ' initialized.
        If Me.AplikaciaData.Licencie.ModCrmSpravy Or Me.AplikaciaData.Licencie.ModProSpravy Then
            Me.UPanelGridSpravy.InitAsChildPanel(Me.UPanelGridUloha, "Spravy", Nothing, Me.AplikaciaWin, False, False)
            Me.UPanelGridSpravy.SkryZalozku(Me.AplikaciaData)
        Else
            Me.grpSpravy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If oCriteriaOperator IsNot Nothing Then
            ServerSourceUlohy.FixedFilterCriteria = oCriteriaOperator
        End If

        ' Not applies to the whole comparison, so this means AldeRix and not a system
        ' administrator. The messages panel is not switched to read-only.
        If Me.AplikaciaData.SpolocneAppData.AldeRix And Not AplikaciaData.IsAdmin = eIsAdmin.SpravcaSystemu Then
            Me.UPanelGridUloha.ZapniLenPrezeranie()
            Me.UPanelGridPraca1.ZapniLenPrezeranie()
            Me.UPanelGridHistoria.ZapniLenPrezeranie()
            Me.PanelGridPrilohy.ZapniLenPrezeranie()
        End If

        If Me.AplikaciaData.SpolocneAppData.Welnedor Then
            ' The Uloha=True condition is combined with any mode filter already set. When that
            ' filter is Nothing, CriteriaOperator.And yields just Uloha=True.
            ServerSourceUlohy.FixedFilterCriteria = CriteriaOperator.And(DevExpress.Data.Filtering.CriteriaOperator.Parse("Uloha=True"), ServerSourceUlohy.FixedFilterCriteria)
            LayoutControlGroup4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' The memo is bound to PopisUlohy and is read-only. frchanged also sets it whenever
            ' the focus moves.
            MemoEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ServerSourceUlohy, "PopisUlohy", True))
            MemoEdit1.Properties.ReadOnly = True
            AddHandler Me.UPanelGridUloha.GridView.FocusedRowChanged, AddressOf frchanged
        End If

        ModuleSuspendDrawing.ResumeDrawing(Me)
    End Sub

    ''' <summary>
    ''' A saved layout whose version differs from the control's current LayoutVersion is dropped,
    ''' and the default layout is restored.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim oVer As String = DirectCast(sender, bLayoutControl).LayoutVersion
        If e.PreviousVersion <> oVer Then
            Me.BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub
    Private Sub RefreshPanels()
        Me.UPanelGridUloha.RefreshGrid()
    End Sub
    Private Sub LayoutControlGroup7_Shown(sender As Object, e As EventArgs) Handles LayoutControlGroup7.Shown
    End Sub
    Private Sub LayoutControlGroup5_Shown(sender As Object, e As EventArgs) Handles LayoutControlGroup5.Shown
        If Me.UPanelGridUloha.PanelLoaded Then
        End If
    End Sub
    Private Sub InitPanelPrilohy()
        Me.PanelGridPrilohy.InitAsChildPanel(Me.UPanelGridUloha, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
        If Me.AplikaciaData.DajViditelnost("CrmModulySchvalovanie") Then
            Me.PanelGridPrilohy.BarCheckItemZobrazitSuvisiace.Checked = True
        End If
    End Sub
    Private Sub LayoutControlGroup10_Shown(sender As Object, e As EventArgs)
        If Me.UPanelGridUloha.PanelLoaded Then
        End If
    End Sub

    Private Sub LayoutControlGroup2_Showing(sender As Object, e As EventArgs)
        TabStromShow = True
        UPanelGridUloha_obnovujemChild()
    End Sub

    ''' <summary>
    ''' This handles the parent panel's RefreshChildData event and is also called when the
    ''' participants tab opens. Only the participants list is reloaded, and only while its tab is
    ''' visible.
    ''' </summary>
    Private Sub UPanelGridUloha_obnovujemChild() Handles UPanelGridUloha.RefreshChildData
        If TabStromShow Or TabUcastShow Then
            Dim oRowHandle As Integer = UPanelGridUloha.GridView.FocusedRowHandle
            ' GetRow returns Nothing for a handle with no data row, for example when the grid is
            ' empty; the next check skips that case.
            Dim oUloha As XPObjectObneDor = DirectCast(UPanelGridUloha.GridView.GetRow(oRowHandle), XPObjectObneDor)
            If oUloha IsNot Nothing Then
                If TabUcastShow Then
                    ' isShown is reset before InitAsParent rebinds the list to the focused task's
                    ' Ucastnici collection.
                    Me.UPanelListViewUcastnici1.isShown = False
                    Me.UPanelListViewUcastnici1.InitAsParent(oUloha, tUloha.Fields.Ucastnici.PropertyName, Nothing, Me.AplikaciaWin)
                End If
            End If
        End If
    End Sub

    Private Sub LayoutControlGroup2_Hidden(sender As Object, e As EventArgs)
        TabStromShow = False
    End Sub

    Private Sub LayoutControlGroup3_Shown(sender As Object, e As EventArgs) Handles LayoutControlGroup3.Shown
        ' Showing the tab reloads it at once, because focus may have changed while the tab was
        ' hidden and the handler skipped it.
        TabUcastShow = True
        UPanelGridUloha_obnovujemChild()
    End Sub

    Private Sub LayoutControlGroup3_Hidden(sender As Object, e As EventArgs) Handles LayoutControlGroup3.Hidden
        TabUcastShow = False
    End Sub

    Private Sub frchanged(sender As Object, e As FocusedRowChangedEventArgs)

        If Me.AplikaciaData.SpolocneAppData.Welnedor Then

            ' Negative handles, such as group or new-item rows, are skipped, so the memo keeps its
            ' previous text.
            If e.FocusedRowHandle >= 0 Then
                MemoEdit1.EditValue = DirectCast(Me.UPanelGridUloha.GridView.GetRow(e.FocusedRowHandle), tUloha).PopisUlohy
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is Nothing unless the single-argument constructor created it, which is why Closing
    ''' checks for it first.
    ''' </summary>
    Dim WithEvents RefreshTimer As Timer

    ''' <summary>
    ''' k timeru
    ''' </summary>
    Private Sub RefreshTimer_Tick(sender As Object, e As EventArgs) Handles RefreshTimer.Tick
        Me.RefreshPanels()
    End Sub

    ''' <summary>
    ''' Stopping and disposing the timer keeps Tick from calling RefreshPanels on a closed form.
    ''' </summary>
    Private Sub GridUloha_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If RefreshTimer IsNot Nothing Then
            RefreshTimer.Stop()
            RefreshTimer.Dispose()
        End If
    End Sub

End Class
