Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
Partial Class parLicencie
    Inherits _parSelneRix

    'NOTE: Procedura nasledujúca je požadovaná pre Návrhára formulárov systému Windows
    'Môže sa upravovať pomocou Návrhára formulárov systému Windows.  
    'Nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parLicencie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditFinstatPrivatnyKluc = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditFinstatApiKluc = New ObneDor.Fw.Win.bTextEdit()
        Me.chkGrFinstat = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkUtzDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.ComboBoxUTZTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButtonUTZ = New ObneDor.Fw.Win.bSimpleButton()
        Me.ComboBoxUTZLic = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.chkGrUTZ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonPro = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkProDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.ComboBoxPROTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.ComboBoxPROLic = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.chkGrPRO = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkJUDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.ComboBoxJUTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.ComboBoxJULic = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.chkGrJU = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkPUDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.ComboBoxPUTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.ComboBoxPULic = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.chkGrPU = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.ComboBoxFENREVELTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.ComboBoxFENREVELLic = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.chkGrFENREVEL = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkSHOPDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.ComboBoxSHOPLic = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.chkGrShop = New ObneDor.Fw.Win.bCheckEdit()
        Me.BMemoEdit1 = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLinkLabelOrga = New ObneDor.Fw.Win.bLinkLabel()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkPamDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkEscDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.ComboBoxVTZTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.ComboBoxPAmLic = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.chkGrPAM = New ObneDor.Fw.Win.bCheckEdit()
        Me.ComboBoxCRMTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.ComboBoxESCLic = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.ComboBoxVTZLic = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.chkGrESC = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkGrVTZ = New ObneDor.Fw.Win.bCheckEdit()
        Me.ComboBoxCRMLic = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.chkGrCRM = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonCRM = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVTZ = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonESC = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPAM = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonSHOP = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonFENREVEL = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPU = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonJU = New ObneDor.Fw.Win.bSimpleButton()
        Me.TextEditIcoVlastnik = New ObneDor.Fw.Win.bTextEdit()
        Me.chkCMMSDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.ComboBoxCMMSTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.ComboBoxCMMSLic = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.chkGrCMMS = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonCMMS = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkGrBI = New ObneDor.Fw.Win.bCheckEdit()
        Me.ComboBoxBILic = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.ComboBoxBITyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.chkBIDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonBI = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVtzDemo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCRMDemo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemEscDemo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPamDemo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem40 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem44 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem45 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem48 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem47 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem49 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVtzDemo1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem50 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem51 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem52 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem53 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem54 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem55 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem56 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem59 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem57 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem58 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlItemFinstat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditFinstatPrivatnyKluc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditFinstatApiKluc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrFinstat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtzDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxUTZTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxUTZLic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrUTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxPROTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxPROLic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrPRO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkJUDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxJUTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxJULic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrJU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPUDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxPUTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxPULic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrPU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxFENREVELTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxFENREVELLic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrFENREVEL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSHOPDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxSHOPLic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrShop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPamDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEscDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxVTZTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxPAmLic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrPAM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxCRMTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxESCLic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxVTZLic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrESC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrVTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxCRMLic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrCRM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditIcoVlastnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCMMSDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxCMMSTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxCMMSLic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrCMMS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrBI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxBILic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxBITyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBIDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVtzDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCRMDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemEscDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPamDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVtzDemo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFinstat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditFinstatPrivatnyKluc)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditFinstatApiKluc)
        Me.BLayoutControl1.Controls.Add(Me.chkGrFinstat)
        Me.BLayoutControl1.Controls.Add(Me.chkUtzDemo)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxUTZTyp)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonUTZ)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxUTZLic)
        Me.BLayoutControl1.Controls.Add(Me.chkGrUTZ)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPro)
        Me.BLayoutControl1.Controls.Add(Me.chkProDemo)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxPROTyp)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxPROLic)
        Me.BLayoutControl1.Controls.Add(Me.chkGrPRO)
        Me.BLayoutControl1.Controls.Add(Me.chkJUDemo)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxJUTyp)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxJULic)
        Me.BLayoutControl1.Controls.Add(Me.chkGrJU)
        Me.BLayoutControl1.Controls.Add(Me.chkPUDemo)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxPUTyp)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxPULic)
        Me.BLayoutControl1.Controls.Add(Me.chkGrPU)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELDemo)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxFENREVELTyp)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxFENREVELLic)
        Me.BLayoutControl1.Controls.Add(Me.chkGrFENREVEL)
        Me.BLayoutControl1.Controls.Add(Me.chkSHOPDemo)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxSHOPLic)
        Me.BLayoutControl1.Controls.Add(Me.chkGrShop)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelOrga)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.chkPamDemo)
        Me.BLayoutControl1.Controls.Add(Me.chkEscDemo)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzDemo)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmDemo)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxVTZTyp)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxPAmLic)
        Me.BLayoutControl1.Controls.Add(Me.chkGrPAM)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxCRMTyp)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxESCLic)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxVTZLic)
        Me.BLayoutControl1.Controls.Add(Me.chkGrESC)
        Me.BLayoutControl1.Controls.Add(Me.chkGrVTZ)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxCRMLic)
        Me.BLayoutControl1.Controls.Add(Me.chkGrCRM)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonCRM)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVTZ)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonESC)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPAM)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSHOP)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonFENREVEL)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPU)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonJU)
        Me.BLayoutControl1.Controls.Add(Me.TextEditIcoVlastnik)
        Me.BLayoutControl1.Controls.Add(Me.chkCMMSDemo)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxCMMSTyp)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxCMMSLic)
        Me.BLayoutControl1.Controls.Add(Me.chkGrCMMS)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonCMMS)
        Me.BLayoutControl1.Controls.Add(Me.chkGrBI)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxBILic)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxBITyp)
        Me.BLayoutControl1.Controls.Add(Me.chkBIDemo)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonBI)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditFinstatPrivatnyKluc
        '
        resources.ApplyResources(Me.BTextEditFinstatPrivatnyKluc, "BTextEditFinstatPrivatnyKluc")
        Me.BTextEditFinstatPrivatnyKluc.EnterIndex = 0
        Me.BTextEditFinstatPrivatnyKluc.EnterStop = False
        Me.BTextEditFinstatPrivatnyKluc.HodnotaAutomatickyPamatat = False
        Me.BTextEditFinstatPrivatnyKluc.Name = "BTextEditFinstatPrivatnyKluc"
        Me.BTextEditFinstatPrivatnyKluc.NoUpAndDown = True
        Me.BTextEditFinstatPrivatnyKluc.Properties.NullText = resources.GetString("BTextEditFinstatPrivatnyKluc.Properties.NullText")
        Me.BTextEditFinstatPrivatnyKluc.Properties.NullValuePrompt = resources.GetString("BTextEditFinstatPrivatnyKluc.Properties.NullValuePrompt")
        Me.BTextEditFinstatPrivatnyKluc.ReadOnlyKeepNormalColors = True
        Me.BTextEditFinstatPrivatnyKluc.StyleController = Me.BLayoutControl1
        '
        'BTextEditFinstatApiKluc
        '
        resources.ApplyResources(Me.BTextEditFinstatApiKluc, "BTextEditFinstatApiKluc")
        Me.BTextEditFinstatApiKluc.EnterIndex = 0
        Me.BTextEditFinstatApiKluc.EnterStop = False
        Me.BTextEditFinstatApiKluc.HodnotaAutomatickyPamatat = False
        Me.BTextEditFinstatApiKluc.Name = "BTextEditFinstatApiKluc"
        Me.BTextEditFinstatApiKluc.NoUpAndDown = True
        Me.BTextEditFinstatApiKluc.Properties.NullText = resources.GetString("BTextEditFinstatApiKluc.Properties.NullText")
        Me.BTextEditFinstatApiKluc.Properties.NullValuePrompt = resources.GetString("BTextEditFinstatApiKluc.Properties.NullValuePrompt")
        Me.BTextEditFinstatApiKluc.ReadOnlyKeepNormalColors = True
        Me.BTextEditFinstatApiKluc.StyleController = Me.BLayoutControl1
        '
        'chkGrFinstat
        '
        Me.chkGrFinstat.EnterIndex = 0
        Me.chkGrFinstat.EnterMoveNextControl = True
        Me.chkGrFinstat.EnterStop = False
        Me.chkGrFinstat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkGrFinstat, "chkGrFinstat")
        Me.chkGrFinstat.Name = "chkGrFinstat"
        Me.chkGrFinstat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkGrFinstat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkGrFinstat.Properties.Caption = resources.GetString("chkGrFinstat.Properties.Caption")
        Me.chkGrFinstat.StyleController = Me.BLayoutControl1
        '
        'chkUtzDemo
        '
        Me.chkUtzDemo.EnterIndex = 0
        Me.chkUtzDemo.EnterStop = False
        Me.chkUtzDemo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUtzDemo, "chkUtzDemo")
        Me.chkUtzDemo.Name = "chkUtzDemo"
        Me.chkUtzDemo.Properties.Caption = resources.GetString("chkUtzDemo.Properties.Caption")
        Me.chkUtzDemo.StyleController = Me.BLayoutControl1
        '
        'ComboBoxUTZTyp
        '
        Me.ComboBoxUTZTyp.EnterIndex = 0
        Me.ComboBoxUTZTyp.EnterStop = False
        Me.ComboBoxUTZTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ComboBoxUTZTyp, "ComboBoxUTZTyp")
        Me.ComboBoxUTZTyp.Name = "ComboBoxUTZTyp"
        Me.ComboBoxUTZTyp.NoUpAndDown = True
        Me.ComboBoxUTZTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxUTZTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxUTZTyp.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonUTZ
        '
        Me.BSimpleButtonUTZ.EnterIndex = 0
        Me.BSimpleButtonUTZ.EnterMoveNextControl = False
        Me.BSimpleButtonUTZ.EnterStop = False
        Me.BSimpleButtonUTZ.ImageOptions.Image = My.Resources.Resources.procedure_edit
        resources.ApplyResources(Me.BSimpleButtonUTZ, "BSimpleButtonUTZ")
        Me.BSimpleButtonUTZ.Name = "BSimpleButtonUTZ"
        Me.BSimpleButtonUTZ.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUTZ.StyleController = Me.BLayoutControl1
        '
        'ComboBoxUTZLic
        '
        Me.ComboBoxUTZLic.EnterIndex = 0
        Me.ComboBoxUTZLic.EnterStop = False
        Me.ComboBoxUTZLic.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ComboBoxUTZLic, "ComboBoxUTZLic")
        Me.ComboBoxUTZLic.Name = "ComboBoxUTZLic"
        Me.ComboBoxUTZLic.NoUpAndDown = True
        Me.ComboBoxUTZLic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxUTZLic.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxUTZLic.StyleController = Me.BLayoutControl1
        '
        'chkGrUTZ
        '
        Me.chkGrUTZ.EnterIndex = 0
        Me.chkGrUTZ.EnterStop = False
        Me.chkGrUTZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkGrUTZ, "chkGrUTZ")
        Me.chkGrUTZ.Name = "chkGrUTZ"
        Me.chkGrUTZ.Properties.Caption = resources.GetString("chkGrUTZ.Properties.Caption")
        Me.chkGrUTZ.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonPro
        '
        Me.BSimpleButtonPro.EnterIndex = 0
        Me.BSimpleButtonPro.EnterMoveNextControl = False
        Me.BSimpleButtonPro.EnterStop = False
        Me.BSimpleButtonPro.ImageOptions.Image = My.Resources.Resources.procedure_edit
        resources.ApplyResources(Me.BSimpleButtonPro, "BSimpleButtonPro")
        Me.BSimpleButtonPro.Name = "BSimpleButtonPro"
        Me.BSimpleButtonPro.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPro.StyleController = Me.BLayoutControl1
        '
        'chkProDemo
        '
        Me.chkProDemo.EnterIndex = 0
        Me.chkProDemo.EnterMoveNextControl = True
        Me.chkProDemo.EnterStop = False
        Me.chkProDemo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkProDemo, "chkProDemo")
        Me.chkProDemo.Name = "chkProDemo"
        Me.chkProDemo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkProDemo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkProDemo.Properties.Caption = resources.GetString("chkProDemo.Properties.Caption")
        Me.chkProDemo.StyleController = Me.BLayoutControl1
        '
        'ComboBoxPROTyp
        '
        resources.ApplyResources(Me.ComboBoxPROTyp, "ComboBoxPROTyp")
        Me.ComboBoxPROTyp.EnterIndex = 0
        Me.ComboBoxPROTyp.EnterMoveNextControl = True
        Me.ComboBoxPROTyp.EnterStop = False
        Me.ComboBoxPROTyp.HodnotaAutomatickyPamatat = False
        Me.ComboBoxPROTyp.Name = "ComboBoxPROTyp"
        Me.ComboBoxPROTyp.NoUpAndDown = True
        Me.ComboBoxPROTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxPROTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxPROTyp.Properties.NullText = resources.GetString("ComboBoxPROTyp.Properties.NullText")
        Me.ComboBoxPROTyp.StyleController = Me.BLayoutControl1
        '
        'ComboBoxPROLic
        '
        resources.ApplyResources(Me.ComboBoxPROLic, "ComboBoxPROLic")
        Me.ComboBoxPROLic.EnterIndex = 0
        Me.ComboBoxPROLic.EnterMoveNextControl = True
        Me.ComboBoxPROLic.EnterStop = False
        Me.ComboBoxPROLic.HodnotaAutomatickyPamatat = False
        Me.ComboBoxPROLic.Name = "ComboBoxPROLic"
        Me.ComboBoxPROLic.NoUpAndDown = True
        Me.ComboBoxPROLic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxPROLic.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxPROLic.Properties.NullText = resources.GetString("ComboBoxPROLic.Properties.NullText")
        Me.ComboBoxPROLic.StyleController = Me.BLayoutControl1
        '
        'chkGrPRO
        '
        Me.chkGrPRO.EnterIndex = 0
        Me.chkGrPRO.EnterMoveNextControl = True
        Me.chkGrPRO.EnterStop = False
        Me.chkGrPRO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkGrPRO, "chkGrPRO")
        Me.chkGrPRO.Name = "chkGrPRO"
        Me.chkGrPRO.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkGrPRO.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkGrPRO.Properties.Caption = resources.GetString("chkGrPRO.Properties.Caption")
        Me.chkGrPRO.StyleController = Me.BLayoutControl1
        '
        'chkJUDemo
        '
        Me.chkJUDemo.EnterIndex = 0
        Me.chkJUDemo.EnterMoveNextControl = True
        Me.chkJUDemo.EnterStop = False
        Me.chkJUDemo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkJUDemo, "chkJUDemo")
        Me.chkJUDemo.Name = "chkJUDemo"
        Me.chkJUDemo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkJUDemo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkJUDemo.Properties.Caption = resources.GetString("chkJUDemo.Properties.Caption")
        Me.chkJUDemo.StyleController = Me.BLayoutControl1
        '
        'ComboBoxJUTyp
        '
        resources.ApplyResources(Me.ComboBoxJUTyp, "ComboBoxJUTyp")
        Me.ComboBoxJUTyp.EnterIndex = 0
        Me.ComboBoxJUTyp.EnterMoveNextControl = True
        Me.ComboBoxJUTyp.EnterStop = False
        Me.ComboBoxJUTyp.HodnotaAutomatickyPamatat = False
        Me.ComboBoxJUTyp.Name = "ComboBoxJUTyp"
        Me.ComboBoxJUTyp.NoUpAndDown = True
        Me.ComboBoxJUTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxJUTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxJUTyp.Properties.NullText = resources.GetString("ComboBoxJUTyp.Properties.NullText")
        Me.ComboBoxJUTyp.StyleController = Me.BLayoutControl1
        '
        'ComboBoxJULic
        '
        resources.ApplyResources(Me.ComboBoxJULic, "ComboBoxJULic")
        Me.ComboBoxJULic.EnterIndex = 0
        Me.ComboBoxJULic.EnterMoveNextControl = True
        Me.ComboBoxJULic.EnterStop = False
        Me.ComboBoxJULic.HodnotaAutomatickyPamatat = False
        Me.ComboBoxJULic.Name = "ComboBoxJULic"
        Me.ComboBoxJULic.NoUpAndDown = True
        Me.ComboBoxJULic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxJULic.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxJULic.Properties.NullText = resources.GetString("ComboBoxJULic.Properties.NullText")
        Me.ComboBoxJULic.StyleController = Me.BLayoutControl1
        '
        'chkGrJU
        '
        Me.chkGrJU.EnterIndex = 0
        Me.chkGrJU.EnterMoveNextControl = True
        Me.chkGrJU.EnterStop = False
        Me.chkGrJU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkGrJU, "chkGrJU")
        Me.chkGrJU.Name = "chkGrJU"
        Me.chkGrJU.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkGrJU.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkGrJU.Properties.Caption = resources.GetString("chkGrJU.Properties.Caption")
        Me.chkGrJU.StyleController = Me.BLayoutControl1
        '
        'chkPUDemo
        '
        Me.chkPUDemo.EnterIndex = 0
        Me.chkPUDemo.EnterMoveNextControl = True
        Me.chkPUDemo.EnterStop = False
        Me.chkPUDemo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkPUDemo, "chkPUDemo")
        Me.chkPUDemo.Name = "chkPUDemo"
        Me.chkPUDemo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkPUDemo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkPUDemo.Properties.Caption = resources.GetString("chkPUDemo.Properties.Caption")
        Me.chkPUDemo.StyleController = Me.BLayoutControl1
        '
        'ComboBoxPUTyp
        '
        resources.ApplyResources(Me.ComboBoxPUTyp, "ComboBoxPUTyp")
        Me.ComboBoxPUTyp.EnterIndex = 0
        Me.ComboBoxPUTyp.EnterMoveNextControl = True
        Me.ComboBoxPUTyp.EnterStop = False
        Me.ComboBoxPUTyp.HodnotaAutomatickyPamatat = False
        Me.ComboBoxPUTyp.Name = "ComboBoxPUTyp"
        Me.ComboBoxPUTyp.NoUpAndDown = True
        Me.ComboBoxPUTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxPUTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxPUTyp.Properties.NullText = resources.GetString("ComboBoxPUTyp.Properties.NullText")
        Me.ComboBoxPUTyp.StyleController = Me.BLayoutControl1
        '
        'ComboBoxPULic
        '
        resources.ApplyResources(Me.ComboBoxPULic, "ComboBoxPULic")
        Me.ComboBoxPULic.EnterIndex = 0
        Me.ComboBoxPULic.EnterMoveNextControl = True
        Me.ComboBoxPULic.EnterStop = False
        Me.ComboBoxPULic.HodnotaAutomatickyPamatat = False
        Me.ComboBoxPULic.Name = "ComboBoxPULic"
        Me.ComboBoxPULic.NoUpAndDown = True
        Me.ComboBoxPULic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxPULic.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxPULic.Properties.NullText = resources.GetString("ComboBoxPULic.Properties.NullText")
        Me.ComboBoxPULic.StyleController = Me.BLayoutControl1
        '
        'chkGrPU
        '
        Me.chkGrPU.EnterIndex = 0
        Me.chkGrPU.EnterMoveNextControl = True
        Me.chkGrPU.EnterStop = False
        Me.chkGrPU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkGrPU, "chkGrPU")
        Me.chkGrPU.Name = "chkGrPU"
        Me.chkGrPU.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkGrPU.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkGrPU.Properties.Caption = resources.GetString("chkGrPU.Properties.Caption")
        Me.chkGrPU.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELDemo
        '
        Me.chkFENREVELDemo.EnterIndex = 0
        Me.chkFENREVELDemo.EnterMoveNextControl = True
        Me.chkFENREVELDemo.EnterStop = False
        Me.chkFENREVELDemo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELDemo, "chkFENREVELDemo")
        Me.chkFENREVELDemo.Name = "chkFENREVELDemo"
        Me.chkFENREVELDemo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELDemo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELDemo.Properties.Caption = resources.GetString("chkFENREVELDemo.Properties.Caption")
        Me.chkFENREVELDemo.StyleController = Me.BLayoutControl1
        '
        'ComboBoxFENREVELTyp
        '
        resources.ApplyResources(Me.ComboBoxFENREVELTyp, "ComboBoxFENREVELTyp")
        Me.ComboBoxFENREVELTyp.EnterIndex = 0
        Me.ComboBoxFENREVELTyp.EnterMoveNextControl = True
        Me.ComboBoxFENREVELTyp.EnterStop = False
        Me.ComboBoxFENREVELTyp.HodnotaAutomatickyPamatat = False
        Me.ComboBoxFENREVELTyp.Name = "ComboBoxFENREVELTyp"
        Me.ComboBoxFENREVELTyp.NoUpAndDown = True
        Me.ComboBoxFENREVELTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxFENREVELTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxFENREVELTyp.Properties.NullText = resources.GetString("ComboBoxFENREVELTyp.Properties.NullText")
        Me.ComboBoxFENREVELTyp.StyleController = Me.BLayoutControl1
        '
        'ComboBoxFENREVELLic
        '
        resources.ApplyResources(Me.ComboBoxFENREVELLic, "ComboBoxFENREVELLic")
        Me.ComboBoxFENREVELLic.EnterIndex = 0
        Me.ComboBoxFENREVELLic.EnterMoveNextControl = True
        Me.ComboBoxFENREVELLic.EnterStop = False
        Me.ComboBoxFENREVELLic.HodnotaAutomatickyPamatat = False
        Me.ComboBoxFENREVELLic.Name = "ComboBoxFENREVELLic"
        Me.ComboBoxFENREVELLic.NoUpAndDown = True
        Me.ComboBoxFENREVELLic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxFENREVELLic.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxFENREVELLic.Properties.NullText = resources.GetString("ComboBoxFENREVELLic.Properties.NullText")
        Me.ComboBoxFENREVELLic.StyleController = Me.BLayoutControl1
        '
        'chkGrFENREVEL
        '
        Me.chkGrFENREVEL.EnterIndex = 0
        Me.chkGrFENREVEL.EnterMoveNextControl = True
        Me.chkGrFENREVEL.EnterStop = False
        Me.chkGrFENREVEL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkGrFENREVEL, "chkGrFENREVEL")
        Me.chkGrFENREVEL.Name = "chkGrFENREVEL"
        Me.chkGrFENREVEL.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkGrFENREVEL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkGrFENREVEL.Properties.Caption = resources.GetString("chkGrFENREVEL.Properties.Caption")
        Me.chkGrFENREVEL.StyleController = Me.BLayoutControl1
        '
        'chkSHOPDemo
        '
        Me.chkSHOPDemo.EnterIndex = 0
        Me.chkSHOPDemo.EnterMoveNextControl = True
        Me.chkSHOPDemo.EnterStop = False
        Me.chkSHOPDemo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkSHOPDemo, "chkSHOPDemo")
        Me.chkSHOPDemo.Name = "chkSHOPDemo"
        Me.chkSHOPDemo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkSHOPDemo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkSHOPDemo.Properties.Caption = resources.GetString("chkSHOPDemo.Properties.Caption")
        Me.chkSHOPDemo.StyleController = Me.BLayoutControl1
        '
        'ComboBoxSHOPLic
        '
        resources.ApplyResources(Me.ComboBoxSHOPLic, "ComboBoxSHOPLic")
        Me.ComboBoxSHOPLic.EnterIndex = 0
        Me.ComboBoxSHOPLic.EnterMoveNextControl = True
        Me.ComboBoxSHOPLic.EnterStop = False
        Me.ComboBoxSHOPLic.HodnotaAutomatickyPamatat = False
        Me.ComboBoxSHOPLic.Name = "ComboBoxSHOPLic"
        Me.ComboBoxSHOPLic.NoUpAndDown = True
        Me.ComboBoxSHOPLic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxSHOPLic.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxSHOPLic.Properties.NullText = resources.GetString("ComboBoxSHOPLic.Properties.NullText")
        Me.ComboBoxSHOPLic.StyleController = Me.BLayoutControl1
        '
        'chkGrShop
        '
        Me.chkGrShop.EnterIndex = 0
        Me.chkGrShop.EnterMoveNextControl = True
        Me.chkGrShop.EnterStop = False
        Me.chkGrShop.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkGrShop, "chkGrShop")
        Me.chkGrShop.Name = "chkGrShop"
        Me.chkGrShop.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkGrShop.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkGrShop.Properties.Caption = resources.GetString("chkGrShop.Properties.Caption")
        Me.chkGrShop.StyleController = Me.BLayoutControl1
        '
        'BMemoEdit1
        '
        resources.ApplyResources(Me.BMemoEdit1, "BMemoEdit1")
        Me.BMemoEdit1.Name = "BMemoEdit1"
        Me.BMemoEdit1.NoUpAndDown = False
        Me.BMemoEdit1.Properties.Appearance.Font = CType(resources.GetObject("BMemoEdit1.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BMemoEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.BMemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.BMemoEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.BMemoEdit1.Properties.ReadOnly = True
        Me.BMemoEdit1.StyleController = Me.BLayoutControl1
        Me.BMemoEdit1.TabStop = False
        '
        'BLinkLabelOrga
        '
        Me.BLinkLabelOrga.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelOrga, "BLinkLabelOrga")
        Me.BLinkLabelOrga.Name = "BLinkLabelOrga"
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'chkPamDemo
        '
        Me.chkPamDemo.EnterIndex = 0
        Me.chkPamDemo.EnterMoveNextControl = True
        Me.chkPamDemo.EnterStop = False
        Me.chkPamDemo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkPamDemo, "chkPamDemo")
        Me.chkPamDemo.Name = "chkPamDemo"
        Me.chkPamDemo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkPamDemo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkPamDemo.Properties.Caption = resources.GetString("chkPamDemo.Properties.Caption")
        Me.chkPamDemo.StyleController = Me.BLayoutControl1
        '
        'chkEscDemo
        '
        Me.chkEscDemo.EnterIndex = 0
        Me.chkEscDemo.EnterMoveNextControl = True
        Me.chkEscDemo.EnterStop = False
        Me.chkEscDemo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkEscDemo, "chkEscDemo")
        Me.chkEscDemo.Name = "chkEscDemo"
        Me.chkEscDemo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkEscDemo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkEscDemo.Properties.Caption = resources.GetString("chkEscDemo.Properties.Caption")
        Me.chkEscDemo.StyleController = Me.BLayoutControl1
        '
        'chkVtzDemo
        '
        Me.chkVtzDemo.EnterIndex = 0
        Me.chkVtzDemo.EnterMoveNextControl = True
        Me.chkVtzDemo.EnterStop = False
        Me.chkVtzDemo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVtzDemo, "chkVtzDemo")
        Me.chkVtzDemo.Name = "chkVtzDemo"
        Me.chkVtzDemo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVtzDemo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVtzDemo.Properties.Caption = resources.GetString("chkVtzDemo.Properties.Caption")
        Me.chkVtzDemo.StyleController = Me.BLayoutControl1
        '
        'chkCrmDemo
        '
        Me.chkCrmDemo.EnterIndex = 0
        Me.chkCrmDemo.EnterMoveNextControl = True
        Me.chkCrmDemo.EnterStop = False
        Me.chkCrmDemo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCrmDemo, "chkCrmDemo")
        Me.chkCrmDemo.Name = "chkCrmDemo"
        Me.chkCrmDemo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCrmDemo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCrmDemo.Properties.Caption = resources.GetString("chkCrmDemo.Properties.Caption")
        Me.chkCrmDemo.StyleController = Me.BLayoutControl1
        '
        'ComboBoxVTZTyp
        '
        resources.ApplyResources(Me.ComboBoxVTZTyp, "ComboBoxVTZTyp")
        Me.ComboBoxVTZTyp.EnterIndex = 0
        Me.ComboBoxVTZTyp.EnterMoveNextControl = True
        Me.ComboBoxVTZTyp.EnterStop = False
        Me.ComboBoxVTZTyp.HodnotaAutomatickyPamatat = False
        Me.ComboBoxVTZTyp.Name = "ComboBoxVTZTyp"
        Me.ComboBoxVTZTyp.NoUpAndDown = True
        Me.ComboBoxVTZTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxVTZTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxVTZTyp.Properties.NullText = resources.GetString("ComboBoxVTZTyp.Properties.NullText")
        Me.ComboBoxVTZTyp.StyleController = Me.BLayoutControl1
        '
        'ComboBoxPAmLic
        '
        resources.ApplyResources(Me.ComboBoxPAmLic, "ComboBoxPAmLic")
        Me.ComboBoxPAmLic.EnterIndex = 0
        Me.ComboBoxPAmLic.EnterMoveNextControl = True
        Me.ComboBoxPAmLic.EnterStop = False
        Me.ComboBoxPAmLic.HodnotaAutomatickyPamatat = False
        Me.ComboBoxPAmLic.Name = "ComboBoxPAmLic"
        Me.ComboBoxPAmLic.NoUpAndDown = True
        Me.ComboBoxPAmLic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxPAmLic.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxPAmLic.Properties.NullText = resources.GetString("ComboBoxPAmLic.Properties.NullText")
        Me.ComboBoxPAmLic.StyleController = Me.BLayoutControl1
        '
        'chkGrPAM
        '
        Me.chkGrPAM.EnterIndex = 0
        Me.chkGrPAM.EnterMoveNextControl = True
        Me.chkGrPAM.EnterStop = False
        Me.chkGrPAM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkGrPAM, "chkGrPAM")
        Me.chkGrPAM.Name = "chkGrPAM"
        Me.chkGrPAM.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkGrPAM.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkGrPAM.Properties.Caption = resources.GetString("chkGrPAM.Properties.Caption")
        Me.chkGrPAM.StyleController = Me.BLayoutControl1
        '
        'ComboBoxCRMTyp
        '
        resources.ApplyResources(Me.ComboBoxCRMTyp, "ComboBoxCRMTyp")
        Me.ComboBoxCRMTyp.EnterIndex = 0
        Me.ComboBoxCRMTyp.EnterMoveNextControl = True
        Me.ComboBoxCRMTyp.EnterStop = False
        Me.ComboBoxCRMTyp.HodnotaAutomatickyPamatat = False
        Me.ComboBoxCRMTyp.Name = "ComboBoxCRMTyp"
        Me.ComboBoxCRMTyp.NoUpAndDown = True
        Me.ComboBoxCRMTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxCRMTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxCRMTyp.Properties.NullText = resources.GetString("ComboBoxCRMTyp.Properties.NullText")
        Me.ComboBoxCRMTyp.StyleController = Me.BLayoutControl1
        '
        'ComboBoxESCLic
        '
        resources.ApplyResources(Me.ComboBoxESCLic, "ComboBoxESCLic")
        Me.ComboBoxESCLic.EnterIndex = 0
        Me.ComboBoxESCLic.EnterMoveNextControl = True
        Me.ComboBoxESCLic.EnterStop = False
        Me.ComboBoxESCLic.HodnotaAutomatickyPamatat = False
        Me.ComboBoxESCLic.Name = "ComboBoxESCLic"
        Me.ComboBoxESCLic.NoUpAndDown = True
        Me.ComboBoxESCLic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxESCLic.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxESCLic.Properties.NullText = resources.GetString("ComboBoxESCLic.Properties.NullText")
        Me.ComboBoxESCLic.StyleController = Me.BLayoutControl1
        '
        'ComboBoxVTZLic
        '
        resources.ApplyResources(Me.ComboBoxVTZLic, "ComboBoxVTZLic")
        Me.ComboBoxVTZLic.EnterIndex = 0
        Me.ComboBoxVTZLic.EnterMoveNextControl = True
        Me.ComboBoxVTZLic.EnterStop = False
        Me.ComboBoxVTZLic.HodnotaAutomatickyPamatat = False
        Me.ComboBoxVTZLic.Name = "ComboBoxVTZLic"
        Me.ComboBoxVTZLic.NoUpAndDown = True
        Me.ComboBoxVTZLic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxVTZLic.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxVTZLic.Properties.NullText = resources.GetString("ComboBoxVTZLic.Properties.NullText")
        Me.ComboBoxVTZLic.StyleController = Me.BLayoutControl1
        '
        'chkGrESC
        '
        Me.chkGrESC.EnterIndex = 0
        Me.chkGrESC.EnterMoveNextControl = True
        Me.chkGrESC.EnterStop = False
        Me.chkGrESC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkGrESC, "chkGrESC")
        Me.chkGrESC.Name = "chkGrESC"
        Me.chkGrESC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkGrESC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkGrESC.Properties.Caption = resources.GetString("chkGrESC.Properties.Caption")
        Me.chkGrESC.StyleController = Me.BLayoutControl1
        '
        'chkGrVTZ
        '
        Me.chkGrVTZ.EnterIndex = 0
        Me.chkGrVTZ.EnterMoveNextControl = True
        Me.chkGrVTZ.EnterStop = False
        Me.chkGrVTZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkGrVTZ, "chkGrVTZ")
        Me.chkGrVTZ.Name = "chkGrVTZ"
        Me.chkGrVTZ.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkGrVTZ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkGrVTZ.Properties.Caption = resources.GetString("chkGrVTZ.Properties.Caption")
        Me.chkGrVTZ.StyleController = Me.BLayoutControl1
        '
        'ComboBoxCRMLic
        '
        resources.ApplyResources(Me.ComboBoxCRMLic, "ComboBoxCRMLic")
        Me.ComboBoxCRMLic.EnterIndex = 0
        Me.ComboBoxCRMLic.EnterMoveNextControl = True
        Me.ComboBoxCRMLic.EnterStop = False
        Me.ComboBoxCRMLic.HodnotaAutomatickyPamatat = False
        Me.ComboBoxCRMLic.Name = "ComboBoxCRMLic"
        Me.ComboBoxCRMLic.NoUpAndDown = True
        Me.ComboBoxCRMLic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxCRMLic.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxCRMLic.Properties.NullText = resources.GetString("ComboBoxCRMLic.Properties.NullText")
        Me.ComboBoxCRMLic.StyleController = Me.BLayoutControl1
        '
        'chkGrCRM
        '
        Me.chkGrCRM.EnterIndex = 0
        Me.chkGrCRM.EnterMoveNextControl = True
        Me.chkGrCRM.EnterStop = False
        Me.chkGrCRM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkGrCRM, "chkGrCRM")
        Me.chkGrCRM.Name = "chkGrCRM"
        Me.chkGrCRM.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkGrCRM.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkGrCRM.Properties.Caption = resources.GetString("chkGrCRM.Properties.Caption")
        Me.chkGrCRM.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonCRM
        '
        Me.BSimpleButtonCRM.EnterIndex = 0
        Me.BSimpleButtonCRM.EnterMoveNextControl = False
        Me.BSimpleButtonCRM.EnterStop = False
        Me.BSimpleButtonCRM.ImageOptions.Image = My.Resources.Resources.procedure_edit
        resources.ApplyResources(Me.BSimpleButtonCRM, "BSimpleButtonCRM")
        Me.BSimpleButtonCRM.Name = "BSimpleButtonCRM"
        Me.BSimpleButtonCRM.PaintDisabledAsEnabled = False
        Me.BSimpleButtonCRM.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonVTZ
        '
        Me.BSimpleButtonVTZ.EnterIndex = 0
        Me.BSimpleButtonVTZ.EnterMoveNextControl = False
        Me.BSimpleButtonVTZ.EnterStop = False
        Me.BSimpleButtonVTZ.ImageOptions.Image = My.Resources.Resources.procedure_edit
        resources.ApplyResources(Me.BSimpleButtonVTZ, "BSimpleButtonVTZ")
        Me.BSimpleButtonVTZ.Name = "BSimpleButtonVTZ"
        Me.BSimpleButtonVTZ.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVTZ.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonESC
        '
        Me.BSimpleButtonESC.EnterIndex = 0
        Me.BSimpleButtonESC.EnterMoveNextControl = False
        Me.BSimpleButtonESC.EnterStop = False
        Me.BSimpleButtonESC.ImageOptions.Image = My.Resources.Resources.procedure_edit
        resources.ApplyResources(Me.BSimpleButtonESC, "BSimpleButtonESC")
        Me.BSimpleButtonESC.Name = "BSimpleButtonESC"
        Me.BSimpleButtonESC.PaintDisabledAsEnabled = False
        Me.BSimpleButtonESC.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonPAM
        '
        Me.BSimpleButtonPAM.EnterIndex = 0
        Me.BSimpleButtonPAM.EnterMoveNextControl = False
        Me.BSimpleButtonPAM.EnterStop = False
        Me.BSimpleButtonPAM.ImageOptions.Image = My.Resources.Resources.procedure_edit
        resources.ApplyResources(Me.BSimpleButtonPAM, "BSimpleButtonPAM")
        Me.BSimpleButtonPAM.Name = "BSimpleButtonPAM"
        Me.BSimpleButtonPAM.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPAM.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonSHOP
        '
        Me.BSimpleButtonSHOP.EnterIndex = 0
        Me.BSimpleButtonSHOP.EnterMoveNextControl = False
        Me.BSimpleButtonSHOP.EnterStop = False
        Me.BSimpleButtonSHOP.ImageOptions.Image = My.Resources.Resources.procedure_edit
        resources.ApplyResources(Me.BSimpleButtonSHOP, "BSimpleButtonSHOP")
        Me.BSimpleButtonSHOP.Name = "BSimpleButtonSHOP"
        Me.BSimpleButtonSHOP.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSHOP.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonFENREVEL
        '
        Me.BSimpleButtonFENREVEL.EnterIndex = 0
        Me.BSimpleButtonFENREVEL.EnterMoveNextControl = False
        Me.BSimpleButtonFENREVEL.EnterStop = False
        Me.BSimpleButtonFENREVEL.ImageOptions.Image = My.Resources.Resources.procedure_edit
        resources.ApplyResources(Me.BSimpleButtonFENREVEL, "BSimpleButtonFENREVEL")
        Me.BSimpleButtonFENREVEL.Name = "BSimpleButtonFENREVEL"
        Me.BSimpleButtonFENREVEL.PaintDisabledAsEnabled = False
        Me.BSimpleButtonFENREVEL.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonPU
        '
        Me.BSimpleButtonPU.EnterIndex = 0
        Me.BSimpleButtonPU.EnterMoveNextControl = False
        Me.BSimpleButtonPU.EnterStop = False
        Me.BSimpleButtonPU.ImageOptions.Image = My.Resources.Resources.procedure_edit
        resources.ApplyResources(Me.BSimpleButtonPU, "BSimpleButtonPU")
        Me.BSimpleButtonPU.Name = "BSimpleButtonPU"
        Me.BSimpleButtonPU.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPU.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonJU
        '
        Me.BSimpleButtonJU.EnterIndex = 0
        Me.BSimpleButtonJU.EnterMoveNextControl = False
        Me.BSimpleButtonJU.EnterStop = False
        Me.BSimpleButtonJU.ImageOptions.Image = My.Resources.Resources.procedure_edit
        resources.ApplyResources(Me.BSimpleButtonJU, "BSimpleButtonJU")
        Me.BSimpleButtonJU.Name = "BSimpleButtonJU"
        Me.BSimpleButtonJU.PaintDisabledAsEnabled = False
        Me.BSimpleButtonJU.StyleController = Me.BLayoutControl1
        '
        'TextEditIcoVlastnik
        '
        Me.TextEditIcoVlastnik.EnterIndex = 0
        Me.TextEditIcoVlastnik.EnterStop = False
        Me.TextEditIcoVlastnik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.TextEditIcoVlastnik, "TextEditIcoVlastnik")
        Me.TextEditIcoVlastnik.Name = "TextEditIcoVlastnik"
        Me.TextEditIcoVlastnik.NoUpAndDown = True
        Me.TextEditIcoVlastnik.ReadOnlyKeepNormalColors = True
        Me.TextEditIcoVlastnik.StyleController = Me.BLayoutControl1
        '
        'chkCMMSDemo
        '
        Me.chkCMMSDemo.EnterIndex = 0
        Me.chkCMMSDemo.EnterMoveNextControl = True
        Me.chkCMMSDemo.EnterStop = False
        Me.chkCMMSDemo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkCMMSDemo, "chkCMMSDemo")
        Me.chkCMMSDemo.Name = "chkCMMSDemo"
        Me.chkCMMSDemo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkCMMSDemo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkCMMSDemo.Properties.Caption = resources.GetString("chkCMMSDemo.Properties.Caption")
        Me.chkCMMSDemo.StyleController = Me.BLayoutControl1
        '
        'ComboBoxCMMSTyp
        '
        resources.ApplyResources(Me.ComboBoxCMMSTyp, "ComboBoxCMMSTyp")
        Me.ComboBoxCMMSTyp.EnterIndex = 0
        Me.ComboBoxCMMSTyp.EnterMoveNextControl = True
        Me.ComboBoxCMMSTyp.EnterStop = False
        Me.ComboBoxCMMSTyp.HodnotaAutomatickyPamatat = False
        Me.ComboBoxCMMSTyp.Name = "ComboBoxCMMSTyp"
        Me.ComboBoxCMMSTyp.NoUpAndDown = True
        Me.ComboBoxCMMSTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxCMMSTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxCMMSTyp.Properties.NullText = resources.GetString("ComboBoxCMMSTyp.Properties.NullText")
        Me.ComboBoxCMMSTyp.StyleController = Me.BLayoutControl1
        '
        'ComboBoxCMMSLic
        '
        resources.ApplyResources(Me.ComboBoxCMMSLic, "ComboBoxCMMSLic")
        Me.ComboBoxCMMSLic.EnterIndex = 0
        Me.ComboBoxCMMSLic.EnterMoveNextControl = True
        Me.ComboBoxCMMSLic.EnterStop = False
        Me.ComboBoxCMMSLic.HodnotaAutomatickyPamatat = False
        Me.ComboBoxCMMSLic.Name = "ComboBoxCMMSLic"
        Me.ComboBoxCMMSLic.NoUpAndDown = True
        Me.ComboBoxCMMSLic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxCMMSLic.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxCMMSLic.Properties.NullText = resources.GetString("ComboBoxCMMSLic.Properties.NullText")
        Me.ComboBoxCMMSLic.StyleController = Me.BLayoutControl1
        '
        'chkGrCMMS
        '
        Me.chkGrCMMS.EnterIndex = 0
        Me.chkGrCMMS.EnterMoveNextControl = True
        Me.chkGrCMMS.EnterStop = False
        Me.chkGrCMMS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkGrCMMS, "chkGrCMMS")
        Me.chkGrCMMS.Name = "chkGrCMMS"
        Me.chkGrCMMS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkGrCMMS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkGrCMMS.Properties.Caption = resources.GetString("chkGrCMMS.Properties.Caption")
        Me.chkGrCMMS.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonCMMS
        '
        Me.BSimpleButtonCMMS.EnterIndex = 0
        Me.BSimpleButtonCMMS.EnterMoveNextControl = False
        Me.BSimpleButtonCMMS.EnterStop = False
        Me.BSimpleButtonCMMS.ImageOptions.Image = My.Resources.Resources.procedure_edit
        resources.ApplyResources(Me.BSimpleButtonCMMS, "BSimpleButtonCMMS")
        Me.BSimpleButtonCMMS.Name = "BSimpleButtonCMMS"
        Me.BSimpleButtonCMMS.PaintDisabledAsEnabled = False
        Me.BSimpleButtonCMMS.StyleController = Me.BLayoutControl1
        '
        'chkGrBI
        '
        Me.chkGrBI.EnterIndex = 0
        Me.chkGrBI.EnterMoveNextControl = True
        Me.chkGrBI.EnterStop = False
        Me.chkGrBI.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkGrBI, "chkGrBI")
        Me.chkGrBI.Name = "chkGrBI"
        Me.chkGrBI.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkGrBI.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkGrBI.Properties.Caption = resources.GetString("chkGrBI.Properties.Caption")
        Me.chkGrBI.StyleController = Me.BLayoutControl1
        '
        'ComboBoxBILic
        '
        resources.ApplyResources(Me.ComboBoxBILic, "ComboBoxBILic")
        Me.ComboBoxBILic.EnterIndex = 0
        Me.ComboBoxBILic.EnterMoveNextControl = True
        Me.ComboBoxBILic.EnterStop = False
        Me.ComboBoxBILic.HodnotaAutomatickyPamatat = False
        Me.ComboBoxBILic.Name = "ComboBoxBILic"
        Me.ComboBoxBILic.NoUpAndDown = True
        Me.ComboBoxBILic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxBILic.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxBILic.Properties.NullText = resources.GetString("ComboBoxBILic.Properties.NullText")
        Me.ComboBoxBILic.StyleController = Me.BLayoutControl1
        '
        'ComboBoxBITyp
        '
        resources.ApplyResources(Me.ComboBoxBITyp, "ComboBoxBITyp")
        Me.ComboBoxBITyp.EnterIndex = 0
        Me.ComboBoxBITyp.EnterMoveNextControl = True
        Me.ComboBoxBITyp.EnterStop = False
        Me.ComboBoxBITyp.HodnotaAutomatickyPamatat = False
        Me.ComboBoxBITyp.Name = "ComboBoxBITyp"
        Me.ComboBoxBITyp.NoUpAndDown = True
        Me.ComboBoxBITyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxBITyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxBITyp.Properties.NullText = resources.GetString("ComboBoxBITyp.Properties.NullText")
        Me.ComboBoxBITyp.StyleController = Me.BLayoutControl1
        '
        'chkBIDemo
        '
        Me.chkBIDemo.EnterIndex = 0
        Me.chkBIDemo.EnterMoveNextControl = True
        Me.chkBIDemo.EnterStop = False
        Me.chkBIDemo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkBIDemo, "chkBIDemo")
        Me.chkBIDemo.Name = "chkBIDemo"
        Me.chkBIDemo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkBIDemo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkBIDemo.Properties.Caption = resources.GetString("chkBIDemo.Properties.Caption")
        Me.chkBIDemo.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonBI
        '
        Me.BSimpleButtonBI.EnterIndex = 0
        Me.BSimpleButtonBI.EnterMoveNextControl = False
        Me.BSimpleButtonBI.EnterStop = False
        Me.BSimpleButtonBI.ImageOptions.Image = My.Resources.Resources.procedure_edit
        resources.ApplyResources(Me.BSimpleButtonBI, "BSimpleButtonBI")
        Me.BSimpleButtonBI.Name = "BSimpleButtonBI"
        Me.BSimpleButtonBI.PaintDisabledAsEnabled = False
        Me.BSimpleButtonBI.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItemVtzDemo, Me.LayoutControlItemCRMDemo, Me.EmptySpaceItem8, Me.EmptySpaceItem4, Me.LayoutControlItem18, Me.LayoutControlItem3, Me.LayoutControlItem7, Me.LayoutControlItem5, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem1, Me.LayoutControlItemEscDemo, Me.LayoutControlItemPamDemo, Me.LayoutControlItem15, Me.LayoutControlItem8, Me.LayoutControlItem16, Me.LayoutControlItem14, Me.LayoutControlItem6, Me.LayoutControlItem4, Me.LayoutControlItem13, Me.LayoutControlItem42, Me.LayoutControlItem9, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem43, Me.LayoutControlItem44, Me.LayoutControlItem45, Me.LayoutControlItem48, Me.LayoutControlItem47, Me.LayoutControlItem49, Me.LayoutControlItem46, Me.LayoutControlItemVtzDemo1, Me.LayoutControlItem50, Me.LayoutControlItem51, Me.LayoutControlItem52, Me.LayoutControlItem53, Me.LayoutControlItem54, Me.LayoutControlItem55, Me.LayoutControlItem56, Me.LayoutControlItem59, Me.LayoutControlItem57, Me.LayoutControlItem58, Me.LayoutControlItem11, Me.BEmptySpaceItem1, Me.SimpleSeparator1, Me.BLayoutControlItemFinstat, Me.BEmptySpaceItem3, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(636, 564)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 532)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(356, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLinkLabelOrga
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(189, 32)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.ComboBoxCRMTyp
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(297, 64)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(269, 32)
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItemVtzDemo
        '
        Me.LayoutControlItemVtzDemo.Control = Me.chkVtzDemo
        resources.ApplyResources(Me.LayoutControlItemVtzDemo, "LayoutControlItemVtzDemo")
        Me.LayoutControlItemVtzDemo.Location = New System.Drawing.Point(566, 96)
        Me.LayoutControlItemVtzDemo.MaxSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItemVtzDemo.MinSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItemVtzDemo.Name = "LayoutControlItemVtzDemo"
        Me.LayoutControlItemVtzDemo.Size = New System.Drawing.Size(70, 32)
        Me.LayoutControlItemVtzDemo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemVtzDemo.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVtzDemo.TextVisible = False
        '
        'LayoutControlItemCRMDemo
        '
        Me.LayoutControlItemCRMDemo.Control = Me.chkCrmDemo
        resources.ApplyResources(Me.LayoutControlItemCRMDemo, "LayoutControlItemCRMDemo")
        Me.LayoutControlItemCRMDemo.Location = New System.Drawing.Point(566, 64)
        Me.LayoutControlItemCRMDemo.MaxSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItemCRMDemo.MinSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItemCRMDemo.Name = "LayoutControlItemCRMDemo"
        Me.LayoutControlItemCRMDemo.Size = New System.Drawing.Size(70, 32)
        Me.LayoutControlItemCRMDemo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemCRMDemo.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemCRMDemo.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(297, 224)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(269, 32)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(297, 192)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(269, 32)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.ComboBoxVTZTyp
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(297, 96)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(269, 32)
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ComboBoxCRMLic
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(76, 64)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(188, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ComboBoxVTZLic
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(76, 96)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(188, 32)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkGrVTZ
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(76, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkGrCRM
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(76, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 416)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(636, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(297, 256)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(269, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.chkGrFENREVEL
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(76, 32)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.ComboBoxFENREVELLic
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(76, 288)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(188, 32)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.ComboBoxFENREVELTyp
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(297, 288)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(269, 32)
        Me.LayoutControlItem26.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem26.TextToControlDistance = 5
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.chkFENREVELDemo
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(566, 288)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(70, 32)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.chkGrPU
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 320)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(76, 32)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.ComboBoxPULic
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(76, 320)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(188, 32)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.ComboBoxPUTyp
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(297, 320)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(269, 32)
        Me.LayoutControlItem30.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem30.TextToControlDistance = 5
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.chkPUDemo
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(566, 320)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(70, 32)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.chkGrJU
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 352)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(76, 32)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.ComboBoxJULic
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(76, 352)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(188, 32)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.ComboBoxJUTyp
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(297, 352)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(269, 32)
        Me.LayoutControlItem34.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem34.TextToControlDistance = 5
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.chkJUDemo
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(566, 352)
        Me.LayoutControlItem35.MaxSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItem35.MinSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(70, 32)
        Me.LayoutControlItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.chkGrPRO
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(76, 32)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.ComboBoxPROLic
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(76, 32)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(188, 32)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.ComboBoxPROTyp
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(297, 32)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(269, 32)
        Me.LayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.chkProDemo
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(566, 32)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(70, 0)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(70, 32)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(356, 532)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(280, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemEscDemo
        '
        Me.LayoutControlItemEscDemo.Control = Me.chkEscDemo
        resources.ApplyResources(Me.LayoutControlItemEscDemo, "LayoutControlItemEscDemo")
        Me.LayoutControlItemEscDemo.Location = New System.Drawing.Point(566, 192)
        Me.LayoutControlItemEscDemo.MaxSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItemEscDemo.MinSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItemEscDemo.Name = "LayoutControlItemEscDemo"
        Me.LayoutControlItemEscDemo.Size = New System.Drawing.Size(70, 32)
        Me.LayoutControlItemEscDemo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemEscDemo.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemEscDemo.TextVisible = False
        '
        'LayoutControlItemPamDemo
        '
        Me.LayoutControlItemPamDemo.Control = Me.chkPamDemo
        resources.ApplyResources(Me.LayoutControlItemPamDemo, "LayoutControlItemPamDemo")
        Me.LayoutControlItemPamDemo.Location = New System.Drawing.Point(566, 224)
        Me.LayoutControlItemPamDemo.MaxSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItemPamDemo.MinSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItemPamDemo.Name = "LayoutControlItemPamDemo"
        Me.LayoutControlItemPamDemo.Size = New System.Drawing.Size(70, 32)
        Me.LayoutControlItemPamDemo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPamDemo.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPamDemo.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.chkSHOPDemo
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(566, 256)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(70, 32)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ComboBoxESCLic
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(76, 192)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(188, 32)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.ComboBoxPAmLic
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(76, 224)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(188, 32)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.ComboBoxSHOPLic
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(76, 256)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(188, 32)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chkGrESC
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(76, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkGrPAM
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 224)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(76, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkGrShop
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 256)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(76, 32)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.TextEditIcoVlastnik
        Me.LayoutControlItem42.Location = New System.Drawing.Point(340, 0)
        Me.LayoutControlItem42.MaxSize = New System.Drawing.Size(296, 30)
        Me.LayoutControlItem42.MinSize = New System.Drawing.Size(296, 30)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(296, 32)
        Me.LayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(178, 13)
        Me.LayoutControlItem42.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(189, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(151, 32)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        Me.LayoutControlItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BSimpleButtonPro
        Me.LayoutControlItem36.Location = New System.Drawing.Point(264, 32)
        Me.LayoutControlItem36.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem36.MinSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem36.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BSimpleButtonCRM
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(264, 64)
        Me.LayoutControlItem37.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem37.MinSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem37.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BSimpleButtonVTZ
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(264, 96)
        Me.LayoutControlItem38.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem38.MinSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BSimpleButtonESC
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(264, 192)
        Me.LayoutControlItem39.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem39.MinSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem39.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.BSimpleButtonPAM
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.Location = New System.Drawing.Point(264, 224)
        Me.LayoutControlItem40.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem40.MinSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem40.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BSimpleButtonSHOP
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.Location = New System.Drawing.Point(264, 256)
        Me.LayoutControlItem41.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem41.MinSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem41.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextVisible = False
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BSimpleButtonFENREVEL
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.Location = New System.Drawing.Point(264, 288)
        Me.LayoutControlItem43.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem43.MinSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem43.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.BSimpleButtonPU
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.Location = New System.Drawing.Point(264, 320)
        Me.LayoutControlItem44.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem44.MinSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem44.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.BSimpleButtonJU
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.Location = New System.Drawing.Point(264, 352)
        Me.LayoutControlItem45.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem45.MinSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextVisible = False
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.chkGrCMMS
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        Me.LayoutControlItem48.Location = New System.Drawing.Point(0, 160)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(76, 32)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.ComboBoxCMMSLic
        resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
        Me.LayoutControlItem47.Location = New System.Drawing.Point(76, 160)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(188, 32)
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.BSimpleButtonCMMS
        resources.ApplyResources(Me.LayoutControlItem49, "LayoutControlItem49")
        Me.LayoutControlItem49.Location = New System.Drawing.Point(264, 160)
        Me.LayoutControlItem49.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem49.MinSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem49.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextVisible = False
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.ComboBoxCMMSTyp
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(297, 160)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(269, 32)
        Me.LayoutControlItem46.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem46.TextToControlDistance = 5
        '
        'LayoutControlItemVtzDemo1
        '
        Me.LayoutControlItemVtzDemo1.Control = Me.chkCMMSDemo
        resources.ApplyResources(Me.LayoutControlItemVtzDemo1, "LayoutControlItemVtzDemo1")
        Me.LayoutControlItemVtzDemo1.Location = New System.Drawing.Point(566, 160)
        Me.LayoutControlItemVtzDemo1.MaxSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItemVtzDemo1.MinSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItemVtzDemo1.Name = "LayoutControlItemVtzDemo1"
        Me.LayoutControlItemVtzDemo1.Size = New System.Drawing.Size(70, 32)
        Me.LayoutControlItemVtzDemo1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemVtzDemo1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVtzDemo1.TextVisible = False
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.chkGrUTZ
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(76, 32)
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.ComboBoxUTZLic
        Me.LayoutControlItem51.Location = New System.Drawing.Point(76, 128)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(188, 32)
        resources.ApplyResources(Me.LayoutControlItem51, "LayoutControlItem51")
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.BSimpleButtonUTZ
        Me.LayoutControlItem52.Location = New System.Drawing.Point(264, 128)
        Me.LayoutControlItem52.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem52.MinSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem52.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem52.TextVisible = False
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.ComboBoxUTZTyp
        Me.LayoutControlItem53.Location = New System.Drawing.Point(297, 128)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(269, 32)
        resources.ApplyResources(Me.LayoutControlItem53, "LayoutControlItem53")
        Me.LayoutControlItem53.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem53.TextToControlDistance = 5
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.chkUtzDemo
        Me.LayoutControlItem54.Location = New System.Drawing.Point(566, 128)
        Me.LayoutControlItem54.MaxSize = New System.Drawing.Size(70, 32)
        Me.LayoutControlItem54.MinSize = New System.Drawing.Size(70, 32)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(70, 32)
        Me.LayoutControlItem54.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem54.TextVisible = False
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.chkGrBI
        resources.ApplyResources(Me.LayoutControlItem55, "LayoutControlItem55")
        Me.LayoutControlItem55.Location = New System.Drawing.Point(0, 384)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(76, 32)
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem55.TextVisible = False
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.ComboBoxBILic
        resources.ApplyResources(Me.LayoutControlItem56, "LayoutControlItem56")
        Me.LayoutControlItem56.Location = New System.Drawing.Point(76, 384)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(188, 32)
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.BSimpleButtonBI
        resources.ApplyResources(Me.LayoutControlItem59, "LayoutControlItem59")
        Me.LayoutControlItem59.Location = New System.Drawing.Point(264, 384)
        Me.LayoutControlItem59.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem59.MinSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem59.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem59.TextVisible = False
        '
        'LayoutControlItem57
        '
        Me.LayoutControlItem57.Control = Me.ComboBoxBITyp
        resources.ApplyResources(Me.LayoutControlItem57, "LayoutControlItem57")
        Me.LayoutControlItem57.Location = New System.Drawing.Point(297, 384)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(269, 32)
        Me.LayoutControlItem57.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem57.TextToControlDistance = 5
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.chkBIDemo
        resources.ApplyResources(Me.LayoutControlItem58, "LayoutControlItem58")
        Me.LayoutControlItem58.Location = New System.Drawing.Point(566, 384)
        Me.LayoutControlItem58.MaxSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItem58.MinSize = New System.Drawing.Size(70, 29)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(70, 32)
        Me.LayoutControlItem58.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem58.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BMemoEdit1
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 488)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(636, 44)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 467)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(636, 21)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 436)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(636, 1)
        '
        'BLayoutControlItemFinstat
        '
        Me.BLayoutControlItemFinstat.Control = Me.chkGrFinstat
        Me.BLayoutControlItemFinstat.Location = New System.Drawing.Point(0, 437)
        Me.BLayoutControlItemFinstat.Name = "BLayoutControlItemFinstat"
        Me.BLayoutControlItemFinstat.Size = New System.Drawing.Size(114, 30)
        Me.BLayoutControlItemFinstat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemFinstat.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 426)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(636, 10)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditFinstatApiKluc
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(114, 437)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(280, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(117, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditFinstatPrivatnyKluc
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(394, 437)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(242, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(63, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(230, 60)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(273, 30)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.ComboBoxVTZTyp
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(230, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem12"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(273, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(65, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.chkVtzDemo
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(442, 30)
        Me.LayoutControlItem21.Name = "LayoutControlItem20"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(61, 30)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'parLicencie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parLicencie"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditFinstatPrivatnyKluc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditFinstatApiKluc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrFinstat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtzDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxUTZTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxUTZLic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrUTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkProDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxPROTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxPROLic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrPRO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkJUDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxJUTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxJULic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrJU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPUDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxPUTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxPULic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxFENREVELTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxFENREVELLic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrFENREVEL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSHOPDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxSHOPLic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrShop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPamDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEscDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxVTZTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxPAmLic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrPAM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxCRMTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxESCLic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxVTZLic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrESC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrVTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxCRMLic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditIcoVlastnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCMMSDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxCMMSTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxCMMSLic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrCMMS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrBI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxBILic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxBITyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBIDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVtzDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCRMDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemEscDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPamDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVtzDemo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFinstat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
