Public Class PivotForm
    ''' <summary>
    ''' Holds the source passed to the constructor; an instant-feedback source is replaced here by a
    ''' server-mode source before it reaches the panel.
    ''' </summary>
    Dim XpoDataSource As Object
    ''' <summary>
    ''' Must be set by the caller before the form loads, since Load copies it into the panel.
    ''' </summary>
    Public BiStlpce As DevExpress.Xpo.XPCollection(Of ObneDor.Fw.Data.tStlpec)

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin,
                   lXpoDataSource As Object,
                   lFilterString As String,
                   lFilter As DevExpress.Data.Filtering.CriteriaOperator,
                   rozlisovaciNazov1 As String,
                   rozlisovaciNazov2 As String,
                   NadpisAnalyzy As String,
                   lRobimVlastny As Boolean,
                   lStlpcePostFix As String)
        InitializeComponent()
        ' Only DataTable sources switch SettingsDir to "BI"; other source types leave it
        ' unchanged.
        If TypeOf (lXpoDataSource) Is DataTable Then
            SettingsDir = "BI"
        End If
        AplikaciaWin = lAplikaciaWin
        AplikaciaData = lAplikaciaWin.AplikaciaData
        LayNew.oAplikaciaData = AplikaciaData
        UPanelPivot1.RobimVlastny = lRobimVlastny
        UPanelPivot1.NapdisAnalyzy = NadpisAnalyzy
        UPanelPivot1.StlpcePostFix = lStlpcePostFix
        UPanelPivot1.NazovPracovnehoPrvku = rozlisovaciNazov1
        ' The second name goes to the form's own NadradeneOkno, not to the panel.
        NadradeneOkno = rozlisovaciNazov2
        UPanelPivot1.Filter = lFilter
        UPanelPivot1.FilterString = lFilterString
        UPanelPivot1.oAplikaciaData = AplikaciaData
        UPanelPivot1.oAplikaciaWin = AplikaciaWin
        XpoDataSource = lXpoDataSource
        ' Builds a new server-mode source that copies DataObjectType and QueryHelper and takes its
        ' query from QueryHelper.GetQuery().
        If TypeOf (XpoDataSource) Is ObneDor.Fw.Data.LinqInstantFeedbackSourceSun Then
            Dim oSourceX As ObneDor.Fw.Data.LinqInstantFeedbackSourceSun
            oSourceX = CType(XpoDataSource, ObneDor.Fw.Data.LinqInstantFeedbackSourceSun)
            Dim o As New ObneDor.Fw.Data.LinqServerModeSourceSun()
            o.DataObjectType = oSourceX.DataObjectType
            o.QueryHelper = oSourceX.QueryHelper
            o.QueryableSource = oSourceX.QueryHelper.GetQuery()
            XpoDataSource = o
        End If
        ' The panel receives the possibly converted source, not necessarily the original argument.
        UPanelPivot1.XpoDataSource = XpoDataSource
        UPanelPivot1.BPivotGrid.LookAndFeel.UseDefaultLookAndFeel = False
        UPanelPivot1.BPivotGrid.OptionsCustomization.CustomizationFormStyle = DevExpress.XtraPivotGrid.Customization.CustomizationFormStyle.Excel2007
        AplikaciaWin.PridelAplikacnuIconu(Me)
    End Sub

    Private Sub PivotForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Order matters: BiStlpce must reach the panel before SetDataSource, and uPanelPivotInit
        ' runs only after the data source is set.
        UPanelPivot1.BiStlpce = BiStlpce
        UPanelPivot1.SetDataSource()
        UPanelPivot1.uPanelPivotInit()
    End Sub

    ''' <summary>
    ''' Exports with merging, headers and totals turned off, then shows totals again; the other
    ''' print options stay as set here.
    ''' </summary>
    Public Sub ExportToExcelRawData(ByVal control As DevExpress.XtraPivotGrid.PivotGridControl)
        control.OptionsPrint.MergeColumnFieldValues = False
        control.OptionsPrint.MergeRowFieldValues = False
        control.OptionsPrint.PrintColumnHeaders = DevExpress.Utils.DefaultBoolean.False
        control.OptionsPrint.PrintDataHeaders = DevExpress.Utils.DefaultBoolean.False
        control.OptionsPrint.PrintFilterHeaders = DevExpress.Utils.DefaultBoolean.False
        control.OptionsPrint.PrintUnusedFilterFields = False
        control.OptionsView.HideAllTotals()
        ' A relative name resolves against the current working directory, so each export
        ' overwrites the previous file.
        Dim fileName As String = "testRaw.xlsx"
        control.ExportToXlsx(fileName)
        System.Diagnostics.Process.Start(fileName)
        control.OptionsView.ShowAllTotals()
    End Sub


    Protected Function PivotDataSourceToDataTable(ByVal source As DevExpress.XtraPivotGrid.PivotDrillDownDataSource) As DataTable
        Dim results As DataTable = New DataTable()
        ' A Nothing source gives a table with no columns and no rows.
        Dim typedSource As ComponentModel.ITypedList = source
        If typedSource Is Nothing Then Return results
        For Each itemProperty As ComponentModel.PropertyDescriptor In typedSource.GetItemProperties(Nothing)
            results.Columns.Add(itemProperty.Name, itemProperty.PropertyType)
        Next itemProperty

        ' Example: 3 drill-down rows and 2 properties give 3 DataRows of 2 values each; RowCount 0
        ' leaves only the columns.
        For i As Integer = 0 To source.RowCount - 1
            Dim row As List(Of Object) = New List(Of Object)()
            For Each column As DataColumn In results.Columns
                row.Add(source.GetValue(i, column.ColumnName))
            Next column

            ' Values are added in column order, so the array lines up with the table's columns.
            results.Rows.Add(row.ToArray())
        Next i

        Return results
    End Function

End Class
