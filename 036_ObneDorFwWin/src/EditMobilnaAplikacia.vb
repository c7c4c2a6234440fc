' Declares, as Friend WithEvents fields, the editors, buttons, label, check box and grid panel of
' a designer-generated partial edit form derived from _frmEditDetail. It also declares the layout
' control items, empty space items and label items that position those controls in the form's
' layout. Beyond the controls, the class keeps two fields of its own: the components container and
' a Boolean flag. Because every control field is WithEvents, a handler written with a Handles
' clause on the class binds to whichever instance the field currently holds.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraVerticalGrid.Events
Imports ObneDor.Fw.Base
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditMobilnaAplikacia
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Declared through the IContainer interface; it holds Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "Designer Part"

    ''' <summary>
    ''' Friend access makes these fields reachable from anywhere in the assembly. Because they are
    ''' WithEvents, assigning a new control to one of them moves any Handles-bound handlers from the
    ''' old instance to the new one.
    ''' </summary>
    Friend WithEvents LayoutControlItem30 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents BCheckEditUdrzPripadov As bCheckEdit
    Friend WithEvents LayoutControlItem31 As bLayoutControlItem
    Friend WithEvents BTextEditWEBApkConfigXML As bTextEdit
    Friend WithEvents LayoutControlItem32 As bLayoutControlItem
    Friend WithEvents BSimpleButtonOpen21 As bSimpleButton
    Friend WithEvents LayoutControlItem33 As bLayoutControlItem
    Friend WithEvents BTextEditRok As bTextEdit
    Friend WithEvents LayoutControlItem34 As bLayoutControlItem
    Friend WithEvents UPanelGridMobilneZariadenia As uPanelGrid
    Friend WithEvents LayoutControlItem35 As bLayoutControlItem
    Friend WithEvents BSimpleButtonTestServerWeb As bSimpleButton
    Friend WithEvents BTextEditServerWeb As bTextEdit
    Friend WithEvents LayoutControlGroupPrisCesty As bLayoutControlGroup
    Friend WithEvents LayoutControlItem36 As bLayoutControlItem
    ''' <summary>
    ''' A DevExpress SimpleLabelItem shows text directly in the layout without hosting a separate
    ''' control, unlike the bLabelControl further down, which needs its own layout control item.
    ''' </summary>
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem37 As bLayoutControlItem
    Friend WithEvents BSimpleButtonTestServerLan As bSimpleButton
    Friend WithEvents BTextEditServerLan As bTextEdit
    Friend WithEvents LayoutControlItem38 As bLayoutControlItem
    Friend WithEvents LayoutControlItem39 As bLayoutControlItem
    Friend WithEvents BSimpleButtonTestWcfDir As bSimpleButton
    Friend WithEvents BTextEditWcfDir As bTextEdit
    Friend WithEvents EmptySpaceItem11 As bEmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem40 As bLayoutControlItem
    Friend WithEvents LayoutControlItem41 As bLayoutControlItem
    Friend WithEvents BSimpleButtonTestApkDir As bSimpleButton
    Friend WithEvents BTextEditApkDir As bTextEdit
    Friend WithEvents LayoutControlItem42 As bLayoutControlItem
    Friend WithEvents LayoutControlItem43 As bLayoutControlItem
    Friend WithEvents BSimpleButtonGenXml As bSimpleButton
    Friend WithEvents BTextEditXmlDir As bTextEdit
    Friend WithEvents LayoutControlItem44 As bLayoutControlItem
    Friend WithEvents LayoutControlItem45 As bLayoutControlItem
    Friend WithEvents BSimpleButtonTestXml As bSimpleButton
    Friend WithEvents LayoutControlItem46 As bLayoutControlItem
    Friend WithEvents BSimpleButtonPrintQrCodes As bSimpleButton
    Friend WithEvents BSimpleButtonGenDefValues As bSimpleButton
    Friend WithEvents EmptySpaceItem8 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem47 As bLayoutControlItem
    Friend WithEvents LayoutControlItem48 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As bEmptySpaceItem
    Friend WithEvents BLabelControl1 As bLabelControl
    Friend WithEvents LayoutControlItemInfoLabel As bLayoutControlItem
    Friend WithEvents BSimpleButtonLoadXmlDir As bSimpleButton
    Friend WithEvents BSimpleButtonLoadApkFolder As bSimpleButton
    Friend WithEvents BSimpleButtonLoadWcfDir As bSimpleButton
    Friend WithEvents EmptySpaceItem13 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem49 As bLayoutControlItem
    Friend WithEvents LayoutControlItem50 As bLayoutControlItem
    Friend WithEvents LayoutControlItem51 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As bEmptySpaceItem
#End Region

    ''' <summary>
    ''' Instance state shared by the whole class. Like every uninitialised Boolean field in Visual
    ''' Basic, it starts as False for each new form.
    ''' </summary>
    Private _validating As Boolean
End Class
