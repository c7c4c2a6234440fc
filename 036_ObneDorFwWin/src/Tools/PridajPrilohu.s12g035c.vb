' s12g035c: the older 4-argument form the 035 picture forms call (file, description, attachment, save): the file's
' own date as the original's date, not a template, kept in the database, names not cut to column sizes.
Partial Public Class PridajPrilohu

    Public Shared Sub NaplnPrilohuZoSuboru(lCesta As String, lPopis As String, lPriloha As Data.tPrilohaNpBase, lUlozit As Boolean)
        Dim lFi As New System.IO.FileInfo(lCesta)
        NaplnPrilohuZoSuboru(lCesta, lPopis, If(lFi.Exists, lFi.LastWriteTime, Now()), False, lPriloha, lFi, Nothing, False, lUlozit)
    End Sub

End Class
