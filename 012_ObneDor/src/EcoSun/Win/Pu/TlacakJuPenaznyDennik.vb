' Declares the designer-managed controls of a form derived from TlacakEcoSun: two bDateEdit
' fields, a bLookUpEdit, several bCheckEdit options and a bRadioGroupVyberZGridu, each hosted in
' its own bLayoutControlItem. Because the controls are declared WithEvents, Handles clauses in
' this class can attach to their events. Three private fields hold a unit of work, a grid panel
' and a radio-selection object.
Imports ObneDor.FW.Data
Imports ObneDor.FW.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraReports.UI

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TlacakJuPenaznyDennik
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Holds the designer-created components that Dispose releases; it stays Nothing if none were
    ''' added.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditPokladna As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlPokladna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitOrg As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupVyberZGridu1 As ObneDor.Fw.Win.bRadioGroupVyberZGridu
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPodlaDatumu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlIPodlaDatumu As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' The checked combo boxes for StlpecPohybu, DruhPohybu and HS each have a like-named
    ''' bCheckEdit and layout items of their own.
    ''' </summary>
    Friend WithEvents BCheckedComboBoxEditStlpecPohybu As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditDruhPohybu As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckEditStlpecPohybu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDruhPohybu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemCheckDruhPohybu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemCheckStlpecPohybu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDruhPohybu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemStlpecPohybu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditHS As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemCheckHS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditHS As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemHS As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' These fields are not assigned here and are not declared WithEvents, so Handles clauses
    ''' cannot bind to their events.
    ''' </summary>
    Private UnitOfWorkEcoSun As UnitOfWorkEcoSun
    Private panelPokladne As uPanelGridPenaznyDennikDoklad
    Private lObjektRadiaVybery As ObjektRadioVybery

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components are released only when disposing is True, meaning an explicit Dispose
        ' call. A finalizer pass skips them, and the base call still runs in both cases.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
