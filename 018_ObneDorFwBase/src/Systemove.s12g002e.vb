Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms

' g002e: the scanning workplace windows of 002 (modBjSkenovanie, BjSkenovanie, BjSkenovanieKrabice, BjSkenovanieMsgBoxOznam)
' place themselves on the machine side's monitor: Location = the monitor's corner, then they are maximised there
' ("so the whole is seen from both sides").
Partial Public Module Systemove
    ''' <summary>The top-left corner of the left-most monitor (the left side of the machine).</summary>
    Public Function VratSuradniceMonitorLavy() As Point
        Return Screen.AllScreens.OrderBy(Function(s) s.Bounds.X).First().Bounds.Location
    End Function

    ''' <summary>The top-left corner of the right-most monitor (the right side of the machine); with one monitor, that one.</summary>
    Public Function VratSuradniceMonitorPravy() As Point
        Return Screen.AllScreens.OrderByDescending(Function(s) s.Bounds.X).First().Bounds.Location
    End Function
End Module
