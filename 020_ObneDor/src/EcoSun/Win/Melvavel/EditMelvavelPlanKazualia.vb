' Designer-side declarations for an edit-detail form built on _frmEditDetail, which pairs a
' DevExpress layout (layout items, a tabbed group, a check box and a file grid panel) with fields
' for editing a DevExpress scheduler appointment. The WithEvents fields let handler methods bind
' to these controls through Handles clauses. The plain fields hold the scheduler control, the
' appointment, its form controllers and an eKalendar object as shared form state.
Imports System.ComponentModel
Imports DevExpress.XtraScheduler
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Melvavel
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditMelvavelPlanKazualia
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Layout items are positioning wrappers only, so removing one changes placement without
    ''' affecting the wrapped control's data.
    ''' </summary>
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditKalendar As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelGridFileEcoSun1 As uPanelGridFileEcoSun
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Private DateTime fields start as DateTime.MinValue until assigned, so readers cannot tell an
    ''' unset time from a real one.
    ''' </summary>
    Private StartTime As DateTime
    Private EndTime As DateTime
    Public SchodzkaHelper As PomocnyObjektScheduler
    Public control As SchedulerControl
    Public apt As Appointment
    ''' <summary>
    ''' Public Integer that starts at zero, with no member here that changes it.
    ''' </summary>
    Public suspendUpdateCount As Integer
    Public controller As AppointmentFormController
    Public Kalendar As eKalendar
    ''' <summary>
    ''' Private field of the same type as the public controller, kept as a separate slot, so
    ''' assigning one does not set the other.
    ''' </summary>
    Private _UpdateController As AppointmentFormController

    Private luPanelInfoParametre As uPanelInfoParametre

End Class
End Namespace
