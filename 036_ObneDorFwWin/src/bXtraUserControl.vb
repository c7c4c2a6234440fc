' Partial toolbox-visible user control with an empty parameterless constructor.
Imports System.ComponentModel
Imports DevExpress.XtraEditors

<ToolboxBitmap(GetType(XtraUserControl)), ToolboxItem(True)>
Partial Public Class bXtraUserControl
    Public Sub New()

    End Sub
End Class
