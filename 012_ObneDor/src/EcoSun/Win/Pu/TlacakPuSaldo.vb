' Declares the designer-side half of a form derived from TlacakEcoSun: editor controls built on
' DevExpress, the layout items and groups that place them, and a container of components that
' Dispose releases. The editors are mostly checked combo boxes, date, check, calc, text,
' image-combo and lookup editors. Because they are declared WithEvents, handlers in the other half
' of the class can bind to them with Handles clauses. Three non-control fields at the end hold
' shared data and state for the form.
Imports System.Data.SqlClient
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.Pu
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TlacakPuSaldo
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The container is released only when disposing is True, meaning Dispose was called
        ' explicitly rather than from a finalizer. The null check covers forms whose components
        ' container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This must run on both paths so the base form still releases its own window and
        ' resources; returning early here would skip that cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means any handler declared with Handles is rebound automatically whenever one of
    ''' these fields is assigned a new instance.
    ''' </summary>
    Friend WithEvents BCheckedComboBoxEditHraniceOmeskania As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemHraniceOmeskania As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' EmptySpaceItem1 through EmptySpaceItem5 use the plain DevExpress type, while
    ''' BEmptySpaceItem1 and BEmptySpaceItem2 use the ObneDor.Fw.Win type, so code that walks the
    ''' layout looking for one type will not find the other.
    ''' </summary>
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BDateEditKDatumu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemKDatumu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditTypNorritec As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemTypNorritec As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditHraniceOmeskania As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemHraniceOmeskaniaText As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditHranica3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHranica2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHranica1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemHranica1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemHranica2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemHranica3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditPartner As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemPartner As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKDatumu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents DateEditPoDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents DateEditOdDatumu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents CheckEditOdDo As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutOdDatumu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPoDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GroupHranicaOmeskania1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GroupHranicaOmeskania2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GroupHranicaOmeskania3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditUcet As ObneDor.Fw.Win.bCheckedComboBoxEdit
    ''' <summary>
    ''' Unlike the surrounding layout items, this one is a plain DevExpress LayoutControlItem, so a
    ''' cast to bLayoutControlItem on it would fail.
    ''' </summary>
    Friend WithEvents LayCtrlUcet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EditHospodarskeStrediska As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemHS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRozpisatUhrady As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemRoypisatUhrady As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditudziaMena As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemCudziaMena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditCoZobrazit As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemCoZobrazit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditSpZoradenia As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemSpZoradenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSumarizovatZaPartnera As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemSumZaPartnera As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditTypyDokladov As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents layTypyDokladov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPridatAjOdstranenychPartnerov As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layPridatAjOdstranenychPartnerov As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' BCalcEditHranica4 and its layout item are declared after the other three calc editors and
    ''' are separate from the three GroupHranicaOmeskania groups.
    ''' </summary>
    Friend WithEvents BCalcEditHranica4 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemHranica4 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' A class-level Dim is Private in Visual Basic, and because it is not ReadOnly it can be
    ''' reassigned at any point in the form's life.
    ''' </summary>
    Dim AplikaciaData As ObneDor.Fw.Data.AplikaciaData
    ''' <summary>
    ''' ReadOnly lets this field be assigned only where it is declared or in a constructor, so the
    ''' reference stays fixed once the form is built.
    ''' </summary>
    Private ReadOnly _saldoReportData As SaldoReportData
    ''' <summary>
    ''' Unlike _saldoReportData, this table reference can be replaced after construction, so code
    ''' that reads it should expect it may be Nothing or may have changed.
    ''' </summary>
    Private _tableSposobOcenenia As DataTable


End Class
End Namespace
