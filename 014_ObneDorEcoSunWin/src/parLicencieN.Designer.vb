Partial Class parLicencieN
    Inherits _parEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parLicencieN))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.chkGrPremium = New ObneDor.Fw.Win.bCheckEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItemAkDalsie = New DevExpress.XtraBars.BarButtonItem()
        Me.BSimpleButtonAkDalsie = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditFinstatPrivatnyKluc = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditFinstatApiKluc = New ObneDor.Fw.Win.bTextEdit()
        Me.chkGrFinstat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonPro = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkProDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkGrPRO = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkJUDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkGrJU = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkPUDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkGrPU = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkGrFENREVEL = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkSHOPDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkGrShop = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLinkLabelOrga = New ObneDor.Fw.Win.bLinkLabel()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkPamDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkEscDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkVtzDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkCrmDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkGrPAM = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkGrESC = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkGrVTZ = New ObneDor.Fw.Win.bCheckEdit()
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
        Me.chkGrCMMS = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonCMMS = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkGrBI = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkBIDemo = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonBI = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonInfo = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditAK = New ObneDor.Fw.Win.bTextEdit()
        Me.BSpinEditPocDni = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSimpleButtonNacitajLic = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEdit11 = New ObneDor.Fw.Win.bMemoEdit()
        Me.BSimpleButtonAKMail = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZadajAK = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layBI = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlItemFinstat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPamDemo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layBIdemo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layESC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layESCdemo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCRM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCRMdemo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPRO = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPROdemo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVTZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVTZdemo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCMMS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCMMSdemo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPuDemo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layJuDemo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layFENREVELDemo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layShopDemo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPUPar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layJUPar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layOASISPar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySHOPPar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPAMPar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layBiPar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layESCpar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCRMpar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPROpar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVTZpar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCMMSpar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BPopupMenuAkViac = New ObneDor.Fw.Win.bPopupMenu()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.chkGrPremium.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditFinstatPrivatnyKluc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditFinstatApiKluc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrFinstat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrPRO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkJUDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrJU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPUDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrPU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrFENREVEL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSHOPDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrShop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPamDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEscDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtzDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrPAM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrESC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrVTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrCRM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditIcoVlastnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCMMSDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrCMMS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrBI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBIDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFinstat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPamDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBIdemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layESC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layESCdemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCRM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCRMdemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPRO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPROdemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVTZdemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCMMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCMMSdemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPuDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layJuDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layFENREVELDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layShopDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPUPar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layJUPar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOASISPar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySHOPPar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPAMPar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBiPar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layESCpar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCRMpar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPROpar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVTZpar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCMMSpar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuAkViac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.chkGrPremium)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonAkDalsie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditFinstatPrivatnyKluc)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditFinstatApiKluc)
        Me.BLayoutControl1.Controls.Add(Me.chkGrFinstat)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPro)
        Me.BLayoutControl1.Controls.Add(Me.chkProDemo)
        Me.BLayoutControl1.Controls.Add(Me.chkGrPRO)
        Me.BLayoutControl1.Controls.Add(Me.chkJUDemo)
        Me.BLayoutControl1.Controls.Add(Me.chkGrJU)
        Me.BLayoutControl1.Controls.Add(Me.chkPUDemo)
        Me.BLayoutControl1.Controls.Add(Me.chkGrPU)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELDemo)
        Me.BLayoutControl1.Controls.Add(Me.chkGrFENREVEL)
        Me.BLayoutControl1.Controls.Add(Me.chkSHOPDemo)
        Me.BLayoutControl1.Controls.Add(Me.chkGrShop)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelOrga)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.chkPamDemo)
        Me.BLayoutControl1.Controls.Add(Me.chkEscDemo)
        Me.BLayoutControl1.Controls.Add(Me.chkVtzDemo)
        Me.BLayoutControl1.Controls.Add(Me.chkCrmDemo)
        Me.BLayoutControl1.Controls.Add(Me.chkGrPAM)
        Me.BLayoutControl1.Controls.Add(Me.chkGrESC)
        Me.BLayoutControl1.Controls.Add(Me.chkGrVTZ)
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
        Me.BLayoutControl1.Controls.Add(Me.chkGrCMMS)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonCMMS)
        Me.BLayoutControl1.Controls.Add(Me.chkGrBI)
        Me.BLayoutControl1.Controls.Add(Me.chkBIDemo)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonBI)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonInfo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAK)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocDni)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNacitajLic)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEdit11)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonAKMail)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZadajAK)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(683, 334, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'chkGrPremium
        '
        Me.chkGrPremium.EnterIndex = 0
        Me.chkGrPremium.EnterStop = False
        Me.chkGrPremium.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkGrPremium, "chkGrPremium")
        Me.chkGrPremium.MenuManager = Me.BarManager1
        Me.chkGrPremium.Name = "chkGrPremium"
        Me.chkGrPremium.Properties.Caption = resources.GetString("chkGrPremium.Properties.Caption")
        Me.chkGrPremium.StyleController = Me.BLayoutControl1
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemAkDalsie})
        Me.BarManager1.MaxItemId = 1
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Me.BarManager1
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        Me.barDockControlBottom.Manager = Me.BarManager1
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        Me.barDockControlLeft.Manager = Me.BarManager1
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        Me.barDockControlRight.Manager = Me.BarManager1
        '
        'BarButtonItemAkDalsie
        '
        resources.ApplyResources(Me.BarButtonItemAkDalsie, "BarButtonItemAkDalsie")
        Me.BarButtonItemAkDalsie.Id = 0
        Me.BarButtonItemAkDalsie.Name = "BarButtonItemAkDalsie"
        '
        'BSimpleButtonAkDalsie
        '
        Me.BSimpleButtonAkDalsie.EnterIndex = 0
        Me.BSimpleButtonAkDalsie.EnterMoveNextControl = False
        Me.BSimpleButtonAkDalsie.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonAkDalsie, "BSimpleButtonAkDalsie")
        Me.BSimpleButtonAkDalsie.Name = "BSimpleButtonAkDalsie"
        Me.BSimpleButtonAkDalsie.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAkDalsie.StyleController = Me.BLayoutControl1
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
        'BSimpleButtonInfo
        '
        Me.BSimpleButtonInfo.EnterIndex = 0
        Me.BSimpleButtonInfo.EnterMoveNextControl = False
        Me.BSimpleButtonInfo.EnterStop = False
        Me.BSimpleButtonInfo.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonInfo.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonInfo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButtonInfo, "BSimpleButtonInfo")
        Me.BSimpleButtonInfo.Name = "BSimpleButtonInfo"
        Me.BSimpleButtonInfo.PaintDisabledAsEnabled = False
        Me.BSimpleButtonInfo.StyleController = Me.BLayoutControl1
        '
        'BTextEditAK
        '
        Me.BTextEditAK.EnterIndex = 0
        Me.BTextEditAK.EnterMoveNextControl = True
        Me.BTextEditAK.EnterStop = False
        Me.BTextEditAK.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditAK, "BTextEditAK")
        Me.BTextEditAK.Name = "BTextEditAK"
        Me.BTextEditAK.NoUpAndDown = True
        Me.BTextEditAK.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditAK.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditAK.Properties.ReadOnly = True
        Me.BTextEditAK.ReadOnlyKeepNormalColors = True
        Me.BTextEditAK.StyleController = Me.BLayoutControl1
        '
        'BSpinEditPocDni
        '
        resources.ApplyResources(Me.BSpinEditPocDni, "BSpinEditPocDni")
        Me.BSpinEditPocDni.EnterMoveNextControl = True
        Me.BSpinEditPocDni.Name = "BSpinEditPocDni"
        Me.BSpinEditPocDni.NoUpAndDown = True
        Me.BSpinEditPocDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPocDni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPocDni.Properties.ReadOnly = True
        Me.BSpinEditPocDni.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonNacitajLic
        '
        Me.BSimpleButtonNacitajLic.EnterIndex = 0
        Me.BSimpleButtonNacitajLic.EnterMoveNextControl = False
        Me.BSimpleButtonNacitajLic.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonNacitajLic, "BSimpleButtonNacitajLic")
        Me.BSimpleButtonNacitajLic.Name = "BSimpleButtonNacitajLic"
        Me.BSimpleButtonNacitajLic.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNacitajLic.StyleController = Me.BLayoutControl1
        '
        'BMemoEdit11
        '
        resources.ApplyResources(Me.BMemoEdit11, "BMemoEdit11")
        Me.BMemoEdit11.Name = "BMemoEdit11"
        Me.BMemoEdit11.NoUpAndDown = False
        Me.BMemoEdit11.Properties.Appearance.Font = CType(resources.GetObject("BMemoEdit11.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BMemoEdit11.Properties.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.BMemoEdit11.Properties.Appearance.Options.UseFont = True
        Me.BMemoEdit11.Properties.Appearance.Options.UseForeColor = True
        Me.BMemoEdit11.Properties.ReadOnly = True
        Me.BMemoEdit11.StyleController = Me.BLayoutControl1
        Me.BMemoEdit11.TabStop = False
        '
        'BSimpleButtonAKMail
        '
        Me.BSimpleButtonAKMail.EnterIndex = 0
        Me.BSimpleButtonAKMail.EnterMoveNextControl = False
        Me.BSimpleButtonAKMail.EnterStop = False
        Me.BSimpleButtonAKMail.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonAKMail.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonAKMail.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonAKMail, "BSimpleButtonAKMail")
        Me.BSimpleButtonAKMail.Name = "BSimpleButtonAKMail"
        Me.BSimpleButtonAKMail.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAKMail.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonZadajAK
        '
        Me.BSimpleButtonZadajAK.EnterIndex = 0
        Me.BSimpleButtonZadajAK.EnterMoveNextControl = False
        Me.BSimpleButtonZadajAK.EnterStop = False
        Me.BSimpleButtonZadajAK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZadajAK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZadajAK.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonZadajAK, "BSimpleButtonZadajAK")
        Me.BSimpleButtonZadajAK.Name = "BSimpleButtonZadajAK"
        Me.BSimpleButtonZadajAK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZadajAK.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem4, Me.LayoutControlItem42, Me.LayoutControlItem9, Me.layBI, Me.BEmptySpaceItem1, Me.SimpleSeparator1, Me.BLayoutControlItemFinstat, Me.BEmptySpaceItem3, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.layPamDemo, Me.layBIdemo, Me.layESC, Me.layESCdemo, Me.layCRM, Me.layCRMdemo, Me.layPRO, Me.layPROdemo, Me.layVTZ, Me.layVTZdemo, Me.layCMMS, Me.layCMMSdemo, Me.layPuDemo, Me.LayoutControlItem32, Me.layJuDemo, Me.LayoutControlItem24, Me.layFENREVELDemo, Me.LayoutControlItem13, Me.layShopDemo, Me.layPUPar, Me.layJUPar, Me.layOASISPar, Me.laySHOPPar, Me.layPAMPar, Me.layBiPar, Me.layESCpar, Me.layCRMpar, Me.layPROpar, Me.layVTZpar, Me.layCMMSpar, Me.LayoutControlItem28, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.SimpleLabelItem1, Me.BLayoutControlItem4, Me.LayoutControlItem7, Me.BLayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(636, 625)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLinkLabelOrga
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(93, 32)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkGrPAM
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(340, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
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
        Me.LayoutControlItem9.Location = New System.Drawing.Point(93, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(247, 32)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        Me.LayoutControlItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'layBI
        '
        Me.layBI.Control = Me.chkGrBI
        resources.ApplyResources(Me.layBI, "layBI")
        Me.layBI.Location = New System.Drawing.Point(0, 222)
        Me.layBI.Name = "layBI"
        Me.layBI.Size = New System.Drawing.Size(340, 32)
        Me.layBI.TextSize = New System.Drawing.Size(0, 0)
        Me.layBI.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 455)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(636, 10)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 424)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(636, 1)
        '
        'BLayoutControlItemFinstat
        '
        Me.BLayoutControlItemFinstat.Control = Me.chkGrFinstat
        Me.BLayoutControlItemFinstat.Location = New System.Drawing.Point(0, 425)
        Me.BLayoutControlItemFinstat.Name = "BLayoutControlItemFinstat"
        Me.BLayoutControlItemFinstat.Size = New System.Drawing.Size(114, 30)
        Me.BLayoutControlItemFinstat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemFinstat.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 414)
        Me.BEmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(636, 10)
        Me.BEmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditFinstatApiKluc
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(114, 425)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(269, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(117, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditFinstatPrivatnyKluc
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(383, 425)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(253, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(63, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'layPamDemo
        '
        Me.layPamDemo.Control = Me.chkPamDemo
        resources.ApplyResources(Me.layPamDemo, "layPamDemo")
        Me.layPamDemo.Location = New System.Drawing.Point(373, 190)
        Me.layPamDemo.Name = "layPamDemo"
        Me.layPamDemo.Size = New System.Drawing.Size(263, 32)
        Me.layPamDemo.TextSize = New System.Drawing.Size(0, 0)
        Me.layPamDemo.TextVisible = False
        '
        'layBIdemo
        '
        Me.layBIdemo.Control = Me.chkBIDemo
        resources.ApplyResources(Me.layBIdemo, "layBIdemo")
        Me.layBIdemo.Location = New System.Drawing.Point(373, 222)
        Me.layBIdemo.Name = "layBIdemo"
        Me.layBIdemo.Size = New System.Drawing.Size(263, 32)
        Me.layBIdemo.TextSize = New System.Drawing.Size(0, 0)
        Me.layBIdemo.TextVisible = False
        '
        'layESC
        '
        Me.layESC.Control = Me.chkGrESC
        resources.ApplyResources(Me.layESC, "layESC")
        Me.layESC.Location = New System.Drawing.Point(0, 254)
        Me.layESC.Name = "layESC"
        Me.layESC.Size = New System.Drawing.Size(340, 32)
        Me.layESC.TextSize = New System.Drawing.Size(0, 0)
        Me.layESC.TextVisible = False
        '
        'layESCdemo
        '
        Me.layESCdemo.Control = Me.chkEscDemo
        resources.ApplyResources(Me.layESCdemo, "layESCdemo")
        Me.layESCdemo.Location = New System.Drawing.Point(373, 254)
        Me.layESCdemo.Name = "layESCdemo"
        Me.layESCdemo.Size = New System.Drawing.Size(263, 32)
        Me.layESCdemo.TextSize = New System.Drawing.Size(0, 0)
        Me.layESCdemo.TextVisible = False
        '
        'layCRM
        '
        Me.layCRM.Control = Me.chkGrCRM
        resources.ApplyResources(Me.layCRM, "layCRM")
        Me.layCRM.Location = New System.Drawing.Point(0, 286)
        Me.layCRM.Name = "layCRM"
        Me.layCRM.Size = New System.Drawing.Size(340, 32)
        Me.layCRM.TextSize = New System.Drawing.Size(0, 0)
        Me.layCRM.TextVisible = False
        '
        'layCRMdemo
        '
        Me.layCRMdemo.Control = Me.chkCrmDemo
        resources.ApplyResources(Me.layCRMdemo, "layCRMdemo")
        Me.layCRMdemo.Location = New System.Drawing.Point(373, 286)
        Me.layCRMdemo.Name = "layCRMdemo"
        Me.layCRMdemo.Size = New System.Drawing.Size(263, 32)
        Me.layCRMdemo.TextSize = New System.Drawing.Size(0, 0)
        Me.layCRMdemo.TextVisible = False
        '
        'layPRO
        '
        Me.layPRO.Control = Me.chkGrPRO
        resources.ApplyResources(Me.layPRO, "layPRO")
        Me.layPRO.Location = New System.Drawing.Point(0, 318)
        Me.layPRO.Name = "layPRO"
        Me.layPRO.Size = New System.Drawing.Size(340, 32)
        Me.layPRO.TextSize = New System.Drawing.Size(0, 0)
        Me.layPRO.TextVisible = False
        '
        'layPROdemo
        '
        Me.layPROdemo.Control = Me.chkProDemo
        resources.ApplyResources(Me.layPROdemo, "layPROdemo")
        Me.layPROdemo.Location = New System.Drawing.Point(373, 318)
        Me.layPROdemo.Name = "layPROdemo"
        Me.layPROdemo.Size = New System.Drawing.Size(263, 32)
        Me.layPROdemo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layPROdemo.TextSize = New System.Drawing.Size(0, 0)
        Me.layPROdemo.TextToControlDistance = 0
        Me.layPROdemo.TextVisible = False
        '
        'layVTZ
        '
        Me.layVTZ.Control = Me.chkGrVTZ
        resources.ApplyResources(Me.layVTZ, "layVTZ")
        Me.layVTZ.Location = New System.Drawing.Point(0, 350)
        Me.layVTZ.Name = "layVTZ"
        Me.layVTZ.Size = New System.Drawing.Size(340, 32)
        Me.layVTZ.TextSize = New System.Drawing.Size(0, 0)
        Me.layVTZ.TextVisible = False
        '
        'layVTZdemo
        '
        Me.layVTZdemo.Control = Me.chkVtzDemo
        resources.ApplyResources(Me.layVTZdemo, "layVTZdemo")
        Me.layVTZdemo.Location = New System.Drawing.Point(373, 350)
        Me.layVTZdemo.Name = "layVTZdemo"
        Me.layVTZdemo.Size = New System.Drawing.Size(263, 32)
        Me.layVTZdemo.TextSize = New System.Drawing.Size(0, 0)
        Me.layVTZdemo.TextVisible = False
        '
        'layCMMS
        '
        Me.layCMMS.Control = Me.chkGrCMMS
        resources.ApplyResources(Me.layCMMS, "layCMMS")
        Me.layCMMS.Location = New System.Drawing.Point(0, 382)
        Me.layCMMS.Name = "layCMMS"
        Me.layCMMS.Size = New System.Drawing.Size(340, 32)
        Me.layCMMS.TextSize = New System.Drawing.Size(0, 0)
        Me.layCMMS.TextVisible = False
        '
        'layCMMSdemo
        '
        Me.layCMMSdemo.Control = Me.chkCMMSDemo
        resources.ApplyResources(Me.layCMMSdemo, "layCMMSdemo")
        Me.layCMMSdemo.Location = New System.Drawing.Point(373, 382)
        Me.layCMMSdemo.Name = "layCMMSdemo"
        Me.layCMMSdemo.Size = New System.Drawing.Size(263, 32)
        Me.layCMMSdemo.TextSize = New System.Drawing.Size(0, 0)
        Me.layCMMSdemo.TextVisible = False
        '
        'layPuDemo
        '
        Me.layPuDemo.Control = Me.chkPUDemo
        resources.ApplyResources(Me.layPuDemo, "layPuDemo")
        Me.layPuDemo.Location = New System.Drawing.Point(373, 62)
        Me.layPuDemo.Name = "layPuDemo"
        Me.layPuDemo.Size = New System.Drawing.Size(263, 32)
        Me.layPuDemo.TextSize = New System.Drawing.Size(0, 0)
        Me.layPuDemo.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.chkGrJU
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 94)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(340, 32)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'layJuDemo
        '
        Me.layJuDemo.Control = Me.chkJUDemo
        resources.ApplyResources(Me.layJuDemo, "layJuDemo")
        Me.layJuDemo.Location = New System.Drawing.Point(373, 94)
        Me.layJuDemo.Name = "layJuDemo"
        Me.layJuDemo.Size = New System.Drawing.Size(263, 32)
        Me.layJuDemo.TextSize = New System.Drawing.Size(0, 0)
        Me.layJuDemo.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.chkGrFENREVEL
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 126)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(340, 32)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'layFENREVELDemo
        '
        Me.layFENREVELDemo.Control = Me.chkFENREVELDemo
        resources.ApplyResources(Me.layFENREVELDemo, "layFENREVELDemo")
        Me.layFENREVELDemo.Location = New System.Drawing.Point(373, 126)
        Me.layFENREVELDemo.Name = "layFENREVELDemo"
        Me.layFENREVELDemo.Size = New System.Drawing.Size(263, 32)
        Me.layFENREVELDemo.TextSize = New System.Drawing.Size(0, 0)
        Me.layFENREVELDemo.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkGrShop
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 158)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(340, 32)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'layShopDemo
        '
        Me.layShopDemo.Control = Me.chkSHOPDemo
        resources.ApplyResources(Me.layShopDemo, "layShopDemo")
        Me.layShopDemo.Location = New System.Drawing.Point(373, 158)
        Me.layShopDemo.Name = "layShopDemo"
        Me.layShopDemo.Size = New System.Drawing.Size(263, 32)
        Me.layShopDemo.TextSize = New System.Drawing.Size(0, 0)
        Me.layShopDemo.TextVisible = False
        '
        'layPUPar
        '
        Me.layPUPar.Control = Me.BSimpleButtonPU
        resources.ApplyResources(Me.layPUPar, "layPUPar")
        Me.layPUPar.Location = New System.Drawing.Point(340, 62)
        Me.layPUPar.MaxSize = New System.Drawing.Size(33, 32)
        Me.layPUPar.MinSize = New System.Drawing.Size(33, 32)
        Me.layPUPar.Name = "layPUPar"
        Me.layPUPar.Size = New System.Drawing.Size(33, 32)
        Me.layPUPar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPUPar.TextSize = New System.Drawing.Size(0, 0)
        Me.layPUPar.TextVisible = False
        '
        'layJUPar
        '
        Me.layJUPar.Control = Me.BSimpleButtonJU
        resources.ApplyResources(Me.layJUPar, "layJUPar")
        Me.layJUPar.Location = New System.Drawing.Point(340, 94)
        Me.layJUPar.MaxSize = New System.Drawing.Size(33, 32)
        Me.layJUPar.MinSize = New System.Drawing.Size(33, 32)
        Me.layJUPar.Name = "layJUPar"
        Me.layJUPar.Size = New System.Drawing.Size(33, 32)
        Me.layJUPar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layJUPar.TextSize = New System.Drawing.Size(0, 0)
        Me.layJUPar.TextVisible = False
        '
        'layOASISPar
        '
        Me.layOASISPar.Control = Me.BSimpleButtonFENREVEL
        resources.ApplyResources(Me.layOASISPar, "layOASISPar")
        Me.layOASISPar.Location = New System.Drawing.Point(340, 126)
        Me.layOASISPar.MaxSize = New System.Drawing.Size(33, 32)
        Me.layOASISPar.MinSize = New System.Drawing.Size(33, 32)
        Me.layOASISPar.Name = "layOASISPar"
        Me.layOASISPar.Size = New System.Drawing.Size(33, 32)
        Me.layOASISPar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layOASISPar.TextSize = New System.Drawing.Size(0, 0)
        Me.layOASISPar.TextVisible = False
        '
        'laySHOPPar
        '
        Me.laySHOPPar.Control = Me.BSimpleButtonSHOP
        resources.ApplyResources(Me.laySHOPPar, "laySHOPPar")
        Me.laySHOPPar.Location = New System.Drawing.Point(340, 158)
        Me.laySHOPPar.MaxSize = New System.Drawing.Size(33, 32)
        Me.laySHOPPar.MinSize = New System.Drawing.Size(33, 32)
        Me.laySHOPPar.Name = "laySHOPPar"
        Me.laySHOPPar.Size = New System.Drawing.Size(33, 32)
        Me.laySHOPPar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.laySHOPPar.TextSize = New System.Drawing.Size(0, 0)
        Me.laySHOPPar.TextVisible = False
        '
        'layPAMPar
        '
        Me.layPAMPar.Control = Me.BSimpleButtonPAM
        resources.ApplyResources(Me.layPAMPar, "layPAMPar")
        Me.layPAMPar.Location = New System.Drawing.Point(340, 190)
        Me.layPAMPar.MaxSize = New System.Drawing.Size(33, 32)
        Me.layPAMPar.MinSize = New System.Drawing.Size(33, 32)
        Me.layPAMPar.Name = "layPAMPar"
        Me.layPAMPar.Size = New System.Drawing.Size(33, 32)
        Me.layPAMPar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPAMPar.TextSize = New System.Drawing.Size(0, 0)
        Me.layPAMPar.TextVisible = False
        '
        'layBiPar
        '
        Me.layBiPar.Control = Me.BSimpleButtonBI
        resources.ApplyResources(Me.layBiPar, "layBiPar")
        Me.layBiPar.Location = New System.Drawing.Point(340, 222)
        Me.layBiPar.MaxSize = New System.Drawing.Size(33, 32)
        Me.layBiPar.MinSize = New System.Drawing.Size(33, 32)
        Me.layBiPar.Name = "layBiPar"
        Me.layBiPar.Size = New System.Drawing.Size(33, 32)
        Me.layBiPar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layBiPar.TextSize = New System.Drawing.Size(0, 0)
        Me.layBiPar.TextVisible = False
        '
        'layESCpar
        '
        Me.layESCpar.Control = Me.BSimpleButtonESC
        resources.ApplyResources(Me.layESCpar, "layESCpar")
        Me.layESCpar.Location = New System.Drawing.Point(340, 254)
        Me.layESCpar.MaxSize = New System.Drawing.Size(33, 32)
        Me.layESCpar.MinSize = New System.Drawing.Size(33, 32)
        Me.layESCpar.Name = "layESCpar"
        Me.layESCpar.Size = New System.Drawing.Size(33, 32)
        Me.layESCpar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layESCpar.TextSize = New System.Drawing.Size(0, 0)
        Me.layESCpar.TextVisible = False
        '
        'layCRMpar
        '
        Me.layCRMpar.Control = Me.BSimpleButtonCRM
        resources.ApplyResources(Me.layCRMpar, "layCRMpar")
        Me.layCRMpar.Location = New System.Drawing.Point(340, 286)
        Me.layCRMpar.MaxSize = New System.Drawing.Size(33, 32)
        Me.layCRMpar.MinSize = New System.Drawing.Size(33, 32)
        Me.layCRMpar.Name = "layCRMpar"
        Me.layCRMpar.Size = New System.Drawing.Size(33, 32)
        Me.layCRMpar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layCRMpar.TextSize = New System.Drawing.Size(0, 0)
        Me.layCRMpar.TextVisible = False
        '
        'layPROpar
        '
        Me.layPROpar.Control = Me.BSimpleButtonPro
        Me.layPROpar.Location = New System.Drawing.Point(340, 318)
        Me.layPROpar.MaxSize = New System.Drawing.Size(33, 32)
        Me.layPROpar.MinSize = New System.Drawing.Size(33, 32)
        Me.layPROpar.Name = "layPROpar"
        Me.layPROpar.Size = New System.Drawing.Size(33, 32)
        Me.layPROpar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPROpar.TextSize = New System.Drawing.Size(0, 0)
        Me.layPROpar.TextVisible = False
        '
        'layVTZpar
        '
        Me.layVTZpar.Control = Me.BSimpleButtonVTZ
        resources.ApplyResources(Me.layVTZpar, "layVTZpar")
        Me.layVTZpar.Location = New System.Drawing.Point(340, 350)
        Me.layVTZpar.MaxSize = New System.Drawing.Size(33, 32)
        Me.layVTZpar.MinSize = New System.Drawing.Size(33, 32)
        Me.layVTZpar.Name = "layVTZpar"
        Me.layVTZpar.Size = New System.Drawing.Size(33, 32)
        Me.layVTZpar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layVTZpar.TextSize = New System.Drawing.Size(0, 0)
        Me.layVTZpar.TextVisible = False
        '
        'layCMMSpar
        '
        Me.layCMMSpar.Control = Me.BSimpleButtonCMMS
        resources.ApplyResources(Me.layCMMSpar, "layCMMSpar")
        Me.layCMMSpar.Location = New System.Drawing.Point(340, 382)
        Me.layCMMSpar.MaxSize = New System.Drawing.Size(33, 32)
        Me.layCMMSpar.MinSize = New System.Drawing.Size(33, 32)
        Me.layCMMSpar.Name = "layCMMSpar"
        Me.layCMMSpar.Size = New System.Drawing.Size(33, 32)
        Me.layCMMSpar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layCMMSpar.TextSize = New System.Drawing.Size(0, 0)
        Me.layCMMSpar.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.chkGrPU
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(340, 32)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonInfo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 488)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditAK
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(32, 488)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(308, 32)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSpinEditPocDni
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(340, 488)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(130, 32)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(65, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButtonNacitajLic
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(470, 488)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(166, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BMemoEdit11
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 520)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(636, 59)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonZadajAK
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(333, 579)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(303, 46)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 465)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(636, 23)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(108, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSimpleButtonAkDalsie
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(304, 579)
        Me.BLayoutControlItem4.MaxSize = New System.Drawing.Size(29, 0)
        Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(29, 32)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 5, 5)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(29, 46)
        Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonAKMail
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 579)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 0, 5, 5)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(304, 46)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.chkGrPremium
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 32)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(636, 30)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BPopupMenuAkViac
        '
        Me.BPopupMenuAkViac.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAkDalsie)})
        Me.BPopupMenuAkViac.Manager = Me.BarManager1
        Me.BPopupMenuAkViac.Name = "BPopupMenuAkViac"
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
        'parLicencieN
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "parLicencieN"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.chkGrPremium.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditFinstatPrivatnyKluc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditFinstatApiKluc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrFinstat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkProDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrPRO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkJUDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrJU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPUDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrFENREVEL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSHOPDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrShop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPamDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEscDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtzDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrPAM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrESC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrVTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditIcoVlastnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCMMSDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrCMMS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrBI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBIDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFinstat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPamDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBIdemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layESC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layESCdemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCRM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCRMdemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPRO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPROdemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVTZdemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCMMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCMMSdemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPuDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layJuDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layFENREVELDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layShopDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPUPar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layJUPar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOASISPar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySHOPPar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPAMPar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBiPar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layESCpar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCRMpar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPROpar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVTZpar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCMMSpar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuAkViac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
