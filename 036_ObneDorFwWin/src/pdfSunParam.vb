' Bundles the source and target PDF and FDF file names with a viewer type. The constructor copies
' its arguments into public fields and fills in a missing target PDF name.
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.Xpo.DB.Helpers
Imports ObneDor.Fw.Base
Public Class pdfSunParam
    Public OriginalPDFName As String
    Public OriginalFDFName As String
    Public TargetPDFName As String
    Public TargetFDFName As String
    Public ViewerType As String
    Public Sub New(ByVal lOriginalPDFName As String, ByVal lOriginalFDFName As String, ByVal lTargetPDFName As String, ByVal lTargetFDFName As String, ByVal lViewerType As String)
        OriginalPDFName = lOriginalPDFName
        OriginalFDFName = lOriginalFDFName
        ' A Nothing or empty target PDF name falls back to the original, so ("a.pdf", x, "", y, v)
        ' gives TargetPDFName "a.pdf"; the target FDF name gets no such fallback.
        If String.IsNullOrEmpty(lTargetPDFName) Then
            lTargetPDFName = OriginalPDFName
        End If
        TargetPDFName = lTargetPDFName
        TargetFDFName = lTargetFDFName
        ViewerType = lViewerType
    End Sub
End Class
