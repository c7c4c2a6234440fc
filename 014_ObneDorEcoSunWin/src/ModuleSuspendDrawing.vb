''' <summary>
''' Stops and restarts repainting of a Windows Forms control by sending WM_SETREDRAW to its handle.
''' Painting stays off after SuspendDrawing until ResumeDrawing runs, which by default also
''' refreshes the control.
''' </summary>
Public Module ModuleSuspendDrawing
    Private Const WM_SETREDRAW As Integer = 11
    Public Declare Function SendMessage Lib "user32" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    Public Sub ResumeDrawing(ByVal Target As Control, ByVal Redraw As Boolean)
        SendMessage(Target.Handle, WM_SETREDRAW, 1, 0)
        If Redraw Then Target.Refresh()
    End Sub

    Public Sub SuspendDrawing(ByVal Target As Control)
        SendMessage(Target.Handle, WM_SETREDRAW, 0, 0)
    End Sub

    Public Sub ResumeDrawing(ByVal Target As Control)
        ResumeDrawing(Target, True)
    End Sub
End Module
