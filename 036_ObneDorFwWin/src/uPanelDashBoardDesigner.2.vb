' Hosts a dashboard designer that loads a dashboard definition from a file, feeds it data from
' either an SQL helper or an XPO helper, and writes changes back to that same file.
' uPanelReportInit uses SQLdata to choose LoadSQL or LoadXML. Both build a Dashboard, let the
' matching helper fill it, and pass it to DaDesignerInit, which attaches item hooks and loads the
' layout. SQLdata and the helpers must be set before init, because DataLoading reads them again
' each time a data source is requested. Item and collection hooks give newly added numeric data
' items a default number format, deferred through BeginInvoke.
Imports System
Imports System.IO
Imports System.Resources
Imports System.Windows.Forms

Imports DevExpress.DashboardCommon
Imports DevExpress.DashboardWin
Imports DevExpress.DashboardWin.Bars
Imports DevExpress.DataAccess
Imports System.IO.Path

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class uPanelDashBoardDesigner
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents ConvertToFilterElementsBaseBarItem4 As DevExpress.DashboardWin.Bars.ConvertToFilterElementsBaseBarItem
    Friend WithEvents ConvertToComboBoxBarItem7 As DevExpress.DashboardWin.Bars.ConvertToComboBoxBarItem
    Friend WithEvents ConvertToListBoxBarItem7 As DevExpress.DashboardWin.Bars.ConvertToListBoxBarItem
    Friend WithEvents ConvertToTreeViewBarItem7 As DevExpress.DashboardWin.Bars.ConvertToTreeViewBarItem
    Friend WithEvents ConvertToBoundImageBarItem4 As DevExpress.DashboardWin.Bars.ConvertToBoundImageBarItem
    Friend WithEvents ConvertToTextBoxBarItem4 As DevExpress.DashboardWin.Bars.ConvertToTextBoxBarItem

    ''' <summary>
    ''' Only the helper that matches SQLdata is used, both for filling the dashboard and for
    ''' answering DataLoading, so that helper must be assigned before uPanelReportInit runs.
    ''' </summary>
    Public oDashboardXpoDataHelper As DashboardXpoDataHelper
    Public oDashboardSQLDataHelper As DashboardSQLDataHelper
    Public Property oAplikaciaData As AplikaciaData
    Public Property oAplikaciaWin As AplikaciaWin

    Public SpravcaRozlozeni As SpravcaRozlozeniDashboard
    Public oDashBoardhelper As DashboardHelper
    ''' <summary>
    ''' Keeps the folder and extension and puts "_lay" before the extension, so a file named rep.xml
    ''' in folder d becomes rep_lay.xml in d, with Retazce.AddBs joining the folder and the name.
    ''' </summary>
    Public Function dajFileLaoutName(ByVal fname As String) As String
        Dim oFileinfo As New FileInfo(fname)
        dajFileLaoutName = Retazce.AddBs(oFileinfo.DirectoryName) & oFileinfo.Name.Replace(oFileinfo.Extension, "") & "_lay" & oFileinfo.Extension
    End Function
    ''' <summary>
    ''' Every load and save path uses this file, so Save and SaveAs both overwrite it.
    ''' </summary>
    Public nazov_SNX_file As String

    ''' <summary>
    ''' LoadAsIs makes object data sources load as stored in the file. An empty or Nothing path
    ''' loads nothing and leaves nazov_SNX_file unchanged.
    ''' </summary>
    Public Sub uPanelReportInit(ByVal pnazov_SNX_file As String)
        DashboardDesigner1.DataSourceOptions.ObjectDataSourceLoadingBehavior = DocumentLoadingBehavior.LoadAsIs

        If Not String.IsNullOrEmpty(pnazov_SNX_file) Then
            nazov_SNX_file = pnazov_SNX_file
            If SQLdata Then
                LoadSQL(nazov_SNX_file)
            Else
                LoadXML(nazov_SNX_file)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Read at init and again on every DataLoading, so changing it after loading switches which
    ''' helper supplies the data.
    ''' </summary>
    Public SQLdata As Boolean
    ''' <summary>
    ''' The SQL helper fills the new dashboard directly, and then the designer is set up the same
    ''' way as on the XML path.
    ''' </summary>
    Public Sub LoadSQL(AktualnyXmlSubor As String)
        Dim lDashboard As New Dashboard

        Dim xfile As String = ObneDor.Fw.Win.SpravcaRozlozeni.GetLDS_FileName(AktualnyXmlSubor)

        oDashboardSQLDataHelper.NaplnControl(lDashboard)

        Call DaDesignerInit(AktualnyXmlSubor, lDashboard)

    End Sub

    ''' <summary>
    ''' The dashboard is assigned before the handler is attached, so the hook sits on this
    ''' dashboard's Items collection. ActionOnClose Save makes closing the designer save through
    ''' dashboardDesigner1_DashboardSaving.
    ''' </summary>
    Private Sub DaDesignerInit(AktualnyXmlSubor As String, lDashboard As Dashboard)
        DashboardDesigner1.Dashboard = lDashboard

        AddHandler DashboardDesigner1.Dashboard.Items.BeforeItemAdded, AddressOf Me.Items_BeforeItemAdded

        oDashBoardhelper.LoadFromXml(DashboardDesigner1, AktualnyXmlSubor)
        DashboardDesigner1.Show()

        DashboardDesigner1.ActionOnClose = DashboardActionOnClose.Save
    End Sub

    ''' <summary>
    ''' The data-source file derived from the dashboard path is loaded first, so NaplnControl has
    ''' data sources to place into the dashboard.
    ''' </summary>
    Public Sub LoadXML(AktualnyXmlSubor As String)
        Dim lDashboard As New Dashboard

        Dim xfile As String = ObneDor.Fw.Win.SpravcaRozlozeni.GetLDS_FileName(AktualnyXmlSubor)

        oDashboardXpoDataHelper.NacitajDataSource(xfile)

        oDashboardXpoDataHelper.NaplnControl(lDashboard)

        Call DaDesignerInit(AktualnyXmlSubor, lDashboard)

    End Sub
    ''' <summary>
    ''' Writes to the file only when the designer reports changes and the user confirms the prompt.
    ''' Otherwise the changes are discarded without saving.
    ''' </summary>
    Public Sub CloseAndSave()
        If DashboardDesigner1.IsDashboardModified Then
            If Info.Yn(My.Resources.Uložiť_vykonané_zmeny) Then
                oDashBoardhelper.SaveToXml(DashboardDesigner1, Me.nazov_SNX_file)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hands the designer the data object registered under the requested name in the active helper.
    ''' A name that is not registered leaves e.Data unset.
    ''' </summary>
    Private Sub DashboardViewer1_DataLoading(sender As Object, e As DataLoadingEventArgs) Handles DashboardDesigner1.DataLoading
        If SQLdata Then
            If oDashboardSQLDataHelper.ZoznamDataSource.ContainsKey(e.DataSourceName) Then
                e.Data = oDashboardSQLDataHelper.ZoznamDataSource(e.DataSourceName).DataSource
            End If
        Else
            If oDashboardXpoDataHelper.ZoznamDataSource.ContainsKey(e.DataSourceName) Then
                e.Data = oDashboardXpoDataHelper.ZoznamDataSource(e.DataSourceName).DataSource
            End If
        End If

    End Sub

    Private Sub BarButtonItemSAVESun_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FileSaveBarItem1.ItemClick
        oDashBoardhelper.SaveToXml(DashboardDesigner1, Me.nazov_SNX_file)
    End Sub

    ''' <summary>
    ''' Save and SaveAs both write to nazov_SNX_file, so SaveAs never asks for a new path. Handled
    ''' suppresses the designer's own saving, and Saved reports success for SaveAs. Any other
    ''' command falls through to default handling.
    ''' </summary>
    Private Sub dashboardDesigner1_DashboardSaving(sender As Object, e As DevExpress.DashboardWin.DashboardSavingEventArgs) Handles DashboardDesigner1.DashboardSaving
        If (e.Command = DashboardSaveCommand.Save) Then
            oDashBoardhelper.SaveToXml(DashboardDesigner1, Me.nazov_SNX_file)
            e.Handled = True
        End If
        If (e.Command = DashboardSaveCommand.SaveAs) Then
            oDashBoardhelper.SaveToXml(DashboardDesigner1, Me.nazov_SNX_file)
            e.Handled = True
            e.Saved = True
        End If

    End Sub

    ''' <summary>
    ''' Catches items added after the dashboard is loaded, so they get the same format hooks as
    ''' items that were loaded.
    ''' </summary>
    Private Sub Items_BeforeItemAdded(ByVal sender As Object, ByVal e As DevExpress.DataAccess.NotifyingCollectionBeforeItemAddedEventArgs(Of DevExpress.DashboardCommon.DashboardItem))
        ProcessItem(e.Item)
    End Sub
    ''' <summary>
    ''' Items already in the loaded dashboard never pass through BeforeItemAdded, so they are hooked
    ''' here.
    ''' </summary>
    Private Sub DashboardDesigner1_DashboardLoaded(sender As Object, e As DashboardLoadedEventArgs) Handles DashboardDesigner1.DashboardLoaded
        For Each item In DashboardDesigner1.Dashboard.Items

            ProcessItem(item)
        Next
    End Sub

    ''' <summary>
    ''' Hooks only the collections whose new entries should be formatted. Data items that already
    ''' exist in an item are not reformatted, only ones added later. Pie and pivot items use
    ''' separate handlers that have identical bodies.
    ''' </summary>
    Public Sub ProcessItem(item As DevExpress.DashboardCommon.DashboardItem)
        Dim chart = TryCast(item, ChartDashboardItem)
        If chart IsNot Nothing Then
            AddHandler chart.Panes.BeforeItemAdded, AddressOf Panes_BeforeItemAdded
        End If

        Dim grid = TryCast(item, GridDashboardItem)
        If grid IsNot Nothing Then
            AddHandler grid.Columns.CollectionChanged, AddressOf Columns_CollectionChanged
        End If

        Dim card = TryCast(item, CardDashboardItem)
        If card IsNot Nothing Then
            AddHandler card.Cards.CollectionChanged, AddressOf Cards_CollectionChanged
        End If

        Dim piePivot = TryCast(item, PieDashboardItem)
        If piePivot IsNot Nothing Then
            AddHandler piePivot.Values.CollectionChanged, AddressOf Values_CollectionChanged
        End If
        Dim pivot = TryCast(item, PivotDashboardItem)
        If pivot IsNot Nothing Then
            AddHandler pivot.Values.CollectionChanged, AddressOf Values_CollectionChanged1
        End If
    End Sub

    ''' <summary>
    ''' A pane has no series yet when it is added, so its Series collection is hooked for later
    ''' additions.
    ''' </summary>
    Private Sub Panes_BeforeItemAdded(sender As Object, e As NotifyingCollectionBeforeItemAddedEventArgs(Of ChartPane))
        AddHandler e.Item.Series.BeforeItemAdded, AddressOf Series_BeforeItemAdded
    End Sub

    ''' <summary>
    ''' BeforeItemAdded fires before the series is in the collection. BeginInvoke moves SetFormat
    ''' onto the UI message loop, after the add completes. Series that are not SimpleSeries are left
    ''' unformatted.
    ''' </summary>
    Private Sub Series_BeforeItemAdded(sender As Object, e As NotifyingCollectionBeforeItemAddedEventArgs(Of ChartSeries))
        Dim simpleSeries As SimpleSeries
        simpleSeries = TryCast(e.Item, SimpleSeries)
        Me.BeginInvoke(New MethodInvoker(Sub()
                                             If (simpleSeries IsNot Nothing) Then
                                                 SetFormat(simpleSeries.Value)
                                             End If
                                         End Sub))
    End Sub

    ''' <summary>
    ''' Each added column is formatted separately. A dimension column formats its Dimension and a
    ''' measure column formats its Measure; any other column type is skipped.
    ''' </summary>
    Private Sub Columns_CollectionChanged(sender As Object, e As NotifyingCollectionChangedEventArgs(Of GridColumnBase))
        For Each column As GridColumnBase In e.AddedItems
            Me.BeginInvoke(New MethodInvoker(Sub()
                                                 Dim dimension As GridDimensionColumn
                                                 dimension = TryCast(column, GridDimensionColumn)
                                                 If (dimension IsNot Nothing) Then
                                                     SetFormat(dimension.Dimension)
                                                 End If
                                                 Dim measure As GridMeasureColumn
                                                 measure = TryCast(column, GridMeasureColumn)
                                                 If (measure IsNot Nothing) Then
                                                     SetFormat(measure.Measure)
                                                 End If
                                             End Sub))
        Next column
    End Sub

    ''' <summary>
    ''' Formats both the actual and the target value. SetFormat ignores Nothing, so a card without a
    ''' target is fine.
    ''' </summary>
    Private Sub Cards_CollectionChanged(sender As Object, e As NotifyingCollectionChangedEventArgs(Of Card))
        For Each card As Card In e.AddedItems
            Me.BeginInvoke(New MethodInvoker(Sub()
                                                 SetFormat(card.ActualValue)
                                                 SetFormat(card.TargetValue)
                                             End Sub))
        Next card
    End Sub
    Private Sub Values_CollectionChanged(sender As Object, e As NotifyingCollectionChangedEventArgs(Of Measure))
        For Each measure As Measure In e.AddedItems
            Me.BeginInvoke(New MethodInvoker(Sub()
                                                 SetFormat(measure)
                                             End Sub))
        Next measure
    End Sub
    Private Sub Values_CollectionChanged1(sender As Object, e As NotifyingCollectionChangedEventArgs(Of Measure))
        For Each measure As Measure In e.AddedItems
            Me.BeginInvoke(New MethodInvoker(Sub()
                                                 SetFormat(measure)
                                             End Sub))
        Next measure
    End Sub
    ''' <summary>
    ''' Every non-null item gets the Number type and the Ones unit, whatever its field type, and
    ''' Nothing is ignored. A Double or Decimal field also gets group separators. A Short, Integer
    ''' or Long field gets precision 0, so a Long field shows no decimals. Other types, such as
    ''' String, get only the first two settings.
    ''' </summary>
    Private Sub SetFormat(mColumn As DataItem)
        If (mColumn IsNot Nothing) Then
            mColumn.NumericFormat.FormatType = DataItemNumericFormatType.Number
            mColumn.NumericFormat.Unit = DataItemNumericUnit.Ones
            If (mColumn.DataSourceFieldType Is GetType(Double) Or mColumn.DataSourceFieldType Is GetType(Decimal)) Then
                mColumn.NumericFormat.IncludeGroupSeparator = True
            ElseIf (mColumn.DataSourceFieldType Is GetType(Short) Or mColumn.DataSourceFieldType Is GetType(Integer) Or mColumn.DataSourceFieldType Is GetType(Long)) Then
                mColumn.NumericFormat.Unit = DataItemNumericUnit.Ones
                mColumn.NumericFormat.Precision = 0
            End If
        End If
    End Sub


End Class
