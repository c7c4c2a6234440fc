''' <summary>
''' s16g003k: asked by 003's TlacakELDP (the ELDP/pay confirmation mailed to an employee with his password).
''' </summary>
Partial Public Module SpolFunES
    ''' <summary>
    ''' Rewrites the PDF file in place so that it opens only with the password (the employee's HesloElektronicky); the
    ''' owner password (rights) is the given one, or the same password when none is given. No password: the file stays.
    ''' </summary>
    Public Sub VlozHesloDoPDFsuboru(subor As String, heslo As String, Optional hesloVlastnika As String = Nothing)
        If String.IsNullOrEmpty(heslo) OrElse Not IO.File.Exists(subor) Then Exit Sub
        Using processor As New DevExpress.Pdf.PdfDocumentProcessor()
            processor.LoadDocument(subor)
            processor.SaveDocument(subor, New DevExpress.Pdf.PdfSaveOptions() With {
                .EncryptionOptions = New DevExpress.Pdf.PdfEncryptionOptions() With {
                    .UserPasswordString = heslo,
                    .OwnerPasswordString = If(String.IsNullOrEmpty(hesloVlastnika), heslo, hesloVlastnika)}})
        End Using
    End Sub
End Module
