''' <summary>
''' Inheritable user record holding login, full name, phone and mail strings.
''' </summary>
Public Class User
    Public Property Login As String
    Public Property FullName As String
    Public Property Phone As String
    Public Property Mail As String
End Class
