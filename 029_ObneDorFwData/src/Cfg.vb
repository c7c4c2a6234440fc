''' <summary>
''' The application configuration file (Aplikacia.cfg in the program directory), read at start by
''' AplikaciaData: the language to switch to, where the data environments live and the timeouts.
''' Stored through the INI base (XML file of the public properties).
''' </summary>
Public Class Cfg
    Inherits IniBase
    Implements IDisposable

    ''' <summary>Language to switch to at start; XX keeps the one in effect.</summary>
    Public Property AutoLangE As eTypJazyka = eTypJazyka.XX
    Public Property OperationLang As Integer = 0
    ''' <summary>Directory of the data environments; empty means the program directory.</summary>
    Public Property CestaDatoveProstredia As String = String.Empty
    ''' <summary>Folder of the old (VFP) program's data, offered when its environments are imported.</summary>
    Public Property DatoveProstrediaVFP As String = String.Empty
    Public Property TimeoutNasobok As Integer = 0
    Public Property TimeOut As Integer = 0
    ''' <summary>Address of the monitor web service (licences, update and error reports); empty keeps the built-in one.</summary>
    Public Property EswWebServiceUrl As String = String.Empty
    ''' <summary>Address the heartbeat sends toward to learn this computer's own address; empty keeps the built-in one.</summary>
    Public Property HeartBeatAdresaPreIP As String = String.Empty
    ''' <summary>Log in without the login dialog (the data environment's remembered user).</summary>
    Public Property AutoLogin As Boolean = False
    ''' <summary>Name of the data environment to open; empty offers the list.</summary>
    Public Property DatoveProstrediaNazov As String = String.Empty

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class

