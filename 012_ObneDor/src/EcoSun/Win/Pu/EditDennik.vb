' Declares the controls of a DevExpress-based edit-detail form derived from _frmEditDetail, each
' held in a WithEvents field. It also holds four fields of form state: a public XPCollectionSun, a
' ZapisSaldoHelper, a Boolean flag and a tDennik reference.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditDennik
    Inherits Fw.Win._frmEditDetail

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is WithEvents, so a handler written with a Handles clause attaches to
    ''' whatever instance the field holds. It moves to the new instance when the field is
    ''' reassigned.
    ''' </summary>
    Friend WithEvents BSimpleButtonAplikovatSablonu As Fw.Win.bSimpleButton
    Friend WithEvents layAplikovatSablonu As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BarButtonItemUlozitSablonu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BTextEditPoznamka As bMRUEdit
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem20 As bEmptySpaceItem
    Friend WithEvents BLookUpEditMena As bLookUpEditXpc
    Friend WithEvents layMena As bLayoutControlItem
    Friend WithEvents BButtonEditKurz As bButtonEditKurz
    Friend WithEvents layKurz As bLayoutControlItem
    Friend WithEvents BCalcEditMDCM As bCalcEdit
    Friend WithEvents layCiastkaMDCM As bLayoutControlItem
    Friend WithEvents BCalcEditDLCM As bCalcEdit
    Friend WithEvents layCiastkaDLCM As bLayoutControlItem
    Friend WithEvents layCudziaMena As bLayoutControlGroup
    ''' <summary>
    ''' Unlike the BarButtonItem above, a BarCheckItem keeps a checked state as well as raising
    ''' click events.
    ''' </summary>
    Friend WithEvents BarCheckItemCudziaMena As DevExpress.XtraBars.BarCheckItem

    ''' <summary>
    ''' This field is public, so code outside the form can set or read it; it is Nothing until
    ''' assigned.
    ''' </summary>
    Public EditCollectionDoklad As XPCollectionSun

    ''' <summary>
    ''' At class level, Dim makes this field Private; it is Nothing until assigned.
    ''' </summary>
    Dim SaldoHelper As ZapisSaldoHelper

    ''' <summary>
    ''' Like every Boolean field, this starts as False until code sets it.
    ''' </summary>
    Dim ObnovaPrvkovCMNaplanovana As Boolean

    ''' <summary>
    ''' This is Nothing until code assigns a tDennik to it.
    ''' </summary>
    Dim PolozkaSoZmenenouMenou As tDennik

End Class
End Namespace
