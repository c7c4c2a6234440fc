Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.lists

Namespace EcoSun.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditMelvavelPrihlaseny
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLayoutControl2 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelInfoArchiv1 As ObneDor.EcoSun.Win.Melvavel.uPanelInfoArchiv
    Friend WithEvents UPanelGridFileSelneRix1 As ObneDor.SelneRix.Win.uPanelGridFileSelneRix
    Friend WithEvents BLookUpEditXpcPovodnaCirkZbor As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BEnumGridLookUpEditStav As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BDateEditDatumPrihlasenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BSearchLookUpEditMestoKrstu As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BDateEditDatumKrstu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumKonfirmacie As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditCeleMelvavelMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditHospodarskeStredisko As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonVyctSpisu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BTextEditEvidCisloOs As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMiestoNarodenia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDatumNarodenia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDieta As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents UPnaleInfoAdresaOsobyPrechod As ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa
    Friend WithEvents UPnaleInfoAdresaOsobyTrvala As ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa
    Friend WithEvents UPnaleInfoDieta As ObneDor.EcoSun.Win.Melvavel.uPanelInfoOsoba
    Friend WithEvents BSearchLookUpEditMiestoKonfirm As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditZapisal As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView8 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BDateEditDatumzapisu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditRok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BSearchLookUpEditKnaz As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditIDCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXpcCirkZbor As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents RtFpanelPoznamka As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup3 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup15 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem

    Private lServerCollectionManzel As XPServerCollectionSourceSun
    Private luPanelInfoParametre As uPanelInfoParametre
End Class
End Namespace
