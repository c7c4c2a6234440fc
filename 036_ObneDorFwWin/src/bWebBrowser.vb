' Web browser control registered for the toolbox, with no behaviour of its own.
Imports DevExpress.Utils
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing

<ToolboxBitmap(GetType(WebBrowser))> _
<ToolboxItem(True)> _
Public Class bWebBrowser
    Inherits WebBrowser

    Public Sub New()
        MyBase.New()
    End Sub

End Class
