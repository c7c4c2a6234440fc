Imports System.IO

' MojeDokumentyObneDor: the user's ObneDor folder under My Documents, where 014's AldeRix exports (offline copy, HTML) write.
Partial Public Class Cesty

    ''' <summary> Priečinok ObneDor v Dokumentoch používateľa (pri prvom použití sa vytvorí). </summary>
    Public ReadOnly Property MojeDokumentyObneDor As String
        Get
            Return Priecinok(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "ObneDor")
        End Get
    End Property

End Class
