''' <summary>
''' Toolbox-visible DateNavigator subclass that adds no behaviour beyond the base constructor.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraScheduler.DateNavigator)), System.ComponentModel.ToolboxItem(True)>
Public Class bDateNavigator
    Inherits DevExpress.XtraScheduler.DateNavigator

    Public Sub New()
        MyBase.New()
    End Sub
End Class
