' Creates DevExpress printable links with a fixed A4 page and 40-unit margins on all sides.
' GetPrintableLink first installs MyPreviewLocalizer, then wraps a new PrintingSystem in a link
' and sets it up through NastavPapier. NastavPapier can also be applied to any other link.
Imports DevExpress.XtraPrinting.Localization

Public Class TlacoveFunkcie
    Public Shared Function GetPrintableLink() As DevExpress.XtraPrinting.PrintableComponentLink
        ' The localizer is global and is replaced on every call, so it affects all previews opened
        ' afterwards.
        PreviewLocalizer.Active = New MyPreviewLocalizer

        ' Create a new printing system.
        Dim ps = New DevExpress.XtraPrinting.PrintingSystem()

        ' Set paper options (Page Setup dialog allows to access them).
        Dim link As DevExpress.XtraPrinting.PrintableComponentLink = New DevExpress.XtraPrinting.PrintableComponentLink(ps)

        NastavPapier(link)
        Return link
    End Function

    Public Shared Sub NastavPapier(link As DevExpress.XtraPrinting.LinkBase)
        Dim margins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)
        link.Margins = margins
        link.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
    End Sub

End Class

Public Class MyPreviewLocalizer
    Inherits PreviewLocalizer

    Public Overrides Function GetLocalizedString(ByVal id As PreviewStringId) As String
        ' Both IDs return the same resource string; every other ID falls through to the base
        ' localizer.
        Select Case id
            Case PreviewStringId.XtraPageFooter_LeftFormat
                Return My.Resources.Strana_0_1
            Case PreviewStringId.GotoPageForm_PageIndexInfoEditLabel
                Return My.Resources.Strana_0_1
        End Select
        Return MyBase.GetLocalizedString(id)
    End Function

End Class
