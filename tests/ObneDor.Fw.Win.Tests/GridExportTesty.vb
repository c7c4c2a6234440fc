''' <summary>Export and print from the generic grid panel uPanelGrid (issue 5), on the region code list the program
''' opens in its picker (GridPanelTesty.NaKrajoch).</summary>
Public Class GridExportTesty

    ''' <summary>The user shows the name and code columns (column chooser) of the region grid.</summary>
    Friend Shared Sub UkazStlpce(panel As uPanelGrid)
        panel.GridView.Columns.AddVisible("Kraj", "Kraj")
        panel.GridView.Columns.AddVisible("KrajKod", "Kód")
    End Sub

    ''' <summary>Export to Excel (the grid's item, with the user's export right): with no Excel installed the
    ''' .xlsx goes to the user's report folder and opens in the program's own spreadsheet window, whose sheet
    ''' and the file hold the grid's visible column captions and its rows.</summary>
    <Fact>
    Public Sub Grid_ExportDoExcelu()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Dim subor As String = Nothing
            Dim vOkne As Integer
            GridPanelTesty.NaKrajoch(p, {"Nitriansky", "Košický"},
                Sub(f, panel)
                    UkazStlpce(panel)
                    Using KedSaOtvori(Of FormExcel)(
                        Sub(x)
                            subor = x.SuborXls
                            vOkne = DirectCast(DirectCast(Prvok(Of DevExpress.XtraTab.XtraTabControl)(x, "XtraTabControlHarky").TabPages(0).Controls(0), DevExpress.XtraGrid.GridControl).DefaultView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount
                            x.Close()
                        End Sub)
                        GridPanelTesty.Klik(panel, "BarButtonItemExportExcel")
                    End Using
                End Sub)
            Assert.Equal(Path.Combine(p.AppData.NastaveniaFw.Uzivatel.DajCestuPreZostavy(), "Výber z číselníkaKraj.xlsx"), subor)
            Try
                Using wb As New ClosedXML.Excel.XLWorkbook(subor)
                    Dim riadky = wb.Worksheets.First().RowsUsed().Select(Function(r) r.Cells(1, 2).Select(Function(c) c.GetString()).ToArray()).ToArray()
                    Assert.Equal({"Kraj", "Kód"}, riadky(0))
                    Assert.Equal({"Košický|KO", "Nitriansky|NI"}, riadky.Skip(1).Select(Function(r) String.Join("|", r)).OrderBy(Function(s) s).ToArray())
                End Using
                Assert.Equal(3, vOkne)
            Finally
                File.Delete(subor)
            End Try
        End Using
    End Sub

End Class
