' Declares the designer-generated part of the EditPE form: the editors, layout items, button and
' tab page it adds to those of EditDokladExterny. Every control field is WithEvents, so handlers
' in the other part of the class can bind to them with Handles clauses. Assigning a new instance
' to such a field moves those handlers to the new object.
Imports ObneDor.Fw.Win.C_Forms
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win.C_Forms.C_Tabele

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPE
    Inherits EditDokladExterny

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Private, unlike the Friend fields below, so only code inside EditPE can reach this grid
    ''' repository item.
    ''' </summary>
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly, not just from
    ''' subclasses.
    ''' </summary>
    Friend WithEvents BImageComboBoxEditSkontoDatum As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem11 As bLayoutControlItem
    Friend WithEvents BCalcEditSkonto As bCalcEdit
    Friend WithEvents BLayoutControlItem12 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem23 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditCasNarocnost As bCalcEdit
    Friend WithEvents BLookUpEditChystal As bLookUpEdit
    Friend WithEvents BLookUpEditKontroloval As bLookUpEdit
    Friend WithEvents BLayoutControlItemKontroloval As bLayoutControlItem
    Friend WithEvents BLayoutControlItemChystal As bLayoutControlItem
    Friend WithEvents BLayoutControlItemCasNarocnost As bLayoutControlItem
    Friend WithEvents BCheckEditGenerovatKorekcnePolozkyPreDPH As bCheckEdit
    Friend WithEvents layGenerovatKorekcnePolozkyPreDPH As bLayoutControlItem
    Friend WithEvents BSimpleButtonPripojitDL As bSimpleButton
    Friend WithEvents layPripojitDL As bLayoutControlItem
    Friend WithEvents TabPageDodacieListy As bXtraTabPage
    Friend WithEvents BTextEditCisloObj As bTextEdit
    Friend WithEvents BLayoutControlItem13 As bLayoutControlItem
    Friend WithEvents BDateEditUhradaColnemuUradu As bDateEdit
    Friend WithEvents BLayoutControlItem14 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BCheckEditPriznak2 As bCheckEdit
    Friend WithEvents layPriznak2 As bLayoutControlItem
    Friend WithEvents BCheckEditNezobrazitSkener As bCheckEdit
    Friend WithEvents BLayoutControlItem15 As bLayoutControlItem

    ''' <summary>
    ''' This is not a designer control. As a Boolean field it starts False until code in the class
    ''' sets it.
    ''' </summary>
    Private formLoaded As Boolean

End Class
End Namespace
