Imports System.IO
Imports DevExpress.Pdf

' s17 g002z: the member 002's rptFVDL (PripojIsdoc: the ISDOC XML of an issued invoice goes into the invoice's PDF) calls
' on this module: embed files into a PDF as its file attachments.
Partial Public Module Subory

    ''' <summary>
    ''' Embeds the files into the PDF document pdfSubor as file attachments (name, content and dates of each file) and
    ''' writes the document back to the same path. Files that do not exist are skipped.
    ''' </summary>
    Public Sub PridajDoPdfPrilohy(ByVal pdfSubor As String, ByVal subory As FileInfo())
        Using processor As New PdfDocumentProcessor()
            processor.LoadDocument(pdfSubor)
            For Each subor As FileInfo In subory
                If subor Is Nothing OrElse Not subor.Exists Then Continue For
                processor.AttachFile(New PdfFileAttachment() With {
                    .FileName = subor.Name,
                    .Data = File.ReadAllBytes(subor.FullName),
                    .CreationDate = subor.CreationTime,
                    .ModificationDate = subor.LastWriteTime})
            Next
            processor.SaveDocument(pdfSubor)
        End Using
    End Sub

End Module
