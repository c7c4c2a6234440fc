' Exposes the DevExpress map control as a toolbox item with unchanged behaviour.
Imports DevExpress.XtraMap

<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraMap.MapControl))>
<ComponentModel.ToolboxItem(True)>
Public Class bMapControl
    Inherits MapControl
End Class
