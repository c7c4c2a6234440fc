Imports DevExpress.XtraPrinting

''' <summary>
''' The report preview (issue 5, analytics and documents): frmReportPreview with its report panel uPanelRpx over the
''' program's print link of a list, as the info list and the tree panel open it.
''' </summary>
Public Class ReportTesty

    <Fact>
    Public Sub ReportPreview_ZLinkuZobraziStranyZoznamu()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravneniaPrihlaseneho()
                         Dim g As New DataGridView With {.Width = 600}
                         g.Columns.Add("Nazov", "Názov")
                         g.Columns.Add("Cena", "Cena")
                         For i = 1 To 120
                             g.Rows.Add("Tovar " & i, i * 2)
                         Next
                         Dim link = TlacoveFunkcie.GetPrintableLink()
                         link.Component = g
                         Using f As New frmReportPreview(link, p.AppWin, "gridTovar", Nothing) With {.Text = "Tlač prehľadu"}
                             f.Show()
                             Application.DoEvents()
                             Dim ps = Prvok(Of DevExpress.XtraPrinting.Control.PrintControl)(f, "PrintControl1").PrintingSystem
                             Assert.True(ps.Pages.Count > 1)
                             Dim text = String.Join(vbLf, ps.Pages.Select(Function(s) s.GetText()))
                             Assert.Contains("Tovar 1" & vbTab & "2", text)
                             Assert.Contains("Tovar 120" & vbTab & "240", text)
                             f.Close()
                         End Using
                     End Sub)
        End Using
    End Sub
End Class
