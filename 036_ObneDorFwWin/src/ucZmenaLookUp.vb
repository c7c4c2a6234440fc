<System.ComponentModel.ToolboxItem(True)> _
Partial Public Class ucZmenaLookUp
    Inherits bCheckPlusEditor

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Fw.Base.Systemove.IsDesignMode = False Then
            ' Assigned only at run time; in design mode these base members stay unset.
            Checker = Me.bChkEdit
            Editor = Me.bLookUp
            Label = Me.bLabel
        End If
    End Sub

End Class
