' Declares the designer-held fields of the ShopZasuvkaStav form, a partial class deriving from
' bXtraFormEcoSun. Most fields are layout empty-space items whose names group them into rows: one
' set follows the SimpleLabelItemDenneData label and another follows the
' SimpleLabelItemFiscalnaTlaciaren label. Each row comes in suffixed variants C, T, P and V, or a
' subset of them. The three private fields at the end hold a unit of work, a tDennaUzavierka
' record and the current ZasuvkaStav, and all parts of the class share them.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.FiscalEcoSun
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.UI

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ShopZasuvkaStav
    Inherits bXtraFormEcoSun

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Data rows never carry a T variant, and Celkom also lacks C, whereas every Fiscal row has all
    ''' four suffixes.
    ''' </summary>
    Friend WithEvents EmptySpaceItemDataZasuvkaC As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataCelkomP As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataCelkomV As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataZasuvkaP As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataZasuvkaV As bEmptySpaceItem
    Friend WithEvents SimpleLabelItemDenneData As SimpleLabelItem
    Friend WithEvents EmptySpaceItemFiscalPredajeT As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalVkladyT As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalVkladyP As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalPredajeP As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalVkladyV As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalPredajeV As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalVkladyC As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalPredajeC As bEmptySpaceItem
    Friend WithEvents SimpleLabelItemFiscalnaTlaciaren As SimpleLabelItem
    Friend WithEvents EmptySpaceItemFiscalVyberyC As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalVyberyT As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalVyberyP As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalVyberyV As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalUhradyFaC As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalUhradyFaT As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalUhradyFaP As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalUhradyFaV As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalObratC As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalObratT As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalObratP As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemFiscalObratV As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataCentoveVyrovnanieC As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataCentoveVyrovnanieP As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataCentoveVyrovnanieV As bEmptySpaceItem
    ''' <summary>
    ''' WithEvents lets Handles clauses in any part of this partial class subscribe to the check
    ''' box's events.
    ''' </summary>
    Friend WithEvents BCheckEditLenDnesne As bCheckEdit
    Friend WithEvents BLayoutControlItemLenDnesne As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataQrKodyP As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataQrKodyV As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataQrKodyC As bEmptySpaceItem

    ''' <summary>
    ''' Because these two fields are ReadOnly, they can be assigned only in a constructor or
    ''' initializer of this class and stay fixed for the form's lifetime.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkEcoSun
    Private ReadOnly Uzavierka As tDennaUzavierka
    ''' <summary>
    ''' A class-level Dim field is Private, and unlike the two above it can be reassigned after
    ''' construction.
    ''' </summary>
    Dim _Stav As ZasuvkaStav

End Class
End Namespace
