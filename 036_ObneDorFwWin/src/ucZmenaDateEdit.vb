''' <summary>
''' Outside design mode, the constructor assigns its inner check box, date editor and label to the
''' Checker, Editor and Label members.
''' </summary>
<System.ComponentModel.ToolboxItem(True)> _
Public Class ucZmenaDateEdit

    Public Sub New()
        InitializeComponent()

        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Checker = bChkEdit
            Editor = bDateEdit
            Label = bLabel
        End If
    End Sub

End Class
