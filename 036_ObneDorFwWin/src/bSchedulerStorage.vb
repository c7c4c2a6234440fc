' Scheduler storage subclass whose only addition is the public typResource field, which holds a
' Type.
Imports DevExpress.Utils
Imports System.ComponentModel
Imports DevExpress.XtraScheduler

<ToolboxBitmap(GetType(SchedulerStorage))> _
<ToolboxItem(True)> _
Public Class bSchedulerStorage
    Inherits SchedulerStorage

    Public typResource As Type

    Public Sub New()
        MyBase.New()

    End Sub


End Class
