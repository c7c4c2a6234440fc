' A check-plus editor whose checkbox, lookup and label are wired to its designer controls only at
' run time.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base

<System.ComponentModel.ToolboxItem(True)>
Public Class ucZmenaEnum
    Inherits bCheckPlusEditor

    Public Sub New()
        InitializeComponent()
        If Not Systemove.IsDesignMode Then
            Me.Checker = Me.bChkEdit
            Me.Editor = Me.bLookUp
            Me.Label = Me.bLabel
        End If
    End Sub
End Class
