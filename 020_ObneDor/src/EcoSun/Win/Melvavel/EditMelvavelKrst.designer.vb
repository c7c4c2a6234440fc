Namespace EcoSun.Win.Melvavel
Partial Class EditMelvavelKrst
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMelvavelKrst))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPoznamka2 = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelInfoArchiv1 = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoArchiv()
        Me.UPanelInfoPlan1 = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoPlan()
        Me.BTextEditChramKrstu = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridFileEcoSun1 = New ObneDor.SelneRix.Win.uPanelGridFileSelneRix()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.UPnaleInfoAdresaKrstnyRodic3Trvala = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa()
        Me.UPnaleInfoKrstnyRodic3 = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoOsoba()
        Me.BSimpleButton12 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton11 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSearchLookUpEditXnoKrstnyRodic3 = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditCeleMelvavelMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditHospodarskeStredisko = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSimpleButton9 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton7 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton10 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton5 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton8 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton3 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton6 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton4 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVyctSpisu = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditMatka = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditOtec = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditEvidCisloOs = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMiestoNarodenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDatumNarodenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKrsteny = New ObneDor.Fw.Win.bTextEdit()
        Me.UPnaleInfoAdresaKrstnyRodic2Trvala = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa()
        Me.UPnaleInfoKrstnyRodic2 = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoOsoba()
        Me.UPnaleInfoAdresaKrstnyRodic1Trvala = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa()
        Me.UPnaleInfoKrstnyRodic1 = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoOsoba()
        Me.UPnaleInfoAdresaMatkaTrvala = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa()
        Me.UPnaleInfoMatka = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoOsoba()
        Me.UPnaleInfoAdresaOtecTrvala = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa()
        Me.UPnaleInfoOtec = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoOsoba()
        Me.UPnaleInfoAdresaKrstenyPrechod = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa()
        Me.UPnaleInfoAdresaKrstenyTrvala = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoAdresa()
        Me.UPnaleInfoKrsteny = New ObneDor.EcoSun.Win.Melvavel.uPanelInfoOsoba()
        Me.BEnumGridLookUpManzelNemanz = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditDomKrstu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSearchLookUpEditMiestoKrstu = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditZapisal = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatumzapisu = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumKrstu = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditRok = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditKnaz = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoKrstnyRodic2 = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoKrstnyRodic1 = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditIDCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcCirkZbor = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup25 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup15 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup3 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup12 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup5 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup13 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup14 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup11 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup6 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup16 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup17 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup4 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup20 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup19 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup7 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup22 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup23 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup18 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroup8 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup21 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup24 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.BTextEditPoznamka2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditChramKrstu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoKrstnyRodic3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCeleMelvavelMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHospodarskeStredisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMatka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOtec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEvidCisloOs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMiestoNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKrsteny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpManzelNemanz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDomKrstu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditMiestoKrstu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZapisal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumzapisu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumzapisu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumKrstu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumKrstu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKnaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoKrstnyRodic2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoKrstnyRodic1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIDCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcCirkZbor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.BTextEditPoznamka2)
        Me.BLayoutControl2.Controls.Add(Me.UPanelInfoArchiv1)
        Me.BLayoutControl2.Controls.Add(Me.UPanelInfoPlan1)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditChramKrstu)
        Me.BLayoutControl2.Controls.Add(Me.UPanelGridFileEcoSun1)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoAdresaKrstnyRodic3Trvala)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoKrstnyRodic3)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton12)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton11)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditXnoKrstnyRodic3)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditCeleMelvavelMeno)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditHospodarskeStredisko)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton9)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton7)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton10)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton5)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton8)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton3)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton6)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton4)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButtonVyctSpisu)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditMatka)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditOtec)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditEvidCisloOs)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditMiestoNarodenia)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditDatumNarodenia)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditKrsteny)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoAdresaKrstnyRodic2Trvala)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoKrstnyRodic2)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoAdresaKrstnyRodic1Trvala)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoKrstnyRodic1)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoAdresaMatkaTrvala)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoMatka)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoAdresaOtecTrvala)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoOtec)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoAdresaKrstenyPrechod)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoAdresaKrstenyTrvala)
        Me.BLayoutControl2.Controls.Add(Me.UPnaleInfoKrsteny)
        Me.BLayoutControl2.Controls.Add(Me.BEnumGridLookUpManzelNemanz)
        Me.BLayoutControl2.Controls.Add(Me.BEnumGridLookUpEditDomKrstu)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditMiestoKrstu)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditZapisal)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatumzapisu)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatumKrstu)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditRok)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditKnaz)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditXnoKrstnyRodic2)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditXnoKrstnyRodic1)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditIDCislo)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditXpcCirkZbor)
        Me.BLayoutControl2.Controls.Add(Me.RtFpanelPoznamka)
        resources.ApplyResources(Me.BLayoutControl2, "BLayoutControl2")
        Me.BLayoutControl2.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem1})
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(904, 244, 250, 350)
        Me.BLayoutControl2.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl2.OptionsView.UseSkinIndents = False
        Me.BLayoutControl2.Root = Me.LayoutControlGroup2
        '
        'BTextEditPoznamka2
        '
        Me.BTextEditPoznamka2.EnterMoveNextControl = True
        Me.BTextEditPoznamka2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamka2, "BTextEditPoznamka2")
        Me.BTextEditPoznamka2.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka2.Name = "BTextEditPoznamka2"
        Me.BTextEditPoznamka2.NoUpAndDown = True
        Me.BTextEditPoznamka2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPoznamka2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPoznamka2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoznamka2.Properties.MaxLength = 10
        Me.BTextEditPoznamka2.StyleController = Me.BLayoutControl2
        '
        'UPanelInfoArchiv1
        '
        resources.ApplyResources(Me.UPanelInfoArchiv1, "UPanelInfoArchiv1")
        Me.UPanelInfoArchiv1.Name = "UPanelInfoArchiv1"
        '
        'UPanelInfoPlan1
        '
        resources.ApplyResources(Me.UPanelInfoPlan1, "UPanelInfoPlan1")
        Me.UPanelInfoPlan1.Name = "UPanelInfoPlan1"
        '
        'BTextEditChramKrstu
        '
        Me.BTextEditChramKrstu.EnterMoveNextControl = True
        Me.BTextEditChramKrstu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditChramKrstu, "BTextEditChramKrstu")
        Me.BTextEditChramKrstu.MenuManager = Me.BarManagerEdit
        Me.BTextEditChramKrstu.Name = "BTextEditChramKrstu"
        Me.BTextEditChramKrstu.NoUpAndDown = True
        Me.BTextEditChramKrstu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditChramKrstu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditChramKrstu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditChramKrstu.Properties.MaxLength = 10
        Me.BTextEditChramKrstu.StyleController = Me.BLayoutControl2
        '
        'UPanelGridFileEcoSun1
        '
        Me.UPanelGridFileEcoSun1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileEcoSun1.DataSource = Nothing
        Me.UPanelGridFileEcoSun1.DC_Postfix = ""
        Me.UPanelGridFileEcoSun1.filteringUIContext = Nothing
        Me.UPanelGridFileEcoSun1.FormatColumnsDict = Nothing
        Me.UPanelGridFileEcoSun1.GridID = Nothing
        Me.UPanelGridFileEcoSun1.IsLinqDatasource = False
        Me.UPanelGridFileEcoSun1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFileEcoSun1, "UPanelGridFileEcoSun1")
        Me.UPanelGridFileEcoSun1.MaSumary = False
        Me.UPanelGridFileEcoSun1.Name = "UPanelGridFileEcoSun1"
        Me.UPanelGridFileEcoSun1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileEcoSun1.NechcemNacitavatPohlady = False
        Me.UPanelGridFileEcoSun1.NechcemSpravuFiltrov = False
        Me.UPanelGridFileEcoSun1.NotSaveRestore = False
        Me.UPanelGridFileEcoSun1.oAplikaciaData = Nothing
        Me.UPanelGridFileEcoSun1.oAplikaciaWin = Nothing
        Me.UPanelGridFileEcoSun1.ParentForm1 = Me
        Me.UPanelGridFileEcoSun1.PivotForm = Nothing
        Me.UPanelGridFileEcoSun1.PovolDragDropNaPaneli = False
        Me.UPanelGridFileEcoSun1.PriamaTlac = False
        Me.UPanelGridFileEcoSun1.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileEcoSun1.RiadkovaEditacia = False
        Me.UPanelGridFileEcoSun1.RokVisible = False
        Me.UPanelGridFileEcoSun1.SchovavatTooBar = False
        Me.UPanelGridFileEcoSun1.SchovavatZalozku = False
        Me.UPanelGridFileEcoSun1.Uow = Nothing
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3"), resources.GetString("RepositoryItemComboBoxVyber.Items4"), resources.GetString("RepositoryItemComboBoxVyber.Items5")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'UPnaleInfoAdresaKrstnyRodic3Trvala
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaKrstnyRodic3Trvala, "UPnaleInfoAdresaKrstnyRodic3Trvala")
        Me.UPnaleInfoAdresaKrstnyRodic3Trvala.Name = "UPnaleInfoAdresaKrstnyRodic3Trvala"
        '
        'UPnaleInfoKrstnyRodic3
        '
        resources.ApplyResources(Me.UPnaleInfoKrstnyRodic3, "UPnaleInfoKrstnyRodic3")
        Me.UPnaleInfoKrstnyRodic3.Name = "UPnaleInfoKrstnyRodic3"
        '
        'BSimpleButton12
        '
        Me.BSimpleButton12.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton12, "BSimpleButton12")
        Me.BSimpleButton12.Name = "BSimpleButton12"
        Me.BSimpleButton12.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton11
        '
        Me.BSimpleButton11.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton11, "BSimpleButton11")
        Me.BSimpleButton11.Name = "BSimpleButton11"
        Me.BSimpleButton11.StyleController = Me.BLayoutControl2
        '
        'BSearchLookUpEditXnoKrstnyRodic3
        '
        Me.BSearchLookUpEditXnoKrstnyRodic3.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoKrstnyRodic3.DetailMember = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic3.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic3.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoKrstnyRodic3.Funkcie = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoKrstnyRodic3, "BSearchLookUpEditXnoKrstnyRodic3")
        Me.BSearchLookUpEditXnoKrstnyRodic3.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoKrstnyRodic3.Name = "BSearchLookUpEditXnoKrstnyRodic3"
        Me.BSearchLookUpEditXnoKrstnyRodic3.NoUpAndDown = False
        Me.BSearchLookUpEditXnoKrstnyRodic3.ParentObject = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoKrstnyRodic3.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditXnoKrstnyRodic3.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditXnoKrstnyRodic3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoKrstnyRodic3.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoKrstnyRodic3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoKrstnyRodic3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoKrstnyRodic3.Properties.NullText = resources.GetString("BSearchLookUpEditXnoKrstnyRodic3.Properties.NullText")
        Me.BSearchLookUpEditXnoKrstnyRodic3.Properties.View = Me.GridView1
        Me.BSearchLookUpEditXnoKrstnyRodic3.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditXnoKrstnyRodic3.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoKrstnyRodic3.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoKrstnyRodic3.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BTextEditCeleMelvavelMeno
        '
        Me.BTextEditCeleMelvavelMeno.EnterMoveNextControl = True
        Me.BTextEditCeleMelvavelMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCeleMelvavelMeno, "BTextEditCeleMelvavelMeno")
        Me.BTextEditCeleMelvavelMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditCeleMelvavelMeno.Name = "BTextEditCeleMelvavelMeno"
        Me.BTextEditCeleMelvavelMeno.NoUpAndDown = True
        Me.BTextEditCeleMelvavelMeno.Properties.Appearance.Font = CType(resources.GetObject("BTextEditCeleMelvavelMeno.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditCeleMelvavelMeno.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCeleMelvavelMeno.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCeleMelvavelMeno.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCeleMelvavelMeno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCeleMelvavelMeno.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditCeleMelvavelMeno.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditCeleMelvavelMeno.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditCeleMelvavelMeno.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditCeleMelvavelMeno.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditCeleMelvavelMeno.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditCeleMelvavelMeno.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditCeleMelvavelMeno.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditCeleMelvavelMeno.Properties.MaxLength = 10
        Me.BTextEditCeleMelvavelMeno.Properties.ReadOnly = True
        Me.BTextEditCeleMelvavelMeno.StyleController = Me.BLayoutControl2
        Me.BTextEditCeleMelvavelMeno.TabStop = False
        '
        'BLookUpEditHospodarskeStredisko
        '
        Me.BLookUpEditHospodarskeStredisko.EditValueObject = Nothing
        Me.BLookUpEditHospodarskeStredisko.EnterMoveNextControl = True
        Me.BLookUpEditHospodarskeStredisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditHospodarskeStredisko, "BLookUpEditHospodarskeStredisko")
        Me.BLookUpEditHospodarskeStredisko.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditHospodarskeStredisko.Name = "BLookUpEditHospodarskeStredisko"
        Me.BLookUpEditHospodarskeStredisko.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHospodarskeStredisko.NoUpAndDown = True
        Me.BLookUpEditHospodarskeStredisko.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditHospodarskeStredisko.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditHospodarskeStredisko.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditHospodarskeStredisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHospodarskeStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHospodarskeStredisko.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHospodarskeStredisko.Properties.NullText = resources.GetString("BLookUpEditHospodarskeStredisko.Properties.NullText")
        Me.BLookUpEditHospodarskeStredisko.StyleController = Me.BLayoutControl2
        Me.BLookUpEditHospodarskeStredisko.VypniTriBodkyTlacitka = False
        '
        'BSimpleButton9
        '
        Me.BSimpleButton9.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton9, "BSimpleButton9")
        Me.BSimpleButton9.Name = "BSimpleButton9"
        Me.BSimpleButton9.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton7
        '
        Me.BSimpleButton7.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton7, "BSimpleButton7")
        Me.BSimpleButton7.Name = "BSimpleButton7"
        Me.BSimpleButton7.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton10
        '
        Me.BSimpleButton10.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton10, "BSimpleButton10")
        Me.BSimpleButton10.Name = "BSimpleButton10"
        Me.BSimpleButton10.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton5
        '
        Me.BSimpleButton5.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton5, "BSimpleButton5")
        Me.BSimpleButton5.Name = "BSimpleButton5"
        Me.BSimpleButton5.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton8
        '
        Me.BSimpleButton8.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton8, "BSimpleButton8")
        Me.BSimpleButton8.Name = "BSimpleButton8"
        Me.BSimpleButton8.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton3
        '
        Me.BSimpleButton3.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton3, "BSimpleButton3")
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton6
        '
        Me.BSimpleButton6.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton6, "BSimpleButton6")
        Me.BSimpleButton6.Name = "BSimpleButton6"
        Me.BSimpleButton6.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton4
        '
        Me.BSimpleButton4.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton4, "BSimpleButton4")
        Me.BSimpleButton4.Name = "BSimpleButton4"
        Me.BSimpleButton4.StyleController = Me.BLayoutControl2
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.StyleController = Me.BLayoutControl2
        '
        'BSimpleButtonVyctSpisu
        '
        Me.BSimpleButtonVyctSpisu.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButtonVyctSpisu, "BSimpleButtonVyctSpisu")
        Me.BSimpleButtonVyctSpisu.Name = "BSimpleButtonVyctSpisu"
        Me.BSimpleButtonVyctSpisu.StyleController = Me.BLayoutControl2
        '
        'BTextEditMatka
        '
        resources.ApplyResources(Me.BTextEditMatka, "BTextEditMatka")
        Me.BTextEditMatka.EnterMoveNextControl = True
        Me.BTextEditMatka.HodnotaAutomatickyPamatat = False
        Me.BTextEditMatka.MenuManager = Me.BarManagerEdit
        Me.BTextEditMatka.Name = "BTextEditMatka"
        Me.BTextEditMatka.NoUpAndDown = False
        Me.BTextEditMatka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMatka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditMatka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMatka.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditMatka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMatka.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditMatka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMatka.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditMatka.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditMatka.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditMatka.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditMatka.Properties.MaxLength = 10
        Me.BTextEditMatka.StyleController = Me.BLayoutControl2
        Me.BTextEditMatka.TabStop = False
        '
        'BTextEditOtec
        '
        resources.ApplyResources(Me.BTextEditOtec, "BTextEditOtec")
        Me.BTextEditOtec.EnterMoveNextControl = True
        Me.BTextEditOtec.HodnotaAutomatickyPamatat = False
        Me.BTextEditOtec.MenuManager = Me.BarManagerEdit
        Me.BTextEditOtec.Name = "BTextEditOtec"
        Me.BTextEditOtec.NoUpAndDown = False
        Me.BTextEditOtec.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditOtec.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditOtec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOtec.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditOtec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditOtec.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditOtec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditOtec.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditOtec.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditOtec.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditOtec.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditOtec.Properties.MaxLength = 10
        Me.BTextEditOtec.StyleController = Me.BLayoutControl2
        Me.BTextEditOtec.TabStop = False
        '
        'BTextEditEvidCisloOs
        '
        Me.BTextEditEvidCisloOs.EnterMoveNextControl = True
        Me.BTextEditEvidCisloOs.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidCisloOs, "BTextEditEvidCisloOs")
        Me.BTextEditEvidCisloOs.MenuManager = Me.BarManagerEdit
        Me.BTextEditEvidCisloOs.Name = "BTextEditEvidCisloOs"
        Me.BTextEditEvidCisloOs.NoUpAndDown = True
        Me.BTextEditEvidCisloOs.Properties.Appearance.Font = CType(resources.GetObject("BTextEditEvidCisloOs.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditEvidCisloOs.Properties.Appearance.Options.UseFont = True
        Me.BTextEditEvidCisloOs.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditEvidCisloOs.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditEvidCisloOs.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidCisloOs.Properties.MaxLength = 10
        Me.BTextEditEvidCisloOs.Properties.ReadOnly = True
        Me.BTextEditEvidCisloOs.StyleController = Me.BLayoutControl2
        Me.BTextEditEvidCisloOs.TabStop = False
        '
        'BTextEditMiestoNarodenia
        '
        Me.BTextEditMiestoNarodenia.EnterMoveNextControl = True
        Me.BTextEditMiestoNarodenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMiestoNarodenia, "BTextEditMiestoNarodenia")
        Me.BTextEditMiestoNarodenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditMiestoNarodenia.Name = "BTextEditMiestoNarodenia"
        Me.BTextEditMiestoNarodenia.NoUpAndDown = True
        Me.BTextEditMiestoNarodenia.Properties.Appearance.Font = CType(resources.GetObject("BTextEditMiestoNarodenia.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditMiestoNarodenia.Properties.Appearance.Options.UseFont = True
        Me.BTextEditMiestoNarodenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMiestoNarodenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditMiestoNarodenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMiestoNarodenia.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditMiestoNarodenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMiestoNarodenia.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditMiestoNarodenia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditMiestoNarodenia.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditMiestoNarodenia.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditMiestoNarodenia.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditMiestoNarodenia.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditMiestoNarodenia.Properties.MaxLength = 10
        Me.BTextEditMiestoNarodenia.Properties.ReadOnly = True
        Me.BTextEditMiestoNarodenia.StyleController = Me.BLayoutControl2
        Me.BTextEditMiestoNarodenia.TabStop = False
        '
        'BTextEditDatumNarodenia
        '
        Me.BTextEditDatumNarodenia.EnterMoveNextControl = True
        Me.BTextEditDatumNarodenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDatumNarodenia, "BTextEditDatumNarodenia")
        Me.BTextEditDatumNarodenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditDatumNarodenia.Name = "BTextEditDatumNarodenia"
        Me.BTextEditDatumNarodenia.NoUpAndDown = True
        Me.BTextEditDatumNarodenia.Properties.Appearance.Font = CType(resources.GetObject("BTextEditDatumNarodenia.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditDatumNarodenia.Properties.Appearance.Options.UseFont = True
        Me.BTextEditDatumNarodenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDatumNarodenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDatumNarodenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDatumNarodenia.Properties.Mask.EditMask = resources.GetString("BTextEditDatumNarodenia.Properties.Mask.EditMask")
        Me.BTextEditDatumNarodenia.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditDatumNarodenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditDatumNarodenia.Properties.MaxLength = 10
        Me.BTextEditDatumNarodenia.Properties.ReadOnly = True
        Me.BTextEditDatumNarodenia.StyleController = Me.BLayoutControl2
        Me.BTextEditDatumNarodenia.TabStop = False
        '
        'BTextEditKrsteny
        '
        resources.ApplyResources(Me.BTextEditKrsteny, "BTextEditKrsteny")
        Me.BTextEditKrsteny.EnterMoveNextControl = True
        Me.BTextEditKrsteny.HodnotaAutomatickyPamatat = False
        Me.BTextEditKrsteny.MenuManager = Me.BarManagerEdit
        Me.BTextEditKrsteny.Name = "BTextEditKrsteny"
        Me.BTextEditKrsteny.NoUpAndDown = True
        Me.BTextEditKrsteny.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditKrsteny.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditKrsteny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKrsteny.Properties.DisplayFormat.FormatString = "9999999999"
        Me.BTextEditKrsteny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditKrsteny.Properties.EditFormat.FormatString = "9999999999"
        Me.BTextEditKrsteny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditKrsteny.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditKrsteny.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditKrsteny.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditKrsteny.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditKrsteny.Properties.MaxLength = 10
        Me.BTextEditKrsteny.StyleController = Me.BLayoutControl2
        Me.BTextEditKrsteny.TabStop = False
        '
        'UPnaleInfoAdresaKrstnyRodic2Trvala
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaKrstnyRodic2Trvala, "UPnaleInfoAdresaKrstnyRodic2Trvala")
        Me.UPnaleInfoAdresaKrstnyRodic2Trvala.Name = "UPnaleInfoAdresaKrstnyRodic2Trvala"
        '
        'UPnaleInfoKrstnyRodic2
        '
        resources.ApplyResources(Me.UPnaleInfoKrstnyRodic2, "UPnaleInfoKrstnyRodic2")
        Me.UPnaleInfoKrstnyRodic2.Name = "UPnaleInfoKrstnyRodic2"
        '
        'UPnaleInfoAdresaKrstnyRodic1Trvala
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaKrstnyRodic1Trvala, "UPnaleInfoAdresaKrstnyRodic1Trvala")
        Me.UPnaleInfoAdresaKrstnyRodic1Trvala.Name = "UPnaleInfoAdresaKrstnyRodic1Trvala"
        '
        'UPnaleInfoKrstnyRodic1
        '
        resources.ApplyResources(Me.UPnaleInfoKrstnyRodic1, "UPnaleInfoKrstnyRodic1")
        Me.UPnaleInfoKrstnyRodic1.Name = "UPnaleInfoKrstnyRodic1"
        '
        'UPnaleInfoAdresaMatkaTrvala
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaMatkaTrvala, "UPnaleInfoAdresaMatkaTrvala")
        Me.UPnaleInfoAdresaMatkaTrvala.Name = "UPnaleInfoAdresaMatkaTrvala"
        '
        'UPnaleInfoMatka
        '
        resources.ApplyResources(Me.UPnaleInfoMatka, "UPnaleInfoMatka")
        Me.UPnaleInfoMatka.Name = "UPnaleInfoMatka"
        '
        'UPnaleInfoAdresaOtecTrvala
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaOtecTrvala, "UPnaleInfoAdresaOtecTrvala")
        Me.UPnaleInfoAdresaOtecTrvala.Name = "UPnaleInfoAdresaOtecTrvala"
        '
        'UPnaleInfoOtec
        '
        resources.ApplyResources(Me.UPnaleInfoOtec, "UPnaleInfoOtec")
        Me.UPnaleInfoOtec.Name = "UPnaleInfoOtec"
        '
        'UPnaleInfoAdresaKrstenyPrechod
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaKrstenyPrechod, "UPnaleInfoAdresaKrstenyPrechod")
        Me.UPnaleInfoAdresaKrstenyPrechod.Name = "UPnaleInfoAdresaKrstenyPrechod"
        '
        'UPnaleInfoAdresaKrstenyTrvala
        '
        resources.ApplyResources(Me.UPnaleInfoAdresaKrstenyTrvala, "UPnaleInfoAdresaKrstenyTrvala")
        Me.UPnaleInfoAdresaKrstenyTrvala.Name = "UPnaleInfoAdresaKrstenyTrvala"
        '
        'UPnaleInfoKrsteny
        '
        resources.ApplyResources(Me.UPnaleInfoKrsteny, "UPnaleInfoKrsteny")
        Me.UPnaleInfoKrsteny.Name = "UPnaleInfoKrsteny"
        '
        'BEnumGridLookUpManzelNemanz
        '
        resources.ApplyResources(Me.BEnumGridLookUpManzelNemanz, "BEnumGridLookUpManzelNemanz")
        Me.BEnumGridLookUpManzelNemanz.EnterMoveNextControl = True
        Me.BEnumGridLookUpManzelNemanz.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpManzelNemanz.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpManzelNemanz.Name = "BEnumGridLookUpManzelNemanz"
        Me.BEnumGridLookUpManzelNemanz.NoUpAndDown = True
        Me.BEnumGridLookUpManzelNemanz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpManzelNemanz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpManzelNemanz.Properties.NullText = resources.GetString("BEnumGridLookUpManzelNemanz.Properties.NullText")
        Me.BEnumGridLookUpManzelNemanz.StyleController = Me.BLayoutControl2
        '
        'BEnumGridLookUpEditDomKrstu
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditDomKrstu, "BEnumGridLookUpEditDomKrstu")
        Me.BEnumGridLookUpEditDomKrstu.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDomKrstu.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditDomKrstu.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDomKrstu.Name = "BEnumGridLookUpEditDomKrstu"
        Me.BEnumGridLookUpEditDomKrstu.NoUpAndDown = True
        Me.BEnumGridLookUpEditDomKrstu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDomKrstu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDomKrstu.Properties.NullText = resources.GetString("BEnumGridLookUpEditDomKrstu.Properties.NullText")
        Me.BEnumGridLookUpEditDomKrstu.StyleController = Me.BLayoutControl2
        '
        'BSearchLookUpEditMiestoKrstu
        '
        Me.BSearchLookUpEditMiestoKrstu.CriteriaIgnorovat = False
        Me.BSearchLookUpEditMiestoKrstu.DetailMember = Nothing
        Me.BSearchLookUpEditMiestoKrstu.EditValueObject = Nothing
        Me.BSearchLookUpEditMiestoKrstu.EnterMoveNextControl = True
        Me.BSearchLookUpEditMiestoKrstu.Funkcie = Nothing
        Me.BSearchLookUpEditMiestoKrstu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditMiestoKrstu, "BSearchLookUpEditMiestoKrstu")
        Me.BSearchLookUpEditMiestoKrstu.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditMiestoKrstu.Name = "BSearchLookUpEditMiestoKrstu"
        Me.BSearchLookUpEditMiestoKrstu.NoUpAndDown = True
        Me.BSearchLookUpEditMiestoKrstu.ParentObject = Nothing
        Me.BSearchLookUpEditMiestoKrstu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditMiestoKrstu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditMiestoKrstu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditMiestoKrstu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditMiestoKrstu.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditMiestoKrstu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditMiestoKrstu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditMiestoKrstu.Properties.NullText = resources.GetString("BSearchLookUpEditMiestoKrstu.Properties.NullText")
        Me.BSearchLookUpEditMiestoKrstu.Properties.View = Me.GridView9
        Me.BSearchLookUpEditMiestoKrstu.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditMiestoKrstu.VypniEditTlacitka = False
        Me.BSearchLookUpEditMiestoKrstu.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditMiestoKrstu.ZapniPictureButtons = False
        '
        'GridView9
        '
        Me.GridView9.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView9.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditZapisal
        '
        Me.BSearchLookUpEditZapisal.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZapisal.DetailMember = Nothing
        Me.BSearchLookUpEditZapisal.EditValueObject = Nothing
        Me.BSearchLookUpEditZapisal.EnterMoveNextControl = True
        Me.BSearchLookUpEditZapisal.Funkcie = Nothing
        Me.BSearchLookUpEditZapisal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditZapisal, "BSearchLookUpEditZapisal")
        Me.BSearchLookUpEditZapisal.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZapisal.Name = "BSearchLookUpEditZapisal"
        Me.BSearchLookUpEditZapisal.NoUpAndDown = True
        Me.BSearchLookUpEditZapisal.ParentObject = Nothing
        Me.BSearchLookUpEditZapisal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZapisal.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditZapisal.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditZapisal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZapisal.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZapisal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditZapisal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditZapisal.Properties.NullText = resources.GetString("BSearchLookUpEditZapisal.Properties.NullText")
        Me.BSearchLookUpEditZapisal.Properties.View = Me.GridView8
        Me.BSearchLookUpEditZapisal.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditZapisal.VypniEditTlacitka = False
        Me.BSearchLookUpEditZapisal.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZapisal.ZapniPictureButtons = False
        '
        'GridView8
        '
        Me.GridView8.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView8.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumzapisu
        '
        resources.ApplyResources(Me.BDateEditDatumzapisu, "BDateEditDatumzapisu")
        Me.BDateEditDatumzapisu.EnterMoveNextControl = True
        Me.BDateEditDatumzapisu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumzapisu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumzapisu.Name = "BDateEditDatumzapisu"
        Me.BDateEditDatumzapisu.NoUpAndDown = True
        Me.BDateEditDatumzapisu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumzapisu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumzapisu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumzapisu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumzapisu.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumzapisu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumzapisu.Properties.Mask.EditMask = resources.GetString("BDateEditDatumzapisu.Properties.Mask.EditMask")
        Me.BDateEditDatumzapisu.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumzapisu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumzapisu.Properties.NullDate = New Date(0)
        Me.BDateEditDatumzapisu.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumzapisu.StyleController = Me.BLayoutControl2
        '
        'BDateEditDatumKrstu
        '
        resources.ApplyResources(Me.BDateEditDatumKrstu, "BDateEditDatumKrstu")
        Me.BDateEditDatumKrstu.EnterMoveNextControl = True
        Me.BDateEditDatumKrstu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumKrstu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumKrstu.Name = "BDateEditDatumKrstu"
        Me.BDateEditDatumKrstu.NoUpAndDown = True
        Me.BDateEditDatumKrstu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumKrstu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumKrstu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumKrstu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumKrstu.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumKrstu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumKrstu.Properties.Mask.EditMask = resources.GetString("BDateEditDatumKrstu.Properties.Mask.EditMask")
        Me.BDateEditDatumKrstu.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumKrstu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumKrstu.Properties.NullDate = New Date(0)
        Me.BDateEditDatumKrstu.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumKrstu.StyleController = Me.BLayoutControl2
        '
        'BTextEditRok
        '
        Me.BTextEditRok.EnterMoveNextControl = True
        Me.BTextEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRok, "BTextEditRok")
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRok.Properties.Mask.EditMask = resources.GetString("BTextEditRok.Properties.Mask.EditMask")
        Me.BTextEditRok.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditRok.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditRok.Properties.MaxLength = 10
        Me.BTextEditRok.StyleController = Me.BLayoutControl2
        Me.BTextEditRok.TabStop = False
        '
        'BSearchLookUpEditKnaz
        '
        Me.BSearchLookUpEditKnaz.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKnaz.DetailMember = Nothing
        Me.BSearchLookUpEditKnaz.EditValueObject = Nothing
        Me.BSearchLookUpEditKnaz.EnterMoveNextControl = True
        Me.BSearchLookUpEditKnaz.Funkcie = Nothing
        Me.BSearchLookUpEditKnaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditKnaz, "BSearchLookUpEditKnaz")
        Me.BSearchLookUpEditKnaz.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditKnaz.Name = "BSearchLookUpEditKnaz"
        Me.BSearchLookUpEditKnaz.NoUpAndDown = True
        Me.BSearchLookUpEditKnaz.ParentObject = Nothing
        Me.BSearchLookUpEditKnaz.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKnaz.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditKnaz.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditKnaz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKnaz.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKnaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditKnaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditKnaz.Properties.NullText = resources.GetString("BSearchLookUpEditKnaz.Properties.NullText")
        Me.BSearchLookUpEditKnaz.Properties.View = Me.GridView7
        Me.BSearchLookUpEditKnaz.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditKnaz.VypniEditTlacitka = True
        Me.BSearchLookUpEditKnaz.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditKnaz.ZapniPictureButtons = False
        '
        'GridView7
        '
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoKrstnyRodic2
        '
        Me.BSearchLookUpEditXnoKrstnyRodic2.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoKrstnyRodic2.DetailMember = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic2.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic2.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoKrstnyRodic2.Funkcie = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoKrstnyRodic2, "BSearchLookUpEditXnoKrstnyRodic2")
        Me.BSearchLookUpEditXnoKrstnyRodic2.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoKrstnyRodic2.Name = "BSearchLookUpEditXnoKrstnyRodic2"
        Me.BSearchLookUpEditXnoKrstnyRodic2.NoUpAndDown = False
        Me.BSearchLookUpEditXnoKrstnyRodic2.ParentObject = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoKrstnyRodic2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditXnoKrstnyRodic2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditXnoKrstnyRodic2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoKrstnyRodic2.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoKrstnyRodic2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoKrstnyRodic2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoKrstnyRodic2.Properties.NullText = resources.GetString("BSearchLookUpEditXnoKrstnyRodic2.Properties.NullText")
        Me.BSearchLookUpEditXnoKrstnyRodic2.Properties.View = Me.GridView6
        Me.BSearchLookUpEditXnoKrstnyRodic2.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditXnoKrstnyRodic2.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoKrstnyRodic2.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoKrstnyRodic2.ZapniPictureButtons = False
        '
        'GridView6
        '
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoKrstnyRodic1
        '
        Me.BSearchLookUpEditXnoKrstnyRodic1.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoKrstnyRodic1.DetailMember = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic1.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic1.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoKrstnyRodic1.Funkcie = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoKrstnyRodic1, "BSearchLookUpEditXnoKrstnyRodic1")
        Me.BSearchLookUpEditXnoKrstnyRodic1.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoKrstnyRodic1.Name = "BSearchLookUpEditXnoKrstnyRodic1"
        Me.BSearchLookUpEditXnoKrstnyRodic1.NoUpAndDown = False
        Me.BSearchLookUpEditXnoKrstnyRodic1.ParentObject = Nothing
        Me.BSearchLookUpEditXnoKrstnyRodic1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoKrstnyRodic1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditXnoKrstnyRodic1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditXnoKrstnyRodic1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoKrstnyRodic1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoKrstnyRodic1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoKrstnyRodic1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoKrstnyRodic1.Properties.NullText = resources.GetString("BSearchLookUpEditXnoKrstnyRodic1.Properties.NullText")
        Me.BSearchLookUpEditXnoKrstnyRodic1.Properties.View = Me.GridView3
        Me.BSearchLookUpEditXnoKrstnyRodic1.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditXnoKrstnyRodic1.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoKrstnyRodic1.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoKrstnyRodic1.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BTextEditIDCislo
        '
        Me.BTextEditIDCislo.EnterMoveNextControl = True
        Me.BTextEditIDCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditIDCislo, "BTextEditIDCislo")
        Me.BTextEditIDCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditIDCislo.Name = "BTextEditIDCislo"
        Me.BTextEditIDCislo.NoUpAndDown = True
        Me.BTextEditIDCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditIDCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditIDCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditIDCislo.Properties.MaxLength = 10
        Me.BTextEditIDCislo.StyleController = Me.BLayoutControl2
        '
        'BLookUpEditXpcCirkZbor
        '
        Me.BLookUpEditXpcCirkZbor.EditValueObject = Nothing
        Me.BLookUpEditXpcCirkZbor.EnterMoveNextControl = True
        Me.BLookUpEditXpcCirkZbor.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcCirkZbor, "BLookUpEditXpcCirkZbor")
        Me.BLookUpEditXpcCirkZbor.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcCirkZbor.Name = "BLookUpEditXpcCirkZbor"
        Me.BLookUpEditXpcCirkZbor.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcCirkZbor.NoUpAndDown = True
        Me.BLookUpEditXpcCirkZbor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcCirkZbor.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcCirkZbor.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcCirkZbor.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcCirkZbor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcCirkZbor.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcCirkZbor.Properties.NullText = resources.GetString("BLookUpEditXpcCirkZbor.Properties.NullText")
        Me.BLookUpEditXpcCirkZbor.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXpcCirkZbor.VypniTriBodkyTlacitka = False
        '
        'RtFpanelPoznamka
        '
        resources.ApplyResources(Me.RtFpanelPoznamka, "RtFpanelPoznamka")
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditHospodarskeStredisko
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(244, 90)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(254, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem1
        '
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(170, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.TabbedControlGroup2, Me.LayoutControlItem25, Me.LayoutControlItem43, Me.LayoutControlItem27, Me.LayoutControlItem9, Me.LayoutControlItem52, Me.LayoutControlItem53, Me.EmptySpaceItem3, Me.SplitterItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1016, 647)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 422)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1016, 225)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup25})
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = My.Resources.Resources.BO_Note
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1008, 192)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.RtFpanelPoznamka
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(1008, 192)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlGroup25
        '
        Me.LayoutControlGroup25.CaptionImage = My.Resources.Resources.Paper_Clip
        resources.ApplyResources(Me.LayoutControlGroup25, "LayoutControlGroup25")
        Me.LayoutControlGroup25.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem50})
        Me.LayoutControlGroup25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup25.Name = "LayoutControlGroup25"
        Me.LayoutControlGroup25.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup25.Size = New System.Drawing.Size(1008, 192)
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.UPanelGridFileEcoSun1
        resources.ApplyResources(Me.LayoutControlItem50, "LayoutControlItem50")
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(1008, 192)
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextVisible = False
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 124)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup15
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(1016, 293)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup15, Me.LayoutControlGroup3, Me.LayoutControlGroup12, Me.LayoutControlGroup11, Me.LayoutControlGroup4, Me.LayoutControlGroup19, Me.LayoutControlGroup18})
        '
        'LayoutControlGroup15
        '
        resources.ApplyResources(Me.LayoutControlGroup15, "LayoutControlGroup15")
        Me.LayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem45, Me.LayoutControlItem8, Me.LayoutControlItem17, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem12, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem6, Me.LayoutControlItem14, Me.LayoutControlItem13, Me.LayoutControlItem12, Me.LayoutControlItem51, Me.EmptySpaceItem11, Me.EmptySpaceItem4, Me.LayoutControlItem54})
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(1008, 263)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BDateEditDatumKrstu
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(305, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.BTextEditIDCislo
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(197, 30)
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditRok
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(197, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(108, 30)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BEnumGridLookUpManzelNemanz
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(197, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(305, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(703, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(305, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(703, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem12, "EmptySpaceItem12")
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(197, 30)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(811, 30)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BSearchLookUpEditMiestoKrstu
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(305, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BEnumGridLookUpEditDomKrstu
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(305, 90)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(372, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSearchLookUpEditKnaz
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(305, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BSearchLookUpEditZapisal
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(305, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BDateEditDatumzapisu
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(305, 150)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(372, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditXpcCirkZbor
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(305, 120)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(372, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.BTextEditChramKrstu
        resources.ApplyResources(Me.LayoutControlItem51, "LayoutControlItem51")
        Me.LayoutControlItem51.Location = New System.Drawing.Point(677, 90)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(331, 30)
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem11, "EmptySpaceItem11")
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 210)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(1008, 53)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(677, 120)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(331, 60)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.BTextEditPoznamka2
        resources.ApplyResources(Me.LayoutControlItem54, "LayoutControlItem54")
        Me.LayoutControlItem54.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(1008, 30)
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup3, Me.EmptySpaceItem6, Me.LayoutControlItem22, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1008, 263)
        '
        'TabbedControlGroup3
        '
        resources.ApplyResources(Me.TabbedControlGroup3, "TabbedControlGroup3")
        Me.TabbedControlGroup3.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup3.Name = "TabbedControlGroup3"
        Me.TabbedControlGroup3.SelectedTabPage = Me.LayoutControlGroup8
        Me.TabbedControlGroup3.SelectedTabPageIndex = 0
        Me.TabbedControlGroup3.Size = New System.Drawing.Size(1008, 231)
        Me.TabbedControlGroup3.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.LayoutControlGroup10})
        '
        'LayoutControlGroup8
        '
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(1000, 201)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPnaleInfoKrsteny
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(1000, 201)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup9
        '
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(1000, 201)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPnaleInfoAdresaKrstenyTrvala
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1000, 201)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup10
        '
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(1000, 201)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPnaleInfoAdresaKrstenyPrechod
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(1000, 201)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(984, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(24, 32)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditKrsteny
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(454, 32)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BSimpleButtonVyctSpisu
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(454, 0)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(567, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(764, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(220, 32)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlGroup12
        '
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup5, Me.EmptySpaceItem7, Me.LayoutControlItem31, Me.LayoutControlItem35, Me.LayoutControlItem36})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(1008, 263)
        '
        'TabbedControlGroup5
        '
        resources.ApplyResources(Me.TabbedControlGroup5, "TabbedControlGroup5")
        Me.TabbedControlGroup5.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup5.Name = "TabbedControlGroup5"
        Me.TabbedControlGroup5.SelectedTabPage = Me.LayoutControlGroup13
        Me.TabbedControlGroup5.SelectedTabPageIndex = 0
        Me.TabbedControlGroup5.Size = New System.Drawing.Size(1008, 231)
        Me.TabbedControlGroup5.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup13, Me.LayoutControlGroup14})
        Me.TabbedControlGroup5.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlGroup13
        '
        resources.ApplyResources(Me.LayoutControlGroup13, "LayoutControlGroup13")
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(1000, 201)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.UPnaleInfoOtec
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(1000, 201)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlGroup14
        '
        resources.ApplyResources(Me.LayoutControlGroup14, "LayoutControlGroup14")
        Me.LayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21})
        Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup14.Name = "LayoutControlGroup14"
        Me.LayoutControlGroup14.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup14.Size = New System.Drawing.Size(1000, 201)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.UPnaleInfoAdresaOtecTrvala
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(1000, 201)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(783, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(225, 32)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BTextEditOtec
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(473, 32)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BSimpleButton4
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(473, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BSimpleButton3
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(586, 0)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlGroup11
        '
        resources.ApplyResources(Me.LayoutControlGroup11, "LayoutControlGroup11")
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup6, Me.EmptySpaceItem8, Me.LayoutControlItem19, Me.LayoutControlItem37, Me.LayoutControlItem38})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(1008, 263)
        '
        'TabbedControlGroup6
        '
        resources.ApplyResources(Me.TabbedControlGroup6, "TabbedControlGroup6")
        Me.TabbedControlGroup6.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup6.Name = "TabbedControlGroup6"
        Me.TabbedControlGroup6.SelectedTabPage = Me.LayoutControlGroup16
        Me.TabbedControlGroup6.SelectedTabPageIndex = 0
        Me.TabbedControlGroup6.Size = New System.Drawing.Size(1008, 231)
        Me.TabbedControlGroup6.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup16, Me.LayoutControlGroup17})
        Me.TabbedControlGroup6.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlGroup16
        '
        resources.ApplyResources(Me.LayoutControlGroup16, "LayoutControlGroup16")
        Me.LayoutControlGroup16.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23})
        Me.LayoutControlGroup16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup16.Name = "LayoutControlGroup16"
        Me.LayoutControlGroup16.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup16.Size = New System.Drawing.Size(1000, 201)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.UPnaleInfoMatka
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(1000, 201)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlGroup17
        '
        resources.ApplyResources(Me.LayoutControlGroup17, "LayoutControlGroup17")
        Me.LayoutControlGroup17.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24})
        Me.LayoutControlGroup17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup17.Name = "LayoutControlGroup17"
        Me.LayoutControlGroup17.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup17.Size = New System.Drawing.Size(1000, 201)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.UPnaleInfoAdresaMatkaTrvala
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(1000, 201)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(830, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(178, 32)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextEditMatka
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(520, 32)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BSimpleButton6
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(520, 0)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BSimpleButton5
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(633, 0)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.TabbedControlGroup4, Me.EmptySpaceItem9, Me.LayoutControlItem39, Me.LayoutControlItem40})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1008, 263)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSearchLookUpEditXnoKrstnyRodic1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(436, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'TabbedControlGroup4
        '
        resources.ApplyResources(Me.TabbedControlGroup4, "TabbedControlGroup4")
        Me.TabbedControlGroup4.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup4.Name = "TabbedControlGroup4"
        Me.TabbedControlGroup4.SelectedTabPage = Me.LayoutControlGroup6
        Me.TabbedControlGroup4.SelectedTabPageIndex = 0
        Me.TabbedControlGroup4.Size = New System.Drawing.Size(1008, 231)
        Me.TabbedControlGroup4.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.LayoutControlGroup20})
        Me.TabbedControlGroup4.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlGroup6
        '
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1000, 201)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.UPnaleInfoKrstnyRodic1
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(1000, 201)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlGroup20
        '
        resources.ApplyResources(Me.LayoutControlGroup20, "LayoutControlGroup20")
        Me.LayoutControlGroup20.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem28})
        Me.LayoutControlGroup20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup20.Name = "LayoutControlGroup20"
        Me.LayoutControlGroup20.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup20.Size = New System.Drawing.Size(1000, 201)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.UPnaleInfoAdresaKrstnyRodic1Trvala
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(1000, 201)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem9, "EmptySpaceItem9")
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(746, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(262, 32)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BSimpleButton8
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(436, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.BSimpleButton7
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.Location = New System.Drawing.Point(549, 0)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlGroup19
        '
        resources.ApplyResources(Me.LayoutControlGroup19, "LayoutControlGroup19")
        Me.LayoutControlGroup19.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.TabbedControlGroup7, Me.EmptySpaceItem10, Me.LayoutControlItem41, Me.LayoutControlItem42})
        Me.LayoutControlGroup19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup19.Name = "LayoutControlGroup19"
        Me.LayoutControlGroup19.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup19.Size = New System.Drawing.Size(1008, 263)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSearchLookUpEditXnoKrstnyRodic2
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(504, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'TabbedControlGroup7
        '
        resources.ApplyResources(Me.TabbedControlGroup7, "TabbedControlGroup7")
        Me.TabbedControlGroup7.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup7.Name = "TabbedControlGroup7"
        Me.TabbedControlGroup7.SelectedTabPage = Me.LayoutControlGroup22
        Me.TabbedControlGroup7.SelectedTabPageIndex = 0
        Me.TabbedControlGroup7.Size = New System.Drawing.Size(1008, 231)
        Me.TabbedControlGroup7.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup22, Me.LayoutControlGroup23})
        Me.TabbedControlGroup7.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlGroup22
        '
        resources.ApplyResources(Me.LayoutControlGroup22, "LayoutControlGroup22")
        Me.LayoutControlGroup22.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem29})
        Me.LayoutControlGroup22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup22.Name = "LayoutControlGroup22"
        Me.LayoutControlGroup22.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup22.Size = New System.Drawing.Size(1000, 201)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.UPnaleInfoKrstnyRodic2
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(1000, 201)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlGroup23
        '
        resources.ApplyResources(Me.LayoutControlGroup23, "LayoutControlGroup23")
        Me.LayoutControlGroup23.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem30})
        Me.LayoutControlGroup23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup23.Name = "LayoutControlGroup23"
        Me.LayoutControlGroup23.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup23.Size = New System.Drawing.Size(1000, 201)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.UPnaleInfoAdresaKrstnyRodic2Trvala
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(1000, 201)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem10, "EmptySpaceItem10")
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(814, 0)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(194, 32)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BSimpleButton10
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.Location = New System.Drawing.Point(504, 0)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.BSimpleButton9
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.Location = New System.Drawing.Point(617, 0)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlGroup18
        '
        resources.ApplyResources(Me.LayoutControlGroup18, "LayoutControlGroup18")
        Me.LayoutControlGroup18.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem44, Me.LayoutControlItem46, Me.LayoutControlItem47, Me.EmptySpaceItem13, Me.EmptySpaceItem14, Me.TabbedControlGroup8})
        Me.LayoutControlGroup18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup18.Name = "LayoutControlGroup18"
        Me.LayoutControlGroup18.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup18.Size = New System.Drawing.Size(1008, 263)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.BSearchLookUpEditXnoKrstnyRodic3
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(504, 32)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BSimpleButton11
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(504, 0)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem46.TextVisible = False
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.BSimpleButton12
        resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
        Me.LayoutControlItem47.Location = New System.Drawing.Point(617, 0)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextVisible = False
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem13, "EmptySpaceItem13")
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(814, 0)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(194, 32)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem14, "EmptySpaceItem14")
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 199)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(1008, 64)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup8
        '
        resources.ApplyResources(Me.TabbedControlGroup8, "TabbedControlGroup8")
        Me.TabbedControlGroup8.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup8.Name = "TabbedControlGroup8"
        Me.TabbedControlGroup8.SelectedTabPage = Me.LayoutControlGroup21
        Me.TabbedControlGroup8.SelectedTabPageIndex = 0
        Me.TabbedControlGroup8.Size = New System.Drawing.Size(1008, 167)
        Me.TabbedControlGroup8.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup21, Me.LayoutControlGroup24})
        Me.TabbedControlGroup8.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlGroup21
        '
        resources.ApplyResources(Me.LayoutControlGroup21, "LayoutControlGroup21")
        Me.LayoutControlGroup21.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem48})
        Me.LayoutControlGroup21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup21.Name = "LayoutControlGroup21"
        Me.LayoutControlGroup21.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup21.Size = New System.Drawing.Size(1000, 137)
        Me.LayoutControlGroup21.TextLocation = DevExpress.Utils.Locations.Left
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.UPnaleInfoKrstnyRodic3
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        Me.LayoutControlItem48.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(1000, 137)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
        '
        'LayoutControlGroup24
        '
        resources.ApplyResources(Me.LayoutControlGroup24, "LayoutControlGroup24")
        Me.LayoutControlGroup24.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem49})
        Me.LayoutControlGroup24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup24.Name = "LayoutControlGroup24"
        Me.LayoutControlGroup24.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup24.Size = New System.Drawing.Size(1000, 137)
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.UPnaleInfoAdresaKrstnyRodic3Trvala
        resources.ApplyResources(Me.LayoutControlItem49, "LayoutControlItem49")
        Me.LayoutControlItem49.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(1000, 137)
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BTextEditDatumNarodenia
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(261, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(200, 30)
        Me.LayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(54, 13)
        Me.LayoutControlItem25.TextToControlDistance = 5
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BTextEditCeleMelvavelMeno
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(261, 30)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BTextEditEvidCisloOs
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(741, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(275, 30)
        Me.LayoutControlItem27.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem27.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditMiestoNarodenia
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(461, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(280, 30)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(54, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.UPanelInfoPlan1
        resources.ApplyResources(Me.LayoutControlItem52, "LayoutControlItem52")
        Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem52.MaxSize = New System.Drawing.Size(0, 43)
        Me.LayoutControlItem52.MinSize = New System.Drawing.Size(110, 43)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(1016, 43)
        Me.LayoutControlItem52.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem52.TextVisible = False
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.UPanelInfoArchiv1
        resources.ApplyResources(Me.LayoutControlItem53, "LayoutControlItem53")
        Me.LayoutControlItem53.Location = New System.Drawing.Point(0, 73)
        Me.LayoutControlItem53.MaxSize = New System.Drawing.Size(0, 41)
        Me.LayoutControlItem53.MinSize = New System.Drawing.Size(110, 41)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(1016, 41)
        Me.LayoutControlItem53.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem53.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 114)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(1016, 10)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 417)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(1016, 5)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(942, 105)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditMelvavelKrst
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl2)
        Me.Name = "EditMelvavelKrst"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl2, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.BTextEditPoznamka2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditChramKrstu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoKrstnyRodic3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCeleMelvavelMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHospodarskeStredisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMatka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOtec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEvidCisloOs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMiestoNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKrsteny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpManzelNemanz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDomKrstu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditMiestoKrstu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZapisal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumzapisu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumzapisu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumKrstu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumKrstu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKnaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoKrstnyRodic2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoKrstnyRodic1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIDCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcCirkZbor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
