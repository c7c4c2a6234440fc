' Adds a switchable debug logger and a private message-type enum to the partial FM class, with
' enum values fixed at 0 to 4.
Namespace KasoTaxIS
Partial Public Class FM

    Friend NotInheritable Class DebugLog
        Public Zapnuty As Boolean

        ''' <summary>
        ''' Writes only while Zapnuty is True. Each call then appends one timestamped line to a text
        ''' file on the user's desktop.
        ''' </summary>
        Friend Sub Zapis(ByVal text As String)
            If Zapnuty Then
                Dim cesta As String = System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop), "fiskal log.txt")
                ' AppendAllText creates the file if it is missing and opens and closes it on every
                ' call. Any IO error is not caught here, so it reaches the caller.
                System.IO.File.AppendAllText(cesta, String.Format("{0} - {1}{2}", Now, text, vbCrLf))
            End If
        End Sub
    End Class

    Private Enum eMessageTyp As Integer
        Nedefinovane = 0
        Warning = 1
        [Error] = 2
        Exception = 3
        [Nothing] = 4
    End Enum

End Class
End Namespace
