' Declares, as a designer-generated partial class, the controls and private state of a detail-edit
' form that derives from _frmEditDetail and implements iFiscalEcoSunForm. The editors are a KR
' block (number, two lookups and a calculator value, gathered in grpKR), a Zaloha amount, a
' NedavatDoPreddavku check and a ZadatKurz toggle button. Layout items and empty-space fillers
' place them. The fields after the controls hold the edited tSaldo, line-item references, a flag
' and a criteria object.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditSaldoUhrada
    Inherits ObneDor.Fw.Win._frmEditDetail
    Implements iFiscalEcoSunForm

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these fields WithEvents lets methods with Handles clauses on them receive the
    ''' controls' events, and reassigning a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents BTextEditCisloKR As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUcetKR As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemUcet1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditHSKR As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKR As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents grpKR As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditZaloha As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem14 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemZaloha As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem15 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditNedavatDoPreddavku As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemNedavatDoPreddavku As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckButtonZadatKurz As ObneDor.Fw.Win.bCheckButton
    Friend WithEvents layZadatKurz As ObneDor.Fw.Win.bLayoutControlItem

    Private PokladnicnyDokladPol As tPokladnicnyDokladPol
    Private PenaznyDennikPol As tPenaznyDennik
    ''' <summary>
    ''' DokladPol is Public and typed by the iPolSaldo interface, so code outside the form can
    ''' assign any implementing item.
    ''' </summary>
    Public DokladPol As iPolSaldo


    ''' <summary>
    ''' Starts as False until assigned.
    ''' </summary>
    Private CmUhradaNatvrdo As Boolean
    Private _EditSaldo As tSaldo
    ''' <summary>
    ''' Nothing until assigned.
    ''' </summary>
    Private criteriaUcetUhrada As CriteriaOperator


End Class
