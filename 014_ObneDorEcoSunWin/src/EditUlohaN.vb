Imports ObneDor.Fw.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditUlohaN
    Inherits ObneDor.EcoSun.Win.EditUlohaBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVynosyPlan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPriznak1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItemOtvorDoklad As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Checked combo boxes hold several selections at once. By default their EditValue is one
    ''' string of the checked values joined by the separator character, so code must split or join
    ''' that string when reading or writing it.
    ''' </summary>
    Friend WithEvents BCheckedComboBoxDalsiZodp As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxDalsiVykon As ObneDor.Fw.Win.bCheckedComboBoxEdit
    ''' <summary>
    ''' These items use the plain DevExpress layout types instead of the ObneDor.Fw.Win wrappers
    ''' used for most items here. Members that only the wrapper types add are not available on them.
    ''' </summary>
    Friend WithEvents LayoutControlItem87 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckedComboBoxSleduju As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarButtonItemVytvoritObjednavku As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BCalcEditTrvaniePlan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItemKopia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BSpinEditSablona As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditDalsieZariadenia As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem

    Dim _maUkonPravo As Boolean
    ''' <summary>
    ''' A BarItemLink is one placement of a bar item on screen, and one BarButtonItem can have links
    ''' in several bars or menus. Settings held on the link, such as starting a group, affect only
    ''' that placement. Settings on the item affect every link.
    ''' </summary>
    Dim Link As DevExpress.XtraBars.BarItemLink
    ''' <summary>
    ''' These public fields have no initializer, so they are Nothing until a caller sets them.
    ''' Nothing in this part of the class assigns them, and code reading them must allow for a form
    ''' opened without them.
    ''' </summary>
    Public ParentKontakt As ObneDor.EcoSun.Data.tOrganizacia
    Public ParentProjekt As ObneDor.EcoSun.Data.tPripad
    ''' <summary>
    ''' Both names get the DateTime type, because one As clause in a Dim list applies to every name
    ''' before it. DateTime is a value type, so these start at its default value. An Is Nothing test
    ''' cannot be used to see whether they were set.
    ''' </summary>
    Dim StartTime, EndTime As DateTime
    Public SchodzkaHelper As PomocnyObjektScheduler
    Public control As DevExpress.XtraScheduler.SchedulerControl    ' Scheduler where to place the new appointment
    Public suspendUpdateCount As Integer
    ''' <summary>
    ''' The DevExpress form controller works on a copy of the appointment. Edits reach the stored
    ''' appointment only when the controller's changes are applied.
    ''' </summary>
    Public controller As DevExpress.XtraScheduler.UI.AppointmentFormController
    Public Kalendar As eKalendar

    'Zachytim stav pri loade
    ''' <summary>
    ''' Starts False. It sits beside the state captured at load above.
    ''' </summary>
    Private bolLoad As Boolean
    Dim BolDalsiKrok As Boolean

    '31.01.2025
    Dim _UpdateController As DevExpress.XtraScheduler.UI.AppointmentFormController

    Private lNewButtonMenuTrovy As ButtonMenuTrovy
    ''' <summary>
    ''' Starts as Nothing; nothing in this part of the class assigns it.
    ''' </summary>
    Private PrvaNedokocenaUloha As ObneDor.EcoSun.Data.tUloha
End Class
