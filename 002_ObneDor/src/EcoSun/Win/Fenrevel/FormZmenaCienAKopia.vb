' Holds the designer-side half of a partial form class, built on the bXtraForm base. It declares
' the form's editors, buttons and layout items: image combo boxes, a calc edit, date edits,
' checked combo boxes, check edits and two simple buttons, each placed in the layout control
' through a layout item. It also overrides Dispose so that the designer's component container is
' released before the base form tears itself down. Three plain fields at the end hold state that
' the other half of the class can read and write.
Imports System.ComponentModel

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormZmenaCienAKopia
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so the container is only touched on an explicit Dispose
        ' (disposing True) and only when the designer actually created one; otherwise components
        ' stays Nothing and the call is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, after the container is released, so the base form
        ' frees its own resources whether or not any designer components existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the other partial half bind to these controls' events,
    ''' and Friend exposes them to code in the same assembly.
    ''' </summary>
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLabelControlMark As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BCalcEditValue As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents btnCancel As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnPrepocitaj As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLookUpEditTypZmeny As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLookUpEditTypVyberu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' This item and SimpleLabelItem1 use the DevExpress layout types directly rather than the
    ''' ObneDor.Fw.Win wrappers used for the other layout items.
    ''' </summary>
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditZaokruhlovanie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemZaokruhlovanie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditNaZakladeCeny As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents layNaZakladeCeny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditTovarSkupiny As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKopia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditPlatnost As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVymazat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroupKopia As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditZmenitPlatnostPovodneho As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layZmenitPlatnostPovodneho As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditPovodnyPlatnostOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BImageComboBoxEditPlatnostPovodny As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents layPlatnostPovodny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layPovodnyPlatnostOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditPlatnostPovodnyDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents layPovodnyPlatnostDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditkategoria2 As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditkategoria1 As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditZachovatCeny As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemZachovatCeny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditVybraneKarty As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemVybraneKarty As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Dim at class level declares a Private field; like Uow, it starts as Nothing until the other
    ''' half of the class assigns it.
    ''' </summary>
    Dim uPanel As Fw.Win.uPanelGrid
    Dim Uow As EcoSun.Data.UnitOfWorkEcoSun

    ''' <summary>
    ''' As a Boolean field, it defaults to False until something sets it.
    ''' </summary>
    Private ZmenaSadzbyDPH As Boolean

End Class
End Namespace
