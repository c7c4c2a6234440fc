Imports UglyToad.PdfPig
Imports UglyToad.PdfPig.Writer

''' <summary>
''' The PDF preview of a record's attachments (issue 5, analytics and documents), as the print helpers open it
''' (New PdfPreview(AplikaciaWin, attachments, Nothing)): the attachments merged into one document, oldest first.
''' </summary>
Public Class PdfTesty

    Private Shared Function Pdf(ParamArray strany As String()) As Byte()
        Dim b As New PdfDocumentBuilder()
        Dim pismo = b.AddStandard14Font(Fonts.Standard14Fonts.Standard14Font.Helvetica)
        For Each t In strany
            b.AddPage(Content.PageSize.A4).AddText(t, 12, New Core.PdfPoint(50, 700), pismo)
        Next
        Return b.Build()
    End Function

    <Fact>
    Public Sub PdfPreview_ZluciPrilohyPodlaDatumu()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravneniaPrihlaseneho()
                         p.VytvorTabulky(GetType(tPrilohaBase))
                         Using uow As New UnitOfWorkSun(p.AppData)
                             Dim neskorsia As New tPrilohaBase(uow) With {.NazovSuboru = "dodaci.pdf", .DatumPridania = Date.Today, .Data = Pdf("Dodaci list 7")}
                             Dim starsia As New tPrilohaBase(uow) With {.NazovSuboru = "faktura.pdf", .DatumPridania = Date.Today.AddDays(-1), .Data = Pdf("Faktura 1", "Faktura 1 strana 2")}
                             uow.CommitChanges()
                             Dim prilohy As New XPCollectionSun(uow, GetType(tPrilohaBase))
                             Using f As New PdfPreview(p.AppWin, prilohy, Nothing)
                                 f.Show()
                                 Dim viewer = Prvok(Of DevExpress.XtraPdfViewer.PdfViewer)(f, "PdfViewer1")
                                 Assert.Equal(3, viewer.PageCount)
                                 Using d = PdfDocument.Open(viewer.DocumentBytes)
                                     Assert.Equal({"Faktura 1", "Faktura 1 strana 2", "Dodaci list 7"}, d.GetPages().Select(Function(s) s.Text).ToArray())
                                 End Using
                                 f.Close()
                             End Using
                         End Using
                     End Sub)
        End Using
    End Sub
End Class
