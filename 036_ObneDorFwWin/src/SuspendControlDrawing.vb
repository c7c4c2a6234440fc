' Pauses and resumes repainting of a control by sending WM_SETREDRAW to its window handle, so a
' suspend should be paired with a later resume.
Option Explicit On
Option Infer On
Imports System.Windows.Forms

Public Module SuspendControlDrawing
    Private Const WM_SETREDRAW As Integer = &HB
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    Public Sub ResumeDrawing(ByVal Target As Control, ByVal Redraw As Boolean)
        ' A wParam of 1 turns drawing back on, but nothing changed while suspended is painted
        ' until Refresh runs.
        SendMessage(Target.Handle, WM_SETREDRAW, 1, 0)
        If Redraw Then
            Target.Refresh()
        End If
    End Sub

    Public Sub SuspendDrawing(ByVal Target As Control)
        SendMessage(Target.Handle, WM_SETREDRAW, 0, 0)
    End Sub

    ''' <summary>
    ''' Defaults to repainting at once.
    ''' </summary>
    Public Sub ResumeDrawing(ByVal Target As Control)
        ResumeDrawing(Target, True)
    End Sub
End Module
