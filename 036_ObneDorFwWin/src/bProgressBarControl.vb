''' <summary>
''' Exposes ProgressBarControl in the toolbox under this name; the constructor only calls the base
''' one.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(DevExpress.XtraEditors.ProgressBarControl)), System.ComponentModel.ToolboxItem(True)> Public Class bProgressBarControl
    Inherits DevExpress.XtraEditors.ProgressBarControl
   
    Public Sub New()
        MyBase.New()
    End Sub

End Class
