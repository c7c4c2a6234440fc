' Grid panel where unmodified keys edit cells directly: Delete zeroes the focused cell, and a
' digit opens the editor and replays that digit.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Models
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports System.Windows.Forms

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridGenerovatPrijemHVCiestocne
    Inherits uPanelGrid
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Closes any open cell editor on entering the grid.
    ''' </summary>
    Public Overrides Sub EnterVGride()
        Me.GridView.CloseEditor()
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If Not e.Control And Not e.Alt And Not e.Shift Then
            If e.KeyCode = Keys.Delete Then
                e.Handled = True
                ' Handled suppresses the grid's own Delete handling, and the cell gets 0 rather
                ' than an empty value.
                Me.GridView.SetFocusedValue(0)
            End If
            If e.KeyValue >= Keys.D0 And e.KeyValue <= Keys.D9 Or e.KeyValue >= Keys.NumPad0 And e.KeyValue <= Keys.NumPad9 Then
                e.Handled = True
                ' The key was swallowed, so BeginInvoke opens the editor after this event
                ' finishes, and the digit is then resent.
                BeginInvoke(New InvokeEdit(AddressOf ShowEditor), e.KeyValue)
            End If
        End If
    End Sub
    Public Delegate Sub InvokeEdit(key As Integer)
    Private Sub ShowEditor(key As Integer)
        GridView.ShowEditor()
        ' Keys.NumPad7 minus Keys.NumPad0 gives 7, which SendKeys types into the open editor.
        SendKeys.Send((If(key >= Keys.D0 And key <= Keys.D9, key - Keys.D0, key - Keys.NumPad0)).ToString())
    End Sub
End Class

End Namespace
