Namespace EcoSun.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditMelvavelZbierka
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
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BLayoutControl2 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BCheckEditPovinnaPLatba As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BTextEditZaRok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditDatPovinnZaplat As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents UPanelGridFileEcoSun1 As uPanelGridFileEcoSun
    Friend WithEvents BDateEditDatumPoslPlatby As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents bDateEditDatVytvZbierky As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLookUpEditHospodarskeStredisko As ObneDor.Fw.Win.bLookUpEditXpc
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
    Friend WithEvents BCheckEditZaplatene As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditVyskaPlatby As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZaplatenaSuma As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BEnumGridLookUpEditTypPLatby As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPocPlatiacich As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPoczaZaPlat As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditPozadSuma As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditUzGeneroval As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BSimpleButtonVyctSpisu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCalcEditChybajuca As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup15 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditPocPlatiacich1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditVekovaHranica As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditVyskaPlatby1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem

    Dim lServerCollectionManzel As ObneDor.Fw.Data.XPServerCollectionSourceSun

    Dim luPanelInfoParametre As uPanelInfoParametre

    Public Event Informuj As InformujEventHandler

End Class
End Namespace
