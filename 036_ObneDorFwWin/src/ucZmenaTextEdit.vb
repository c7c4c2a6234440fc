' Composite editor that combines a check box, a text edit and a label through the inherited
' Checker, Editor and Label roles.
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports Dxp = DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<ToolboxItem(True)> _
Public Partial Class ucZmenaTextEdit
    Inherits bCheckPlusEditor

    Public Sub New()
        Me.InitializeComponent()
        ' In design mode the roles stay unassigned, and only the controls are built.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub

        Checker = bChkEdit
        Editor = bTextEdit
        Label = bLabel
    End Sub
End Class
