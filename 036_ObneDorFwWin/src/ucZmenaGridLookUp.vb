' Composite editor that gives its check box, grid lookup and label the inherited Checker, Editor
' and Label roles, except in design mode.
Imports System.ComponentModel
Imports ObneDor.Fw.Base

<ToolboxItem(True)> _
Partial Public Class ucZmenaGridLookUp
    Inherits bCheckPlusEditor

    Public Sub New()
        Me.InitializeComponent()
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub

        Checker = bChkEdit
        Editor = bLookUp
        Label = bLabel
    End Sub
End Class
