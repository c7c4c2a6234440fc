''' <summary>
''' Pairs XML content with its checksum string, both set together by the constructor.
''' </summary>
Public Class XMLFileResponse

    Public Sub New(pxmlObsah As String, pcheckSum As String)
        MyClass.XMLObsah = pxmlObsah
        MyClass.CheckSum = pcheckSum
    End Sub

    Public Property XMLObsah As String

    Public Property CheckSum As String
End Class
