Imports Microsoft.Win32

''' <summary>
''' Registers a file type for the current user, written from its callers (parGlobalne, parGlobalnePrilohy: the
''' ".eso" application object files opened by this program with "-oESO"): the extension key names the file type
''' (ProperName) and its content type; the file type key holds the description (FullName) and the shell commands
''' added with AddCommand. Kept under HKEY_CURRENT_USER\Software\Classes, which needs no administrator rights.
''' </summary>
Public Class FileAssociation

    ''' <summary> Extension without the dot, e.g. "eso". </summary>
    Public Property Extension As String
    ''' <summary> Content type written on the extension key. </summary>
    Public Property ContentType As String
    ''' <summary> Description of the file type shown by the system. </summary>
    Public Property FullName As String
    ''' <summary> Name of the file type key the extension points to. </summary>
    Public Property ProperName As String

    Private ReadOnly _prikazy As New List(Of KeyValuePair(Of String, String))

    ''' <summary> Adds a shell verb (e.g. "open") with its command line. </summary>
    Public Sub AddCommand(ByVal verb As String, ByVal prikaz As String)
        _prikazy.Add(New KeyValuePair(Of String, String)(verb, prikaz))
    End Sub

    ''' <summary> Writes the extension, the file type and its commands into the registry. </summary>
    Public Sub Create()
        Dim pripona As String = "." & Extension.TrimStart("."c)
        Using klasy As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Classes")
            Using kluc As RegistryKey = klasy.CreateSubKey(pripona)
                kluc.SetValue(String.Empty, ProperName)
                If Not String.IsNullOrEmpty(ContentType) Then kluc.SetValue("Content Type", ContentType)
            End Using
            Using typ As RegistryKey = klasy.CreateSubKey(ProperName)
                If Not String.IsNullOrEmpty(FullName) Then typ.SetValue(String.Empty, FullName)
                For Each prikaz In _prikazy
                    Using kPrikaz As RegistryKey = typ.CreateSubKey("shell\" & prikaz.Key & "\command")
                        kPrikaz.SetValue(String.Empty, prikaz.Value)
                    End Using
                Next
            End Using
        End Using
    End Sub

End Class
