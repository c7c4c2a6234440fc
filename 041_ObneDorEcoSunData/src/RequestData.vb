''' <summary>
''' Holds a single receipt identifier as a settable string property.
''' </summary>
Public Class RequestData

    Public Property ReceiptId As String
End Class
