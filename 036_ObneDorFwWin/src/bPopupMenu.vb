' Popup menu offered in the toolbox, with a Tag property for caller data.
Imports System.ComponentModel
Imports DevExpress.XtraBars
<ToolboxBitmap(GetType(PopupMenu)), ToolboxItem(True)>
Public Class bPopupMenu
    Inherits PopupMenu
    Public Property Tag As Object
End Class
