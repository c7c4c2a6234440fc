Imports System.IO

''' <summary>
''' Written from their callers: further folders of the application (fiscal drivers' working folders of
''' this computer, BI exports, the user's files, a folder under a chosen root laid out as UsersDir).
''' </summary>
Partial Public Class Cesty

    ''' <summary> This computer's own folder; its fiscal drivers' working folders (Fiscal\EFox, ...) lie under it. </summary>
    Public ReadOnly Property PocitacFolder As String
        Get
            Return Priecinok(Adresar, "Pocitac", Environment.MachineName)
        End Get
    End Property

    ''' <summary> Folder of the BI reports (dashboards, pivot exports); save dialogs start there. </summary>
    Public ReadOnly Property BIDir As String
        Get
            Return Priecinok(Adresar, "BI")
        End Get
    End Property

    ''' <summary> Folder of the user's files (or a named sub-folder of it); folder pickers start there. </summary>
    Public Function UserDir(ByVal pPodadresar As String) As String
        Return Priecinok(Adresar, "User", If(pPodadresar, ""))
    End Function

    ''' <summary>
    ''' As UsersDir, under the given root instead of the settings folder: root\sub-folder when common (or no
    ''' login given), else root\login\sub-folder. With lLenCesta the folder is not created.
    ''' </summary>
    Public Function CustomDir(ByVal pKoren As String, ByVal pPodadresar As String, ByVal pSpolocny As Boolean, Optional ByVal pLogin As String = "", Optional ByVal lLenCesta As Boolean = False) As String
        Dim koren As String = If(pSpolocny OrElse String.IsNullOrEmpty(pLogin), pKoren, Path.Combine(pKoren, pLogin))
        Dim cesta As String = Retazce.AddBs(Path.Combine(koren, If(pPodadresar, "")))
        If Not lLenCesta Then Subory.AdresarKontrolaVytvor(cesta, True)
        Return cesta
    End Function
End Class
