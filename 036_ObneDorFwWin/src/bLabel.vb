' Label subclass that only adds toolbox attributes to the base class.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.ComponentModel

<ToolboxBitmap(GetType(Label))> _
<ToolboxItem(True)> _
Public Class bLabel
    Inherits Label


    Public Sub New()
        MyBase.New()

    End Sub

End Class
