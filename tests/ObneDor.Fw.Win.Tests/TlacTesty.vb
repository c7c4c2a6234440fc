Imports DevExpress.XtraPrinting

''' <summary>Printing and export of grid data (issue 5: print, export): the program's print link over a grid.</summary>
Public Class TlacTesty

    Private Shared Function Mriezka(pocet As Integer) As DataGridView
        Dim g As New DataGridView With {.Width = 600}
        g.Columns.Add("Nazov", "Názov")
        g.Columns.Add("Cena", "Cena")
        For i = 1 To pocet
            g.Rows.Add("Tovar " & i, i * 2)
        Next
        Return g
    End Function

    ''' <summary>The link the program prints a grid with: A4, 40/100" margins; its document holds every grid row,
    ''' pages follow one another and the PDF export writes those pages.</summary>
    <Fact>
    Public Sub TlacZGridu_DokumentAPdf()
        Dim link = TlacoveFunkcie.GetPrintableLink()
        Assert.Equal(DevExpress.Drawing.Printing.DXPaperKind.A4, link.PaperKind)
        Assert.Equal(40, link.Margins.Left)
        link.Component = Mriezka(120)
        CType(link.PageHeaderFooter, PageHeaderFooter).Footer.Content.AddRange(New String() {"", "", "{0} / {1}"})
        link.CreateDocument(True)

        Dim ps = link.PrintingSystem
        Assert.True(ps.Pages.Count > 1)
        Dim text = String.Join(vbLf, ps.Pages.Select(Function(p) p.GetText()))
        Assert.Contains("Tovar 1" & vbTab & "2", text)
        Assert.Contains("Tovar 120" & vbTab & "240", text)
        Assert.Contains($"{ps.Pages.Count} / {ps.Pages.Count}", ps.Pages.Last().GetText())

        Dim pdf = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".pdf")
        Try
            ps.ExportToPdf(pdf)
            Dim obsah = File.ReadAllText(pdf, System.Text.Encoding.GetEncoding("iso-8859-1"))
            Assert.StartsWith("%PDF-", obsah)
            Assert.Contains($"/Count {ps.Pages.Count}", obsah)
            Assert.Contains("(Tovar 120) Tj", obsah)
        Finally
            File.Delete(pdf)
        End Try
    End Sub

    ''' <summary>The program's preview texts: page footer and "go to page" label come from its own localizer.</summary>
    <Fact>
    Public Sub TlacZGridu_VlastneTextyNahladu()
        TlacoveFunkcie.GetPrintableLink()
        Assert.IsType(Of MyPreviewLocalizer)(Localization.PreviewLocalizer.Active)
        Dim id = Localization.PreviewStringId.XtraPageFooter_LeftFormat
        Dim vlastny = Localization.PreviewLocalizer.GetString(id)
        Assert.False(String.IsNullOrEmpty(vlastny))
        Assert.NotEqual(New Localization.PreviewLocalizer().GetLocalizedString(id), vlastny)
        Assert.Equal(vlastny, Localization.PreviewLocalizer.GetString(Localization.PreviewStringId.GotoPageForm_PageIndexInfoEditLabel))
    End Sub

End Class
