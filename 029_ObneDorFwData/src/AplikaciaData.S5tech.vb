' Added by the tech group (session 5) from its caller: 041's tZariadenieValidator.NovyZaznam presets a new
' device's Vykon (power rating text) from the application's current one when it has one, as it presets the
' technician from the current user. Nothing until the program sets it.
Partial Public Class AplikaciaData

    Public Property AktualnyVykon As String

End Class
