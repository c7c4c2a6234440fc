' Derives the DevExpress checked list box unchanged, making it available in the toolbox under this
' name.
Imports System.Windows.Forms
Imports ObneDor.Fw.Base

Imports DevExpress.XtraEditors

<System.Drawing.ToolboxBitmap(GetType(CheckedListBoxControl)), System.ComponentModel.ToolboxItemAttribute(True)>
Public Class bCheckedListBoxControl
    Inherits DevExpress.XtraEditors.CheckedListBoxControl


End Class
