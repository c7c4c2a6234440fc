''' <summary>
''' Holds a login's outcome as a success flag, an Oid string and a message.
''' </summary>
Public Class LoginResult

    Public Property Success As Boolean

    Public Property Oid As String

    Public Property Message As String


End Class
