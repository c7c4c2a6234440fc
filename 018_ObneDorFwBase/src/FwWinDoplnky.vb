Imports System.Drawing
Imports System.IO

' Members the window framework (036) calls on the base classes: layout and temporary folders, program
' version, read-only and name checks of files, image helpers, the platform.

Partial Public Class Cesty
    ''' <summary>Folder of saved layouts and settings: the common one, or the user's (under the panel's prefix); lLenCesta only names it.</summary>
    Public Function UsersDir(ByVal pPodadresar As String, ByVal pSpolocny As Boolean, Optional ByVal pLogin As String = "", Optional ByVal pPrefix As String = "", Optional ByVal lLenCesta As Boolean = False) As String
        Dim koren As String = If(pSpolocny OrElse String.IsNullOrEmpty(pLogin), Settings, SettingsUzivatel(pLogin))
        Dim cesta As String = Retazce.AddBs(Path.Combine(koren, If(pPrefix, ""), If(pPodadresar, "")))
        If Not lLenCesta Then Subory.AdresarKontrolaVytvor(cesta, True)
        Return cesta
    End Function

    ''' <summary>Folder of one window's settings (common, or the user's).</summary>
    Public Function SettingDir(ByVal pNazov As String, ByVal pSpolocny As Boolean, Optional ByVal pLogin As String = "") As String
        Return UsersDir(pNazov, pSpolocny, pLogin)
    End Function

    ''' <summary>A named folder in the temporary folder.</summary>
    Public Function TempSubDir(ByVal pPodadresar As String) As String
        Return Priecinok(Temp, pPodadresar)
    End Function

    ''' <summary>A new, empty folder in the temporary folder.</summary>
    Public ReadOnly Property TempNewGuid As String
        Get
            Return Priecinok(Temp, Guid.NewGuid().ToString("N"))
        End Get
    End Property

    ''' <summary>Folder of the report definitions.</summary>
    Public ReadOnly Property ReportsFolder As String
        Get
            Return Priecinok(Adresar, "Reports").TrimEnd("\"c, "/"c)
        End Get
    End Property
End Class

Partial Public Module Subory
    ''' <summary>The program file's version.</summary>
    Public Function ProgramVerzia(ByVal cesta As String) As String
        Return FileVersionInfo.GetVersionInfo(cesta).FileVersion
    End Function

    ''' <summary>The program file's build date (its last write).</summary>
    Public Function ProgramVerziaDatum(ByVal cesta As String) As String
        Return File.GetLastWriteTime(cesta).ToString("dd.MM.yyyy")
    End Function
End Module

Partial Public Class Graficke
    ''' <summary>The picture scaled to fit pVelkost, keeping its proportions.</summary>
    Public Shared Function ResizeImage(ByVal pObrazok As Image, ByVal pVelkost As Size) As Image
        If pObrazok Is Nothing Then Return Nothing
        Dim pomer As Double = Math.Min(pVelkost.Width / pObrazok.Width, pVelkost.Height / pObrazok.Height)
        Dim sirka = Math.Max(1, CInt(pObrazok.Width * pomer)), vyska = Math.Max(1, CInt(pObrazok.Height * pomer))
        Dim bmp As New Bitmap(sirka, vyska)
        Using g = Graphics.FromImage(bmp)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(pObrazok, 0, 0, sirka, vyska)
        End Using
        Return bmp
    End Function

End Class

Partial Public Class AplikaciaBase
    ''' <summary>True when the program runs on macOS.</summary>
    Public Shared ReadOnly Property macintosh As Boolean
        Get
            Return Environment.OSVersion.Platform = PlatformID.MacOSX OrElse
                (Environment.OSVersion.Platform = PlatformID.Unix AndAlso Directory.Exists("/System/Library/CoreServices"))
        End Get
    End Property
End Class

Partial Public Class Nastavenia
    ''' <summary>Stores remembered values (name, value) in the file Subor.</summary>
    Public Sub Uloz(ByVal pHodnoty As Dictionary(Of String, String))
        Dim koren As New Xml.Linq.XElement("Hodnoty")
        If pHodnoty IsNot Nothing Then
            For Each kv In pHodnoty
                koren.Add(New Xml.Linq.XElement("Hodnota", New Xml.Linq.XAttribute("Nazov", kv.Key), If(kv.Value, "")))
            Next
        End If
        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(Subor)))
        koren.Save(Subor)
    End Sub

    ''' <summary>Reads the remembered values back from Subor; False (and the list left as it was) when there is none or it cannot be read.</summary>
    Public Function Nacitaj(ByRef pHodnoty As Dictionary(Of String, String)) As Boolean
        ChybaNacitaniaXML = False
        If String.IsNullOrEmpty(Subor) OrElse Not File.Exists(Subor) Then Return False
        Try
            Dim koren = Xml.Linq.XElement.Load(Subor)
            Dim hodnoty As New Dictionary(Of String, String)
            For Each e In koren.Elements("Hodnota")
                hodnoty(CStr(e.Attribute("Nazov"))) = e.Value
            Next
            pHodnoty = hodnoty
            Return True
        Catch ex As Xml.XmlException
            ChybaNacitaniaXML = True
            Return False
        End Try
    End Function
End Class
