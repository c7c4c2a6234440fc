' GroupControl subclass shown in the toolbox; it adds no behaviour of its own.
Imports System.ComponentModel

<ToolboxBitmap(GetType(DevExpress.XtraEditors.GroupControl)), ToolboxItem(True)> Public Class bGroupControl
    Inherits DevExpress.XtraEditors.GroupControl

    Public Sub New()
    End Sub

End Class
