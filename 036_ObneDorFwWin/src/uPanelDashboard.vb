' Hosts a DevExpress DashboardViewer that shows dashboard layouts stored as XML files. The data
' comes from one of two helpers: the SQL helper when SQLdata is set, otherwise the XPO helper.
' uPanelReportInit must run first, because it creates the layout manager SpravcaRozlozeni that
' LoadXML, LoadSQL, the designer button and CloseAndSave all use. Loading builds a new Dashboard,
' lets the chosen helper register its data sources, then applies the XML layout. DataLoading later
' hands each named source its data from the helper. The designer button saves the layout, edits it
' in a dialog and reloads it.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.DashboardWin
Imports DevExpress.DashboardCommon
Imports System.IO
Imports ObneDor.Fw.Base

Public Class uPanelDashboard

    Implements IPanelRozlozenia
    Public oDashboardHelper As New DashboardHelper
    Private PomObj As New OdkladaciObjektDashBoard
    Private SaveCursor As Cursor
    Public ReportDefinitionSaved As Boolean = False
    Public oDashboardXpoDataHelper As DashboardXpoDataHelper
    Public oDashboardSQLDataHelper As DashboardSQLDataHelper

    Public Property NazovPracovnehoPrvku As String Implements IPanelRozlozenia.NazovPracovnehoPrvku
    Public Property oAplikaciaData As Fw.Data.AplikaciaData
    Public Property oAplikaciaWin As AplikaciaWin
    Public IsModified As Boolean
    Public SpravcaRozlozeni As SpravcaRozlozeniDashboard
    Public AkySuborLoad As String
    Public RobimVlastny As Boolean = False
    Public WithEvents RptDesignerBar As DevExpress.XtraReports.UserDesigner.XRDesignFormEx
    ''' <summary>
    ''' Chooses the data helper for every load, designer and DataLoading path, and also drives BI
    ''' and PrefixUserDir.
    ''' </summary>
    Public SQLdata As Boolean = False
    ''' <summary>
    ''' Set only when LoadSQL fails to apply a layout; CloseAndSave then skips writing the layout
    ''' and the selected value back.
    ''' </summary>
    Private ChybaLoad As Boolean = False
    Public ReadOnly Property BI As Boolean

        Get
            Return SQLdata

        End Get
    End Property

    Public ReadOnly Property lparenform As Form

        Get
            Return Me.ParentForm

        End Get

    End Property

    Public ReadOnly Property BarManager As DevExpress.XtraBars.BarManager Implements IPanelRozlozenia.BarManager

        Get
            Return BarManager1

        End Get

    End Property

    Public ReadOnly Property lpanelName As String

        Get
            Return Me.Name

        End Get

    End Property

    ''' <summary>
    ''' Must run before any load, since LoadXML and LoadSQL call GetLDS_FileName on the manager
    ''' created here; the wait message brackets the lookup setup.
    ''' </summary>
    Public Sub uPanelReportInit(Optional ByVal ZOpisu As Boolean = False)

        ' Object data sources in a loaded dashboard are kept as stored in the file.
        DashboardViewer1.DataSourceOptions.ObjectDataSourceLoadingBehavior = DevExpress.DataAccess.DocumentLoadingBehavior.LoadAsIs

        Me.SpravcaRozlozeni = New SpravcaRozlozeniDashBoard(Me)
        If BI Then Me.SpravcaRozlozeni.SpecialnyDefaultNazov = True

        Me.SpravcaRozlozeni.RobimVlastny = RobimVlastny
        ' In RobimVlastny mode the manager's default path type switches to VzdanyUzivatel.
        If Me.SpravcaRozlozeni.RobimVlastny Then Me.SpravcaRozlozeni.TypDefaultCesty = Base.Cesty.eTypDefault.VzdanyUzivatel

        Call Info.Cakaj(True, My.Resources.Nastavujem_polia)

        Me.SpravcaRozlozeni.NastavLookUpRozlozeni(Me.RepositoryItemLookUpEditRepx, Me.BarEditLookupRepx)
        ' The add-data-source button works only through the XPO helper, so it is hidden in SQL
        ' mode.
        If Me.SQLdata Then BarButtonItemAddDS.Visibility = BarItemVisibility.Never

        Me.IsModified = False

        Call Info.Cakaj(False, "Pracujem")

    End Sub

    ''' <summary>
    ''' True for any name holding a backslash, e.g. "a\b.xml", and false for a bare "b.xml".
    ''' </summary>
    Private Function HasPath(reportFile As String) As Boolean
        Return reportFile.Contains("\")
    End Function

    Public Sub SaveControls(ByVal AkySubor As String)

        Dim up As Boolean

    End Sub

    Public Sub RestoreControls(ByVal AkySubor As String)
        Dim up, uaa As Boolean

    End Sub

    Public Sub CloseAndSave()

        If Not Me.ChybaLoad Then
            SpravcaRozlozeni.SaveToXml(SpravcaRozlozeni.AktualnyXmlSubor, True)
            Me.SpravcaRozlozeni.SavetoVybranuHodnotu()

        End If

    End Sub

    Private Sub BarButtonEdit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonNavrhar.ItemClick

        Dim ZoDisku As Boolean = False

        If Me.SpravcaRozlozeni Is Nothing Then
            ZoDisku = True
        Else
            ' The designer opens only if PreverSuborReadOnly returns True for the current layout
            ' file; with no manager yet, ZoDisku is True but the blocks below do nothing beyond
            ' the wait cursor and message.
            ZoDisku = SpravcaRozlozeni.PreverSuborReadOnly(Me.SpravcaRozlozeni.AktualnyXmlSubor)

        End If

        If ZoDisku Then

            SaveCursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            Call Info.Cakaj(True, My.Resources.Otvára_sa_návrhár_zostáv)
            If Not Me.SpravcaRozlozeni Is Nothing Then
                ' Writes the viewer's current layout to the file first, so the designer edits what
                ' is on screen.
                oDashboardHelper.SaveToXml(Me.DashboardViewer1, Me.SpravcaRozlozeni.AktualnyXmlSubor)
                Dim DashDesigner As DashDesigner
                If SQLdata Then

                    DashDesigner = New DashDesigner(Me.oAplikaciaWin, Me.oDashboardSQLDataHelper, Me.SpravcaRozlozeni.AktualnyXmlSubor, oDashboardHelper)
                Else
                    DashDesigner = New DashDesigner(Me.oAplikaciaWin, Me.oDashboardXpoDataHelper, Me.SpravcaRozlozeni.AktualnyXmlSubor, oDashboardHelper)
                End If

                DashDesigner.ShowDialog()
            End If
            If Not Me.SpravcaRozlozeni Is Nothing Then

                ' Same order as LoadXML: the helper fills a new Dashboard's data sources before
                ' the edited XML layout, which refers to them, is applied.
                Dim NovyDashBoard As New Dashboard
                If SQLdata Then
                    oDashboardSQLDataHelper.NaplnControl(NovyDashBoard)

                Else
                    oDashboardXpoDataHelper.NaplnControl(NovyDashBoard)
                End If
                Me.DashboardViewer1.Dashboard = NovyDashBoard
                oDashboardHelper.LoadFromXml(Me.DashboardViewer1, Me.SpravcaRozlozeni.AktualnyXmlSubor)
            End If
            Me.ReportDefinitionSaved = False
            ' Resets the process working directory to the application folder, so later relative
            ' paths resolve from there.
            Directory.SetCurrentDirectory(Application.StartupPath)

        End If

    End Sub

    ''' <summary>
    ''' Supplies data per source by name from the active helper's ZoznamDataSource; a name missing
    ''' from the dictionary leaves e.Data untouched.
    ''' </summary>
    Private Sub DashboardViewer1_DataLoading(sender As Object, e As DataLoadingEventArgs) Handles DashboardViewer1.DataLoading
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

    Private Sub BarButtonItemAddDS_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAddDS.ItemClick
        Me.oDashboardXpoDataHelper.ShowEditDataSource()
        ' Reloads the file last loaded by LoadXML, so the edited data sources are rebuilt and the
        ' layout is reapplied to them.
        LoadXML(AkySuborLoad)
    End Sub

    ''' <summary>
    ''' Unlike LoadXML, the dashboard is attached to the viewer before the SQL helper fills it. A
    ''' layout error is caught, shown to the user and recorded in ChybaLoad, and the viewer is still
    ''' shown.
    ''' </summary>
    Public Sub LoadSQL(AktualnyXmlSubor As String)
        Me.DashboardViewer1.EnableWaitForm = True

        Dim dash As New Dashboard

        Dim DashboardDataSourceFileNamePOM As String = SpravcaRozlozeni.GetLDS_FileName(AktualnyXmlSubor)

        Me.DashboardViewer1.Dashboard = dash
        oDashboardSQLDataHelper.NaplnControl(dash)
        Try
            oDashboardHelper.LoadFromXml(Me.DashboardViewer1, AktualnyXmlSubor)

        Catch ex As Exception
            Call Info.Zakaz({My.Resources.BiDashboardChybaNacitania, ex.Message})
            ChybaLoad = True

        End Try
        AkySuborLoad = AktualnyXmlSubor
        Me.DashboardViewer1.Show()



    End Sub


    ''' <summary>
    ''' The data-source file name is derived from the layout file, loaded by the XPO helper into a
    ''' fresh dashboard, and only then is the layout applied; exceptions here are not caught.
    ''' </summary>
    Public Sub LoadXML(AktualnyXmlSubor As String)

        Dim dash As New Dashboard
        Me.DashboardViewer1.EnableWaitForm = True

        Dim DashboardDataSourceFileNamePOM As String = SpravcaRozlozeni.GetLDS_FileName(AktualnyXmlSubor)
        oDashboardXpoDataHelper.NacitajDataSource(DashboardDataSourceFileNamePOM)

        oDashboardXpoDataHelper.NaplnControl(dash)
        Me.DashboardViewer1.Dashboard = dash

        oDashboardHelper.LoadFromXml(Me.DashboardViewer1, AktualnyXmlSubor)
        AkySuborLoad = AktualnyXmlSubor
        Me.DashboardViewer1.Show()

    End Sub

    Private Sub DashboardViewer1_DashboardItemControlCreated(sender As Object, e As DashboardItemControlEventArgs) Handles DashboardViewer1.DashboardItemControlCreated
        If e.PivotGridControl IsNot Nothing Then
            ' Fits pivot columns when the control is created and again after each update, so
            ' widths follow the current data.
            e.PivotGridControl.BestFit()
        End If

    End Sub

    Private Sub DashboardViewer1_DashboardItemControlUpdated(sender As Object, e As DashboardItemControlEventArgs) Handles DashboardViewer1.DashboardItemControlUpdated
        If e.PivotGridControl IsNot Nothing Then
            e.PivotGridControl.BestFit()
        End If
    End Sub

    Private Sub DashboardViewer1_MasterFilterDefaultValues(sender As Object, e As MasterFilterDefaultValuesEventArgs) Handles DashboardViewer1.MasterFilterDefaultValues
    End Sub

    Private Sub DashboardViewer1_MasterFilterSet(sender As Object, e As MasterFilterSetEventArgs) Handles DashboardViewer1.MasterFilterSet
    End Sub

    Private Sub DashboardViewer1_MasterFilterCleared(sender As Object, e As MasterFilterClearedEventArgs) Handles DashboardViewer1.MasterFilterCleared
    End Sub

    Public ReadOnly Property PrefixUserDir As String Implements IPanelRozlozenia.PrefixUserDir
        Get
            ' "BI" in SQL mode, otherwise an empty prefix.
            Return If(BI, "BI", "")
        End Get
    End Property

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Does nothing in XPO mode, where no SQL helper is set.
        If oDashboardSQLDataHelper Is Nothing Then Return
        oDashboardSQLDataHelper.obnovSqlData(oAplikaciaData)
        ' After the SQL helper refreshes its data, ReloadData makes the viewer request data again,
        ' which the DataLoading handler serves from the helper.
        Me.DashboardViewer1.ReloadData()
    End Sub
End Class
