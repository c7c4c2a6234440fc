''' <summary>
''' The application's own spreadsheet window: shows each sheet of an .xlsx file (read with ClosedXML)
''' as a tab holding a read-only grid of its cells, columns named by their letters as in Excel.
''' </summary>
Public Class FormExcel

    ''' <summary>The file the window shows; Nothing until a file is opened.</summary>
    Public ReadOnly Property SuborXls As String

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Reads the workbook and shows its sheets, replacing what was shown before. The file is
    ''' opened for reading only, so a file that another program holds open can still be shown.
    ''' </summary>
    Public Sub OpenXlsFile(ByVal lFileName As String)
        Using lStream As New System.IO.FileStream(lFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
            Using lWorkbook As New ClosedXML.Excel.XLWorkbook(lStream)
                ZobrazHarky(lWorkbook)
            End Using
        End Using
        _SuborXls = lFileName
    End Sub

    ''' <summary>
    ''' Writes each table of pole to a sheet named by its Nazov (with the column names as the first
    ''' row when lNazvyStlpcov is set), saves the workbook as lNazovSuboru in the temporary folder
    ''' and shows that file.
    ''' </summary>
    Public Sub OpenFromDatatable(ByVal pole() As ZoznamBIStru, ByVal lNazovSuboru As String, ByVal lNazvyStlpcov As Boolean)
        Dim lSubor As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), System.IO.Path.GetFileName(lNazovSuboru))
        Using lWorkbook As New ClosedXML.Excel.XLWorkbook()
            If pole IsNot Nothing Then
                For Each lStru As ZoznamBIStru In pole
                    If lStru.oDataTable Is Nothing Then Continue For
                    ' Sheet names are at most 31 characters in Excel.
                    Dim lNazov As String = If(String.IsNullOrEmpty(lStru.Nazov), lStru.oDataTable.TableName, lStru.Nazov)
                    If String.IsNullOrEmpty(lNazov) Then lNazov = "Hárok" & (lWorkbook.Worksheets.Count + 1).ToString
                    If lNazov.Length > 31 Then lNazov = lNazov.Substring(0, 31)
                    Dim lSheet = lWorkbook.Worksheets.Add(lNazov)
                    Dim lRiadok As Integer = 1
                    If lNazvyStlpcov Then
                        For Each lStlpec As DataColumn In lStru.oDataTable.Columns
                            lSheet.Cell(1, lStlpec.Ordinal + 1).Value = If(String.IsNullOrEmpty(lStlpec.Caption), lStlpec.ColumnName, lStlpec.Caption)
                        Next
                        lRiadok = 2
                    End If
                    If lStru.oDataTable.Rows.Count > 0 Then lSheet.Cell(lRiadok, 1).InsertData(lStru.oDataTable.Rows)
                Next
            End If
            ' A workbook needs at least one sheet to be saved.
            If lWorkbook.Worksheets.Count = 0 Then lWorkbook.Worksheets.Add("Hárok1")
            lWorkbook.SaveAs(lSubor)
        End Using
        OpenXlsFile(lSubor)
    End Sub

    Private Sub ZobrazHarky(ByVal lWorkbook As ClosedXML.Excel.XLWorkbook)
        Me.XtraTabControlHarky.TabPages.Clear()
        For Each lSheet In lWorkbook.Worksheets
            Dim lPage As New DevExpress.XtraTab.XtraTabPage()
            lPage.Text = lSheet.Name
            Dim lGrid As New DevExpress.XtraGrid.GridControl()
            Dim lView As New DevExpress.XtraGrid.Views.Grid.GridView()
            lGrid.Dock = System.Windows.Forms.DockStyle.Fill
            lGrid.MainView = lView
            lGrid.ViewCollection.Add(lView)
            lView.GridControl = lGrid
            lView.OptionsBehavior.Editable = False
            lView.OptionsView.ColumnAutoWidth = False
            lGrid.DataSource = DajTabulkuHarku(lSheet)
            lPage.Controls.Add(lGrid)
            Me.XtraTabControlHarky.TabPages.Add(lPage)
        Next
    End Sub

    ''' <summary>
    ''' The used range of the sheet from A1 on: one column per sheet column (A, B, ...), one row per
    ''' sheet row, each cell as Excel shows it (its formatted text).
    ''' </summary>
    Private Shared Function DajTabulkuHarku(ByVal lSheet As ClosedXML.Excel.IXLWorksheet) As DataTable
        Dim lTable As New DataTable(lSheet.Name)
        Dim lPosledna = lSheet.LastCellUsed()
        If lPosledna Is Nothing Then Return lTable
        Dim lPocetStlpcov As Integer = lPosledna.Address.ColumnNumber
        Dim lPocetRiadkov As Integer = lPosledna.Address.RowNumber
        For lStlpec As Integer = 1 To lPocetStlpcov
            lTable.Columns.Add(ClosedXML.Excel.XLHelper.GetColumnLetterFromNumber(lStlpec), GetType(String))
        Next
        For lRiadok As Integer = 1 To lPocetRiadkov
            Dim lHodnoty(lPocetStlpcov - 1) As Object
            For lStlpec As Integer = 1 To lPocetStlpcov
                lHodnoty(lStlpec - 1) = DajTextBunky(lSheet.Cell(lRiadok, lStlpec))
            Next
            lTable.Rows.Add(lHodnoty)
        Next
        Return lTable
    End Function

    ''' <summary>
    ''' The cell as Excel shows it. A date with a built-in date format (no format text, e.g. format 14)
    ''' is shown as the system shows dates, since its formatted text would be the serial number.
    ''' </summary>
    Private Shared Function DajTextBunky(ByVal lBunka As ClosedXML.Excel.IXLCell) As String
        If lBunka.DataType = ClosedXML.Excel.XLDataType.DateTime AndAlso String.IsNullOrEmpty(lBunka.Style.NumberFormat.Format) Then
            Dim lDatum As DateTime = lBunka.GetDateTime()
            Return If(lDatum.TimeOfDay = TimeSpan.Zero, lDatum.ToShortDateString(), lDatum.ToString())
        End If
        Return lBunka.GetFormattedString()
    End Function

End Class
