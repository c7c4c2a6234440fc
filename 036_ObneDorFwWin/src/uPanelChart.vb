' Charts a collection taken from the row focused in a parent grid panel. InitAsGridChild puts the
' panel in child mode and stores the collection member name. It then binds the chart to that row's
' collection, builds one series from the argument and value member names, and registers the panel
' with its parent. A key routed through ProcessCmdKey moves the chart on to the next view type
' that it accepts.
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraCharts

Public Class uPanelChart
    Inherits bPanelData

    Public Sub New()
        MyBase.New
        InitializeComponent()
        Me.Rezim = ePanelRezim.Nedefinovany
    End Sub

    Public Rezim As ePanelRezim

    Protected oApplikaciaWin As AplikaciaWin

    Private CollectionMember As String
    Private MenoArgumentDataMember As String
    Private MenoValueDataMember As String
    Private AktualnyViewType As DevExpress.XtraCharts.ViewType = DevExpress.XtraCharts.ViewType.Bar

    Public Sub InitAsGridChild(ByVal lParentPanel As uPanelGrid, ByVal lCollectionMember As String, _
                               ByVal ArgumentDataMember As String, ByVal ValueDataMember As String, ByVal lViewType As ViewType, ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        Rezim = ePanelRezim.ChildPanel
        ' This must be set before ConnectPanelDataSource runs, because that method reads the
        ' collection from the focused row by this name.
        CollectionMember = lCollectionMember
        Me.ParentPanel = lParentPanel
        Me.ConnectPanelDataSource(lParentPanel)
        Me.InitializeChart(ArgumentDataMember, ValueDataMember, lViewType)

        ' The Contains check keeps the parent's list free of duplicates if the panel is
        ' initialized more than once.
        If Not ParentPanel.ChildPanels.Contains(Me) Then
            ParentPanel.ChildPanels.Add(Me)
        End If
        oApplikaciaWin = lAplikaciaWin
    End Sub

    Public Overridable Sub InitAsChildEdit(ByVal lEditObject As Object, ByRef lEditCollection As Object, ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        Me.Rezim = ePanelRezim.ChildEdit
        oApplikaciaWin = lAplikaciaWin
    End Sub

    Public Overridable Sub AddDataBindings(ByVal MainCollection As Object)
    End Sub

    Public Overrides Sub ConnectPanelDataSource(ByVal PanelGrid As uPanelGrid)
        Dim RowObject As XPObjectObneDor = PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView)
        ' When no row is focused, the chart keeps its previous DataSource.
        If Not RowObject Is Nothing Then
            Me.BChartControl1.DataSource = RowObject.GetMemberValue(CollectionMember)
        End If
        RowObject = Nothing
    End Sub

    Public Overridable Sub InitializeChart(ByVal ArgumentDataMember As String, ByVal ValueDataMember As String, ByVal lViewType As ViewType)
        MenoArgumentDataMember = ArgumentDataMember
        MenoValueDataMember = ValueDataMember
        Me.NastavViewType(lViewType)
    End Sub

    Private Sub NastavViewType(ByVal pViewType As DevExpress.XtraCharts.ViewType)
        Dim S1 As New DevExpress.XtraCharts.Series("series1", pViewType)
        S1.ArgumentDataMember = MenoArgumentDataMember
        S1.ValueDataMembers.AddRange(New String() {MenoValueDataMember})
        S1.ShowInLegend = False

        ' Clearing first means the chart always holds exactly one series.
        Me.BChartControl1.Series.Clear()
        Me.BChartControl1.Series.AddRange(New DevExpress.XtraCharts.Series() {S1})

        Me.AktualnyViewType = pViewType
    End Sub

    Private Sub PrepniNaDalsiViewType()
        Dim allViews = [Enum].GetValues(GetType(ViewType)).Cast(Of DevExpress.XtraCharts.ViewType)().ToArray()
        Dim index As Integer = Array.IndexOf(allViews, Me.AktualnyViewType)

        ' The search starts after the current type and wraps around. For example, with index 3
        ' among 10 values, i=7 gives (3+7) Mod 10 = 0, which is the first type; at i=10 it comes
        ' back to the current type.
        For i As Integer = 1 To allViews.Length
            Dim dalsi = allViews((index + i) Mod allViews.Length)
            Try
                Me.NastavViewType(dalsi)
            Catch
                Continue For
            End Try
            Exit For
        Next
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        AplikaciaWin.WaitCursorStart()

        Me.PrepniNaDalsiViewType()

        AplikaciaWin.WaitCursorEnd()
        ' Returning True marks the key as handled, so it is not processed any further.
        Return True
    End Function

    Public Overrides Sub OnPanelVisibleChanged(ByVal panel As bPanelData)
        ' A panel with no parent does nothing here; otherwise the parent's data refreshes all of
        ' its child panels.
        If Not Me.ParentPanel Is Nothing Then Me.ParentPanel.Data.RefreshChildPanelsData()
    End Sub
End Class
