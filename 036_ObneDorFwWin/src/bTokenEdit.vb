' Token editor that adds nothing to TokenEdit beyond its toolbox icon and toolbox visibility.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
<ToolboxBitmap(GetType(TokenEdit)), ToolboxItem(True)> _
Public Class bTokenEdit
    Inherits TokenEdit
End Class
