' Declares the designer-held half of a DevExpress-based form: its component container and
' disposal, WithEvents fields for every editor, button and layout item, and a few shared and
' instance fields. The editors include a validity date, two numeric calc edits, eight numbered
' price check boxes plus a purchase-price one, image combo boxes, checked combo boxes and a text
' edit. Layout items place them under one root group and a separate price group. Because the
' fields are WithEvents, any method of the partial class with a Handles clause on one of them is
' wired automatically when a control is assigned to that field.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormZmenaCien
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on the explicit Dispose path. When disposing is False the
        ' call comes from finalization, where other managed objects may already be finalized and
        ' must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs last and on both paths, so the form's own resources are released
        ' after its child components are gone.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to a WithEvents field detaches Handles-bound methods from the old
    ''' control and attaches them to the new one. Replacing a control therefore keeps its handlers
    ''' without manual AddHandler calls.
    ''' </summary>
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditPlatnost As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLabelControlMark As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BCalcEditValue As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents btnCancel As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnPrepocitaj As ObneDor.Fw.Win.bSimpleButton
    ''' <summary>
    ''' The eight price check boxes share the name prefix BCheckEditCena and differ only in the
    ''' trailing digit, 1 to 8. This is the same prefix that is held in CHB_NAME.
    ''' </summary>
    Friend WithEvents BCheckEditCena8 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCena7 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCena6 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCena5 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCena4 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCena3 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCena2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCena1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditTypZmeny As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLookUpEditTypVyberu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPlatnost As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupCeny As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditCenaNakup As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditZmenaPrirazky As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents layPrirazkaZmena As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditPrirazka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layPrirazkaHodnota As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents layPrirazkaText As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckedComboBoxEditOrganizacia As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents lciOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditZaokruhlovanie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemZaokruhlovanie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layNaZakladeCeny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditTovarSkupiny As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNakCennik As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNC As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditNaZakladeCeny As ObneDor.Fw.Win.bImageComboBoxEdit

    ''' <summary>
    ''' Shared, so one price list value is common to every instance of the form and is not tied to
    ''' any single form's lifetime. Two open forms read and overwrite the same value.
    ''' </summary>
    Private Shared cennik As tCennik
    Private uPanel As uPanelGrid


    ''' <summary>
    ''' The value equals the common prefix of the numbered price check box fields. For example,
    ''' CHB_NAME &amp; 3 yields BCheckEditCena3, the name of the third one.
    ''' </summary>
    Private Const CHB_NAME As String = "BCheckEditCena"
    Private Const CHARAKTER_CENY As String = "CharakterCeny"

#Region "Prehladavac"

    'vyhľadávací panel tovar
    Private WithEvents uPrehladavacKarta As PrehladavaniePanelGridu_tKartaSkladova
    'vyhľadávací panel NC
    Private WithEvents uPrehladavacNC As PrehladavaniePanelGridu_NC

#End Region

End Class
End Namespace
