' Exposes the DevExpress document manager in the toolbox without changing its behavior.
Imports System.ComponentModel

<ToolboxItem(True)>
Public Class bDocumentManager : Inherits DevExpress.XtraBars.Docking2010.DocumentManager

End Class
