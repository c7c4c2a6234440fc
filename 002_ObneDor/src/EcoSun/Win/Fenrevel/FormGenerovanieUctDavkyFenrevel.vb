' Declares the controls and state of a parameter form derived from bXtraFormParam, as one part of
' a partial class. It holds eight check boxes, a radio group and a lookup editor, each paired with
' a layout item, plus separators and spacers. It also keeps a unit of work, two data tables, two
' validation objects and a public GenerovanieDavkyOasis instance that code outside the form can
' reach.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormGenerovanieUctDavkyFenrevel
    Inherits ObneDor.Fw.Win.bXtraFormParam

    ''' <summary>
    ''' Designer-standard container for the non-visual components the form owns.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events through Handles clauses,
    ''' and Friend exposes each control to the whole assembly.
    ''' </summary>
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditZalohy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPreddavky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BCheckEditVE As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVI As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPE As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPI As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' This is the only radio group on the form, and its layout item is named rather than numbered.
    ''' </summary>
    Friend WithEvents BRadioGroupSklad As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents laySkladUctovanie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRozdielSklad As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator4 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem13 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditUkoloveListkyNNV As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layUkoloveListky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditUkoloveListkyZNV As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' This is the form's only lookup editor, and it is placed by the DevExpress-typed item
    ''' declared below.
    ''' </summary>
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEdit
    ''' <summary>
    ''' These three are typed as plain DevExpress layout classes rather than the ObneDor.Fw.Win
    ''' wrappers used elsewhere, so only DevExpress members are reachable through them.
    ''' </summary>
    Friend WithEvents layTypDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditFaHromadne As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layFaHromadne As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' A class-level Dim is Private, so this unit of work is reachable only from inside the form.
    ''' </summary>
    Dim Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Being Public, this object can be assigned or read by code outside the form.
    ''' </summary>
    Public gdo As GenerovanieDavkyOasis

    ''' <summary>
    ''' These tables are fields, so their contents persist across method calls for the life of the
    ''' form.
    ''' </summary>
    Dim dtObdo As DataTable
    Dim dtRoky As DataTable
    ''' <summary>
    ''' These validation objects are held as fields, so they outlive any single method call.
    ''' </summary>
    Dim compareValidationIsNotBlank As ValidationNieJePrazdny
    Dim customValidationRuleDatumOdDo As ValidationRuleDatumOdDo

End Class
End Namespace
