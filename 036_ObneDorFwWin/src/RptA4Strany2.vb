''' <summary>
''' A4 landscape sheet with two pages side by side (pictures of the printed pages), as the "several pages
''' on one sheet" print of the report preview uses it; images centred, squeezed to fit.
''' </summary>
Public Class RptA4Lezato2Strany
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents Detail As New DevExpress.XtraReports.UI.DetailBand With {.Name = "Detail"}
    Friend WithEvents XrPictureBox1 As New DevExpress.XtraReports.UI.XRPictureBox With {.Name = "XrPictureBox1"}
    Friend WithEvents XrPictureBox2 As New DevExpress.XtraReports.UI.XRPictureBox With {.Name = "XrPictureBox2"}

    Public Sub New()
        RptA4Stojato2Strany.Rozloz(Me, Detail, True, XrPictureBox1, XrPictureBox2)
    End Sub

End Class

''' <summary>
''' A4 portrait sheet with two pages one below the other (pictures of the printed pages).
''' </summary>
Public Class RptA4Stojato2Strany
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents Detail As New DevExpress.XtraReports.UI.DetailBand With {.Name = "Detail"}
    Friend WithEvents XrPictureBox1 As New DevExpress.XtraReports.UI.XRPictureBox With {.Name = "XrPictureBox1"}
    Friend WithEvents XrPictureBox2 As New DevExpress.XtraReports.UI.XRPictureBox With {.Name = "XrPictureBox2"}

    Public Sub New()
        Rozloz(Me, Detail, False, XrPictureBox1, XrPictureBox2)
    End Sub

    ''' <summary>Sheet in tenths of a millimetre, 10 mm margins; the two pictures share the printable area.</summary>
    Friend Shared Sub Rozloz(lReport As DevExpress.XtraReports.UI.XtraReport, lDetail As DevExpress.XtraReports.UI.DetailBand, lLezato As Boolean,
                             lObr1 As DevExpress.XtraReports.UI.XRPictureBox, lObr2 As DevExpress.XtraReports.UI.XRPictureBox)
        lReport.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        lReport.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        lReport.Landscape = lLezato
        lReport.PageWidth = If(lLezato, 2970, 2100)
        lReport.PageHeight = If(lLezato, 2100, 2970)
        lReport.Margins = New DevExpress.Drawing.DXMargins(100, 100, 100, 100)
        Dim sirka As Single = lReport.PageWidth - 200, vyska As Single = lReport.PageHeight - 200
        lDetail.HeightF = vyska
        For Each obr In {lObr1, lObr2}
            obr.Sizing = DevExpress.XtraPrinting.ImageSizeMode.Squeeze
            obr.ImageAlignment = DevExpress.XtraPrinting.ImageAlignment.MiddleCenter
        Next
        If lLezato Then
            lObr1.BoundsF = New RectangleF(0, 0, sirka / 2, vyska)
            lObr2.BoundsF = New RectangleF(sirka / 2, 0, sirka / 2, vyska)
        Else
            lObr1.BoundsF = New RectangleF(0, 0, sirka, vyska / 2)
            lObr2.BoundsF = New RectangleF(0, vyska / 2, sirka, vyska / 2)
        End If
        lDetail.Controls.AddRange({lObr1, lObr2})
        lReport.Bands.Add(lDetail)
    End Sub

End Class
