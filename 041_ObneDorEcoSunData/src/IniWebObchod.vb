' INI profile for web shop import, version 2, with shop codes and selection.
Imports ObneDor.Fw.Base

Public Class IniWebObchod
    Inherits IniBase
    Public VerziaINI As Integer = 2

    Public Property WebObchodKody As String = String.Empty


    Public Property Vyber As Integer
    Public Property VyberPopis As String
End Class
