' Scheduler resources tree registered for the toolbox, adding nothing to the base behaviour.
Imports DevExpress.Utils
Imports DevExpress.XtraScheduler.UI
Imports System.ComponentModel

<ToolboxBitmap(GetType(ResourcesTree))> _
<ToolboxItem(True)> _
Public Class bResourcesTree
    Inherits ResourcesTree

    Public Sub New()
        MyBase.New()

    End Sub


End Class
