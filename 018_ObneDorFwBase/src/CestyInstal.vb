''' <summary>
''' Written from its callers (014 parBI: the ODBC drivers are downloaded there, installed from there and the
''' folder is opened from the page's menu): the folder of downloaded installation packages of the ODBC drivers.
''' </summary>
Partial Public Class Cesty

    ''' <summary> Folder of the downloaded ODBC driver packages (Instal\ODBC under the program's folder). </summary>
    Public ReadOnly Property Instal_ODBC As String
        Get
            Return Priecinok(Adresar, "Instal", "ODBC")
        End Get
    End Property

End Class
