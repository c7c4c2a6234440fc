''' <summary>Export and print from the generic grid panel uPanelGrid (issue 5), on the region code list the program
''' opens in its picker (GridPanelTesty.NaKrajoch).</summary>
Public Class GridExportTesty

    ''' <summary>Export to Excel (the grid's item, with the user's export right): with no Excel installed the
    ''' .xlsx goes to the user's report folder and opens in the program's own spreadsheet window, whose sheet
    ''' and the file hold the grid's visible column captions (the shipped default columns) and its rows.</summary>
    <Fact>
    Public Sub Grid_ExportDoExcelu()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Dim subor As String = Nothing
            Dim vOkne As Integer
            GridPanelTesty.NaKrajoch(p, {"Nitriansky", "Košický"},
                Sub(f, panel)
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
                    Assert.Equal({"Kraj", "Kód kraja"}, riadky(0))
                    Assert.Equal({"Košický|KO", "Nitriansky|NI"}, riadky.Skip(1).Select(Function(r) String.Join("|", r)).OrderBy(Function(s) s).ToArray())
                End Using
                Assert.Equal(3, vOkne)
            Finally
                File.Delete(subor)
            End Try
        End Using
    End Sub

    ''' <summary>The grid report's template as a product ships it (the report folder's rpt_Grid.repx): a line per
    ''' record with the region's name.</summary>
    Private Shared Function SablonaReportu(p As ShellProstredie) As String
        Dim subor = p.AppData.Cesty.DefaultDir(Cesty.eTypDefault.Report, EnumDefDir.GlobalnyAdresar) & "rpt_Grid.repx"
        Using r As New DevExpress.XtraReports.UI.XtraReport()
            Dim detail As New DevExpress.XtraReports.UI.DetailBand With {.HeightF = 20}
            Dim popis As New DevExpress.XtraReports.UI.XRLabel With {.WidthF = 300, .HeightF = 20}
            popis.DataBindings.Add("Text", Nothing, "Kraj")
            detail.Controls.Add(popis)
            r.Bands.Add(detail)
            r.SaveLayout(subor)
        End Using
        Return subor
    End Function

    ''' <summary>Print (the grid's Tlač item, in the running program): the print choice (TlacUni) lists the common
    ''' reports; Otvoriť on the grid report opens the report preview over the panel, whose document holds the grid's rows.</summary>
    <Fact>
    Public Sub Grid_TlacNahlad()
        Using p As New ShellProstredie()
            Dim ponuka As String() = Nothing
            Dim text As String = Nothing
            Dim lenOznaceneNavrh As Boolean
            Dim sablona As String = Nothing
            Try
                p.Spusti(Sub(okno)
                             p.NaplnOpravneniaPrihlaseneho()
                             sablona = SablonaReportu(p)
                             p.VytvorTabulky(GetType(tKraj), GetType(tZoznamStlpcov), GetType(tStlpec))
                             GridPanelTesty.NaKrajoch(p, {"Nitriansky", "Košický"},
                                Sub(f, panel)
                                    Using KedSaOtvori(Of TlacUni)(
                                        Sub(t)
                                            Try
                                                Dim zoznam = t.Controls.OfType(Of ListBox)().First()
                                                ponuka = zoznam.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray()
                                                zoznam.SelectedItem = "Tlačová zostava"
                                                ' The report offers only the marked records; the user asks for all.
                                                Dim lenOznacene = t.Controls.OfType(Of CheckBox)().First()
                                                lenOznaceneNavrh = lenOznacene.Checked
                                                lenOznacene.Checked = False
                                                t.AcceptButton.PerformClick()
                                                Using n = Application.OpenForms.OfType(Of frmReportPreview)().First()
                                                    Dim ps = Prvok(Of DevExpress.XtraPrinting.Control.PrintControl)(n, "PrintControl1").PrintingSystem
                                                    text = String.Join(vbLf, ps.Pages.Select(Function(s) s.GetText()))
                                                    n.Close()
                                                End Using
                                            Finally
                                                t.Close()
                                            End Try
                                        End Sub)
                                        GridPanelTesty.Klik(panel, "BarSubItemTlac")
                                    End Using
                                End Sub)
                         End Sub)
            Finally
                If sablona IsNot Nothing Then File.Delete(sablona)
            End Try
            Assert.Equal({"Opis prehľadu", "Tlačová zostava", "Karta záznamu"}, ponuka)
            Assert.True(lenOznaceneNavrh)
            Assert.Contains("Nitriansky", text)
            Assert.Contains("Košický", text)
        End Using
    End Sub

End Class
