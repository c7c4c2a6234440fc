' A TextEdit subclass with an empty constructor, shown in the toolbox.
Imports System.Drawing.Printing
Imports System.Windows
<Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.TextEdit)), ComponentModel.ToolboxItem(True)>
Public Class bTest
    Inherits DevExpress.XtraEditors.TextEdit


    Public Sub New()
    End Sub

End Class
