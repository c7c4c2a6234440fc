Imports System.Runtime.InteropServices

''' <summary>
''' Start parameters of a program on the framework, and the message a second start of the program
''' sends to the running one (WM_COPYDATA with its command line): the main window reads it with
''' GetMsgString, comes back from the tray unless the message is a silent start (RiesZSilentu) and
''' opens the file it names (RiesSpravu sets volanySubor).
''' </summary>
Public Class SpustacieParametreFw

    ''' <summary>The main window's title, by which a second start finds the running program.</summary>
    Public Shared STR_EcoSun_HlavnyNazovOkna As String = "EcoSun"

    ''' <summary>The file named by the last message, for the main window to open.</summary>
    Public Shared volanySubor As String = String.Empty

    ''' <summary>The start switch the program was called with (e.g. "-SILENT:", "-rGLS"); empty for a plain start.</summary>
    Public Shared spustanciParam As String = String.Empty
    ''' <summary>The data environment a switch logs into.</summary>
    Public Shared volaneProstredie As String = String.Empty
    ''' <summary>The user a switch logs in as.</summary>
    Public Shared volaneMeno As String = String.Empty
    ''' <summary>User name and password given on the command line for a switch's login.</summary>
    Public Shared pouzivatel_m As String = String.Empty
    Public Shared pouzivatel_h As String = String.Empty
    ''' <summary>The switch's login needs no password (SpravaDatovehoProstredia.PovolitBezHesla).</summary>
    Public Shared PovolitBezHesla As Boolean
    ''' <summary>Why the last login of a switch failed; empty after a successful one.</summary>
    Public Shared ChybovaHlaska As String = String.Empty

    <StructLayout(LayoutKind.Sequential)>
    Private Structure COPYDATASTRUCT
        Public dwData As IntPtr
        Public cbData As Integer
        Public lpData As IntPtr
    End Structure

    ''' <summary>The text a WM_COPYDATA message carries (lParam points at its COPYDATASTRUCT, Unicode text).</summary>
    Public Shared Function GetMsgString(ByVal lParam As IntPtr) As String
        If lParam = IntPtr.Zero Then Return String.Empty
        Dim cds = DirectCast(Marshal.PtrToStructure(lParam, GetType(COPYDATASTRUCT)), COPYDATASTRUCT)
        If cds.lpData = IntPtr.Zero OrElse cds.cbData <= 0 Then Return String.Empty
        Return Marshal.PtrToStringUni(cds.lpData, cds.cbData \ 2).TrimEnd(ChrW(0))
    End Function

    ''' <summary>True when the message asks the running program to show itself: any start but a silent one.</summary>
    Public Shared Function RiesZSilentu(ByVal sprava As String) As Boolean
        Return Not sprava.Contains("-SILENT")
    End Function

    ''' <summary>True when the message names an existing file: it is kept in volanySubor.</summary>
    Public Shared Function RiesSpravu(ByVal sprava As String) As Boolean
        For Each cast In sprava.Split(New Char() {""""c}, StringSplitOptions.RemoveEmptyEntries).Concat(sprava.Split(" "c))
            cast = cast.Trim()
            If Not cast.StartsWith("-") AndAlso IO.File.Exists(cast) Then
                volanySubor = cast
                Return True
            End If
        Next
        Return False
    End Function
End Class
