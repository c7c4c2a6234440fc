' Declares the editors and layout items of a detail edit form that derives from the framework's
' _frmEditDetail, split across partial class parts. The editors form three row groups; in each,
' bTextEdit fields take text and bCalcEdit fields take numbers. SimpleLabelItem and empty-space
' items place captions and gaps in the DevExpress layout. Two private fields, a DataTable and a
' Boolean flag, are state that any part of the class can share.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditDanovePriznanieVykazJU
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Being Friend WithEvents, each editor can be wired to handlers through Handles clauses in any
    ''' part of this partial class. The z4 group has five editors, without the pismeno and odstavec
    ''' fields.
    ''' </summary>
    Friend WithEvents BTs12z4paragraf As bTextEdit
    Friend WithEvents BCs12z4zToho As bCalcEdit
    Friend WithEvents BCs12z4vydavky As bCalcEdit
    Friend WithEvents BCs12z4prijmy As bCalcEdit
    Friend WithEvents BTs12z4stat As bTextEdit
    ''' <summary>
    ''' The z5 group has seven editors: the five kinds in z4 plus pismeno and odstavec.
    ''' </summary>
    Friend WithEvents BTs12z5pismeno As bTextEdit
    Friend WithEvents BTs12z5odstavec As bTextEdit
    Friend WithEvents BTs12z5paragraf As bTextEdit
    Friend WithEvents BCs12z5zToho As bCalcEdit
    Friend WithEvents BCs12z5vydavky As bCalcEdit
    Friend WithEvents BCs12z5prijmy As bCalcEdit
    Friend WithEvents BTs12z5stat As bTextEdit
    ''' <summary>
    ''' The z6 group has the same seven editors as z5.
    ''' </summary>
    Friend WithEvents BTs12z6pismeno As bTextEdit
    Friend WithEvents BTs12z6odstavec As bTextEdit
    Friend WithEvents BTs12z6paragraf As bTextEdit
    Friend WithEvents BCs12z6zToho As bCalcEdit
    Friend WithEvents BCs12z6vydavky As bCalcEdit
    Friend WithEvents BCs12z6prijmy As bCalcEdit
    Friend WithEvents BTs12z6stat As bTextEdit
    ''' <summary>
    ''' SimpleLabelItem shows caption text in the layout without binding to an editor, and the
    ''' empty-space items only hold spacing.
    ''' </summary>
    Friend WithEvents SimpleLabelItem2 As SimpleLabelItem
    Friend WithEvents BEmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As SimpleLabelItem
    Friend WithEvents SimpleLabelItemDieta1 As SimpleLabelItem
    Friend WithEvents SimpleLabelItemDieta2 As SimpleLabelItem
    Friend WithEvents SimpleLabelItemDieta3 As SimpleLabelItem
    Friend WithEvents SimpleLabelItemDieta4 As SimpleLabelItem
    Friend WithEvents SimpleLabelItemDietaSpolu As SimpleLabelItem
    Friend WithEvents SimpleLabelItemZakladDanovnik As SimpleLabelItem
    Friend WithEvents SimpleLabelItemZakladDruhaOsoba As SimpleLabelItem
    Friend WithEvents SimpleLabelItemPocetDeti As SimpleLabelItem
    Friend WithEvents SimpleLabelItemPercentoZoZakladu As SimpleLabelItem
    Friend WithEvents BEmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents SimpleLabelItemPrepocitanyZaklad As SimpleLabelItem
    Friend WithEvents SimpleLabelItemZdenníka As SimpleLabelItem
    Friend WithEvents BEmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents SimpleLabelItemss014 As SimpleLabelItem
    Friend WithEvents SimpleLabelItemss015 As SimpleLabelItem
    Friend WithEvents SimpleLabelItemss016 As SimpleLabelItem
    Friend WithEvents SimpleLabelItemss018 As SimpleLabelItem
    Friend WithEvents SimpleLabelItemSS019 As SimpleLabelItem
    Friend WithEvents SimpleLabelItemSS020 As SimpleLabelItem
    Friend WithEvents SimpleLabelItemSS021 As SimpleLabelItem
    Friend WithEvents SimpleLabelItemSs022 As SimpleLabelItem
    Friend WithEvents SimpleLabelItemSS023 As SimpleLabelItem
    Friend WithEvents SimpleLabelItemSSprijmy As SimpleLabelItem
    Friend WithEvents SimpleLabelItemSSvydavky As SimpleLabelItem

    ''' <summary>
    ''' Private to this class, so only its own parts can read or replace this table.
    ''' </summary>
    Private dtObdobia As DataTable
    ''' <summary>
    ''' As a Boolean field, this flag starts as False until code in the class sets it.
    ''' </summary>
    Private napocet As Boolean
End Class
End Namespace
