' Designer half of a detail edit form derived from _frmEditDetail, declaring its layout items,
' editors and lookups plus public and private fields for a DevExpress scheduler control,
' appointment form controller and appointment. Dispose frees the designer's component container
' before running base disposal.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditSkolenia : Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components may be Nothing, and managed cleanup runs only when disposing is True.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs last, after the contained components are released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to the events of these controls.
    ''' </summary>
    Friend WithEvents DurationEditPripomienka As DevExpress.XtraScheduler.UI.DurationEdit
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BMemoEditPopisSchodzky As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BGridLookUpEditXnoPrevadzka As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPrevadzka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhSkolenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem30 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem39 As ObneDor.Fw.Win.bLayoutControlItem

    Public Kalendar As eKalendar  'savanie miesta a textu zo schodzky
    Public SchodzkaHelper As PomocnyObjektScheduler

    ''' <summary>
    ''' These are public fields, so code outside the form can set the scheduler control, controller
    ''' and appointment directly.
    ''' </summary>
    Public control As DevExpress.XtraScheduler.SchedulerControl
    Public controller As DevExpress.XtraScheduler.UI.AppointmentFormController
    Public apt As DevExpress.XtraScheduler.Appointment
    Public openRecurrenceForm As Boolean
    ''' <summary>
    ''' These four private fields are reachable only from inside this class.
    ''' </summary>
    Private predDokoncene As Boolean  'pomocne premenne
    Private predPrecitane As Boolean
    Private predTermin As Date
    Private predZodpovedny As tUzivatel

    ''' <summary>
    ''' As an Integer field it starts at 0.
    ''' </summary>
    Public suspendUpdateCount As Integer
    ''' <summary>
    ''' Dim at class level declares a Private field, separate from the public controller field
    ''' above.
    ''' </summary>
    Dim _UpdateController As DevExpress.XtraScheduler.UI.AppointmentFormController

End Class
End Namespace
