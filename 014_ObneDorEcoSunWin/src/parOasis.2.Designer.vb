Partial Class parOasis
    Inherits _parEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasis))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoProfilVahy = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BImageComboBoxEditKartaSuvisiaceDoklady = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditKartaSuvisiace = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSpinEditKusyPocetDesMiest = New ObneDor.Fw.Win.bSpinEdit()
        Me.BLookUpEditSkladPredvoleny = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditObjDoOkstavu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVydatViacAkoDispStav = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZapornyOkstav = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditViacEAN = New ObneDor.Fw.Win.bCheckEdit()
        Me.CheckEditKorekciaCM = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcMenaCeny1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BEnumGridLookUpEditCharakterCeny8 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditCharakterCeny7 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditViacMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCien = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditCharakterCeny6 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditCharakterCeny5 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditCharakterCeny4 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditCharakterCeny3 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditCharakterCeny2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditCharakterCeny1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditMetodaOcenovania = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditPrirazkaC1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditPrirazkaC2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditPrirazkaC3 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditPrirazkaC4 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditPrirazkaC5 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditPrirazkaC6 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditPrirazkaC7 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditPrirazkaC8 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXpcMenaCeny2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcMenaCeny3 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcMenaCeny4 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcMenaCeny5 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcMenaCeny6 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcMenaCeny7 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcMenaCeny8 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCien = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditFiltrovatTypyPodlaHS = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckedComboBoxEditPovoleneSklady = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPovoleneTypyVI = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPovoleneTypyPI = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPovoleneTypyODPFV = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPovoleneTypyOVPFD = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPovoleneTypyCP = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPovoleneTypyCD = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPovoleneTypyVE = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPovoleneTypyPE = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemViacEAN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlTypCeny1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObjDoOkstavu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemViacEAN1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layKusyPocetDesMiest = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemKartaSuvisiace = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKartaSuvisiaceDoklady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutPovoleneTypyVE = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutPovoleneTypyPE = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutPovoleneTypyVI = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutPovoleneTypyPI = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutPovoleneTypyODPFV = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutPovoleneTypyOVPFD = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutPovoleneTypyCP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutPovoleneTypyCD = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem7 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemMasovyroba = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoProfilVahy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditKartaSuvisiaceDoklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKartaSuvisiace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditKusyPocetDesMiest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSkladPredvoleny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditObjDoOkstavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVydatViacAkoDispStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZapornyOkstav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditViacEAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditKorekciaCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcMenaCeny1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditViacMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumLookUpEditZaokruhlovaniePredajnychCien.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditMetodaOcenovania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcMenaCeny2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcMenaCeny3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcMenaCeny4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcMenaCeny5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcMenaCeny6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcMenaCeny7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcMenaCeny8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumLookUpEditZaokruhlovanieNakupnychCien.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFiltrovatTypyPodlaHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPovoleneSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyVI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyODPFV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyOVPFD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyVE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemViacEAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlTypCeny1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjDoOkstavu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemViacEAN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKusyPocetDesMiest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKartaSuvisiace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKartaSuvisiaceDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPovoleneTypyVE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPovoleneTypyPE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPovoleneTypyVI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPovoleneTypyPI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPovoleneTypyODPFV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPovoleneTypyOVPFD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPovoleneTypyCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPovoleneTypyCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemMasovyroba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoProfilVahy)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditKartaSuvisiaceDoklady)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKartaSuvisiace)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditKusyPocetDesMiest)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSkladPredvoleny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditObjDoOkstavu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVydatViacAkoDispStav)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZapornyOkstav)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditViacEAN)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditKorekciaCM)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcMenaCeny1)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditCharakterCeny8)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditCharakterCeny7)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditViacMJ)
        Me.BLayoutControl1.Controls.Add(Me.BEnumLookUpEditZaokruhlovaniePredajnychCien)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditCharakterCeny6)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditCharakterCeny5)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditCharakterCeny4)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditCharakterCeny3)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditCharakterCeny2)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditCharakterCeny1)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditMetodaOcenovania)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditPrirazkaC1)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditPrirazkaC2)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditPrirazkaC3)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditPrirazkaC4)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditPrirazkaC5)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditPrirazkaC6)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditPrirazkaC7)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditPrirazkaC8)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcMenaCeny2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcMenaCeny3)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcMenaCeny4)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcMenaCeny5)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcMenaCeny6)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcMenaCeny7)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcMenaCeny8)
        Me.BLayoutControl1.Controls.Add(Me.BEnumLookUpEditZaokruhlovanieNakupnychCien)
        Me.BLayoutControl1.Controls.Add(Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM)
        Me.BLayoutControl1.Controls.Add(Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFiltrovatTypyPodlaHS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPovoleneSklady)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPovoleneTypyVI)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPovoleneTypyPI)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPovoleneTypyODPFV)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPovoleneTypyOVPFD)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPovoleneTypyCP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPovoleneTypyCD)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPovoleneTypyVE)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPovoleneTypyPE)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(643, 411, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditXnoProfilVahy
        '
        Me.BLookUpEditXnoProfilVahy.DajLenPrezeranie = False
        Me.BLookUpEditXnoProfilVahy.DetailMember = Nothing
        Me.BLookUpEditXnoProfilVahy.EditValueObject = Nothing
        Me.BLookUpEditXnoProfilVahy.EnterIndex = 0
        Me.BLookUpEditXnoProfilVahy.EnterStop = False
        Me.BLookUpEditXnoProfilVahy.Funkcie = Nothing
        Me.BLookUpEditXnoProfilVahy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoProfilVahy, "BLookUpEditXnoProfilVahy")
        Me.BLookUpEditXnoProfilVahy.Name = "BLookUpEditXnoProfilVahy"
        Me.BLookUpEditXnoProfilVahy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoProfilVahy.NoUpAndDown = True
        Me.BLookUpEditXnoProfilVahy.ParentObject = Nothing
        Me.BLookUpEditXnoProfilVahy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoProfilVahy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoProfilVahy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoProfilVahy.VypniEditTlacitka = False
        Me.BLookUpEditXnoProfilVahy.VypniGridTlacitko = False
        Me.BLookUpEditXnoProfilVahy.VypniNovy = False
        Me.BLookUpEditXnoProfilVahy.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditKartaSuvisiaceDoklady
        '
        Me.BImageComboBoxEditKartaSuvisiaceDoklady.EnterIndex = 0
        Me.BImageComboBoxEditKartaSuvisiaceDoklady.EnterStop = False
        Me.BImageComboBoxEditKartaSuvisiaceDoklady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKartaSuvisiaceDoklady, "BImageComboBoxEditKartaSuvisiaceDoklady")
        Me.BImageComboBoxEditKartaSuvisiaceDoklady.Name = "BImageComboBoxEditKartaSuvisiaceDoklady"
        Me.BImageComboBoxEditKartaSuvisiaceDoklady.NoUpAndDown = True
        Me.BImageComboBoxEditKartaSuvisiaceDoklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKartaSuvisiaceDoklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKartaSuvisiaceDoklady.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKartaSuvisiace
        '
        Me.BCheckEditKartaSuvisiace.EnterIndex = 0
        Me.BCheckEditKartaSuvisiace.EnterStop = False
        Me.BCheckEditKartaSuvisiace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKartaSuvisiace, "BCheckEditKartaSuvisiace")
        Me.BCheckEditKartaSuvisiace.Name = "BCheckEditKartaSuvisiace"
        Me.BCheckEditKartaSuvisiace.Properties.Caption = resources.GetString("BCheckEditKartaSuvisiace.Properties.Caption")
        Me.BCheckEditKartaSuvisiace.StyleController = Me.BLayoutControl1
        '
        'BSpinEditKusyPocetDesMiest
        '
        resources.ApplyResources(Me.BSpinEditKusyPocetDesMiest, "BSpinEditKusyPocetDesMiest")
        Me.BSpinEditKusyPocetDesMiest.Name = "BSpinEditKusyPocetDesMiest"
        Me.BSpinEditKusyPocetDesMiest.NoUpAndDown = True
        Me.BSpinEditKusyPocetDesMiest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditKusyPocetDesMiest.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditKusyPocetDesMiest.Properties.Mask.EditMask = resources.GetString("BSpinEditKusyPocetDesMiest.Properties.Mask.EditMask")
        Me.BSpinEditKusyPocetDesMiest.Properties.MaxValue = New Decimal(New Integer() {6, 0, 0, 0})
        Me.BSpinEditKusyPocetDesMiest.Properties.MinValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.BSpinEditKusyPocetDesMiest.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditSkladPredvoleny
        '
        Me.BLookUpEditSkladPredvoleny.DajLenPrezeranie = False
        Me.BLookUpEditSkladPredvoleny.EditValueObject = Nothing
        Me.BLookUpEditSkladPredvoleny.EnterIndex = 0
        Me.BLookUpEditSkladPredvoleny.EnterStop = False
        Me.BLookUpEditSkladPredvoleny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSkladPredvoleny, "BLookUpEditSkladPredvoleny")
        Me.BLookUpEditSkladPredvoleny.Name = "BLookUpEditSkladPredvoleny"
        Me.BLookUpEditSkladPredvoleny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSkladPredvoleny.NoUpAndDown = True
        Me.BLookUpEditSkladPredvoleny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSkladPredvoleny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSkladPredvoleny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSkladPredvoleny.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditHS
        '
        Me.BLookUpEditHS.DajLenPrezeranie = False
        Me.BLookUpEditHS.EditValueObject = Nothing
        Me.BLookUpEditHS.EnterIndex = 0
        Me.BLookUpEditHS.EnterStop = False
        Me.BLookUpEditHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditHS, "BLookUpEditHS")
        Me.BLookUpEditHS.Name = "BLookUpEditHS"
        Me.BLookUpEditHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHS.NoUpAndDown = True
        Me.BLookUpEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHS.Properties.NullText = resources.GetString("BLookUpEditHS.Properties.NullText")
        Me.BLookUpEditHS.Properties.NullValuePrompt = resources.GetString("BLookUpEditHS.Properties.NullValuePrompt")
        Me.BLookUpEditHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHS.VypniTriBodkyTlacitka = False
        '
        'BCheckEditObjDoOkstavu
        '
        Me.BCheckEditObjDoOkstavu.EnterIndex = 0
        Me.BCheckEditObjDoOkstavu.EnterStop = False
        Me.BCheckEditObjDoOkstavu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditObjDoOkstavu, "BCheckEditObjDoOkstavu")
        Me.BCheckEditObjDoOkstavu.Name = "BCheckEditObjDoOkstavu"
        Me.BCheckEditObjDoOkstavu.Properties.Caption = resources.GetString("BCheckEditObjDoOkstavu.Properties.Caption")
        Me.BCheckEditObjDoOkstavu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVydatViacAkoDispStav
        '
        Me.BCheckEditVydatViacAkoDispStav.EnterIndex = 0
        Me.BCheckEditVydatViacAkoDispStav.EnterStop = False
        Me.BCheckEditVydatViacAkoDispStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVydatViacAkoDispStav, "BCheckEditVydatViacAkoDispStav")
        Me.BCheckEditVydatViacAkoDispStav.Name = "BCheckEditVydatViacAkoDispStav"
        Me.BCheckEditVydatViacAkoDispStav.Properties.Caption = resources.GetString("BCheckEditVydatViacAkoDispStav.Properties.Caption")
        Me.BCheckEditVydatViacAkoDispStav.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZapornyOkstav
        '
        Me.BCheckEditZapornyOkstav.EnterIndex = 0
        Me.BCheckEditZapornyOkstav.EnterStop = False
        Me.BCheckEditZapornyOkstav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZapornyOkstav, "BCheckEditZapornyOkstav")
        Me.BCheckEditZapornyOkstav.Name = "BCheckEditZapornyOkstav"
        Me.BCheckEditZapornyOkstav.Properties.Caption = resources.GetString("BCheckEditZapornyOkstav.Properties.Caption")
        Me.BCheckEditZapornyOkstav.StyleController = Me.BLayoutControl1
        '
        'BCheckEditViacEAN
        '
        Me.BCheckEditViacEAN.EnterIndex = 0
        Me.BCheckEditViacEAN.EnterStop = False
        Me.BCheckEditViacEAN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditViacEAN, "BCheckEditViacEAN")
        Me.BCheckEditViacEAN.Name = "BCheckEditViacEAN"
        Me.BCheckEditViacEAN.Properties.Caption = resources.GetString("BCheckEditViacEAN.Properties.Caption")
        Me.BCheckEditViacEAN.StyleController = Me.BLayoutControl1
        '
        'CheckEditKorekciaCM
        '
        Me.CheckEditKorekciaCM.EnterIndex = 0
        Me.CheckEditKorekciaCM.EnterStop = False
        Me.CheckEditKorekciaCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.CheckEditKorekciaCM, "CheckEditKorekciaCM")
        Me.CheckEditKorekciaCM.Name = "CheckEditKorekciaCM"
        Me.CheckEditKorekciaCM.Properties.Caption = resources.GetString("CheckEditKorekciaCM.Properties.Caption")
        Me.CheckEditKorekciaCM.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcMenaCeny1
        '
        Me.BLookUpEditXpcMenaCeny1.DajLenPrezeranie = False
        Me.BLookUpEditXpcMenaCeny1.EditValueObject = Nothing
        Me.BLookUpEditXpcMenaCeny1.EnterIndex = 0
        Me.BLookUpEditXpcMenaCeny1.EnterMoveNextControl = True
        Me.BLookUpEditXpcMenaCeny1.EnterStop = False
        Me.BLookUpEditXpcMenaCeny1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcMenaCeny1, "BLookUpEditXpcMenaCeny1")
        Me.BLookUpEditXpcMenaCeny1.Name = "BLookUpEditXpcMenaCeny1"
        Me.BLookUpEditXpcMenaCeny1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcMenaCeny1.NoUpAndDown = True
        Me.BLookUpEditXpcMenaCeny1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcMenaCeny1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcMenaCeny1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcMenaCeny1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcMenaCeny1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcMenaCeny1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcMenaCeny1.Properties.NullText = resources.GetString("BLookUpEditXpcMenaCeny1.Properties.NullText")
        Me.BLookUpEditXpcMenaCeny1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcMenaCeny1.VypniTriBodkyTlacitka = True
        '
        'BEnumGridLookUpEditCharakterCeny8
        '
        Me.BEnumGridLookUpEditCharakterCeny8.EnterIndex = 0
        Me.BEnumGridLookUpEditCharakterCeny8.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditCharakterCeny8.EnterStop = False
        Me.BEnumGridLookUpEditCharakterCeny8.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditCharakterCeny8, "BEnumGridLookUpEditCharakterCeny8")
        Me.BEnumGridLookUpEditCharakterCeny8.Name = "BEnumGridLookUpEditCharakterCeny8"
        Me.BEnumGridLookUpEditCharakterCeny8.NoUpAndDown = True
        Me.BEnumGridLookUpEditCharakterCeny8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditCharakterCeny8.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditCharakterCeny8.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditCharakterCeny8.Properties.NullText = resources.GetString("BEnumGridLookUpEditCharakterCeny8.Properties.NullText")
        Me.BEnumGridLookUpEditCharakterCeny8.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditCharakterCeny7
        '
        Me.BEnumGridLookUpEditCharakterCeny7.EnterIndex = 0
        Me.BEnumGridLookUpEditCharakterCeny7.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditCharakterCeny7.EnterStop = False
        Me.BEnumGridLookUpEditCharakterCeny7.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditCharakterCeny7, "BEnumGridLookUpEditCharakterCeny7")
        Me.BEnumGridLookUpEditCharakterCeny7.Name = "BEnumGridLookUpEditCharakterCeny7"
        Me.BEnumGridLookUpEditCharakterCeny7.NoUpAndDown = True
        Me.BEnumGridLookUpEditCharakterCeny7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditCharakterCeny7.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditCharakterCeny7.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditCharakterCeny7.Properties.NullText = resources.GetString("BEnumGridLookUpEditCharakterCeny7.Properties.NullText")
        Me.BEnumGridLookUpEditCharakterCeny7.StyleController = Me.BLayoutControl1
        '
        'BCheckEditViacMJ
        '
        Me.BCheckEditViacMJ.EnterIndex = 0
        Me.BCheckEditViacMJ.EnterMoveNextControl = True
        Me.BCheckEditViacMJ.EnterStop = False
        Me.BCheckEditViacMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditViacMJ, "BCheckEditViacMJ")
        Me.BCheckEditViacMJ.Name = "BCheckEditViacMJ"
        Me.BCheckEditViacMJ.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditViacMJ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditViacMJ.Properties.Caption = resources.GetString("BCheckEditViacMJ.Properties.Caption")
        Me.BCheckEditViacMJ.StyleController = Me.BLayoutControl1
        '
        'BEnumLookUpEditZaokruhlovaniePredajnychCien
        '
        resources.ApplyResources(Me.BEnumLookUpEditZaokruhlovaniePredajnychCien, "BEnumLookUpEditZaokruhlovaniePredajnychCien")
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCien.EnterIndex = 0
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCien.EnterMoveNextControl = True
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCien.EnterStop = False
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCien.HodnotaAutomatickyPamatat = False
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCien.Name = "BEnumLookUpEditZaokruhlovaniePredajnychCien"
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCien.NoUpAndDown = True
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCien.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumLookUpEditZaokruhlovaniePredajnychCien.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCien.Properties.NullText = resources.GetString("BEnumLookUpEditZaokruhlovaniePredajnychCien.Properties.NullText")
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCien.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditCharakterCeny6
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditCharakterCeny6, "BEnumGridLookUpEditCharakterCeny6")
        Me.BEnumGridLookUpEditCharakterCeny6.EnterIndex = 0
        Me.BEnumGridLookUpEditCharakterCeny6.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditCharakterCeny6.EnterStop = False
        Me.BEnumGridLookUpEditCharakterCeny6.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditCharakterCeny6.Name = "BEnumGridLookUpEditCharakterCeny6"
        Me.BEnumGridLookUpEditCharakterCeny6.NoUpAndDown = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
