Partial Class frmVyvojar
    Inherits bXtraFormEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVyvojar))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnXpoXml = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdMailServer = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdDummyError = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdEmailOutlook = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdEmailRedemption = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdEmailRedemptionDisplay = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdPripomienky = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdEmail = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdMailMerge = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdMailMergeMasterDetail = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdMailMergeImages = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdFindWindow = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdPrepniProcess = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdGridTestovanie = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdImportVFPSklad = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdOchranaTest = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdGoogleMaps = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditOd = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDo = New ObneDor.Fw.Win.bTextEdit()
        Me.UEditSearch1 = New ObneDor.Fw.Win.uEditSearch()
        Me.BSimpleButtonRE = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdSablony = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdImportKarty = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton3 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdPrava = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton4 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDXErrorProvider1 = New ObneDor.Fw.Win.bDXErrorProvider()
        Me.BSimpleButtonExtension = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton5 = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnShowTimer = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdGenerujHroznuKopuParagonovDoShop = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdDennyVydajNuluj = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnXpoBatch = New ObneDor.Fw.Win.bSimpleButton()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CheckedComboBoxEdit1 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GridLookUpEdit1 = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonCisloSlovom = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdVyvojarBramerio = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnDoplnUhrady = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton6 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditWithFields1 = New ObneDor.Fw.Win.bButtonEditWithFields()
        Me.btnParse = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnExcelPivot = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOpravSaldo = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonSchedulerResourceTree = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVymazPrehliadkyVTZ = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVymazDuplicityPrehliadok = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnStromKarty = New ObneDor.Fw.Win.bSimpleButton()
        Me.EvvevioPrenosNazvu = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVyhladanieKariet = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonLorriza = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonFTP = New ObneDor.Fw.Win.bSimpleButton()
        Me.BGroupControlTestPripojenia = New ObneDor.Fw.Win.bGroupControl()
        Me.BSimpleButtonTestPripojenia = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditConnectString = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonImportWStarDoTortatix = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnGenerujFormy = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTortatixZlucenieOrganizacii = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTortatixZlucenieOrganizacii1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTortatixZlucenieOrganizacii2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVariantyPrepocet = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKontrolaSHOPaUhrad = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPrimaZkratenieNosicov = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdMagicXPO = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZoznamTabuliek = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonXpoAsync = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnEswFinstat = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnExportXpoDoXml = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnImportZXML = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnTestNastavenia = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnEditServerCol = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnBazCenyPriemVariantov = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnCenyNaKarte2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton7 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVycistenieDB = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonParagonyMedzera = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnOdstranRok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOpravaBlockovJaldebex = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckedComboBoxEditSubory1 = New ObneDor.Fw.Win.bCheckedComboBoxEditSubory()
        Me.BSimpleButtonCheckedComboSuboryDajEditValue = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonXmlSkolyKOV = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKonverziaRepx = New ObneDor.Fw.Win.bSimpleButton()
        CType(Me.BTextEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDXErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditWithFields1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGroupControlTestPripojenia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BGroupControlTestPripojenia.SuspendLayout()
        CType(Me.BTextEditConnectString.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSubory1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SimpleButton1
        '
        resources.ApplyResources(Me.SimpleButton1, "SimpleButton1")
        Me.SimpleButton1.Name = "SimpleButton1"
        '
        'btnXpoXml
        '
        resources.ApplyResources(Me.btnXpoXml, "btnXpoXml")
        Me.btnXpoXml.Name = "btnXpoXml"
        '
        'cmdMailServer
        '
        Me.cmdMailServer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdMailServer.EnterIndex = 0
        Me.cmdMailServer.EnterMoveNextControl = False
        Me.cmdMailServer.EnterStop = False
        resources.ApplyResources(Me.cmdMailServer, "cmdMailServer")
        Me.cmdMailServer.Name = "cmdMailServer"
        Me.cmdMailServer.PaintDisabledAsEnabled = False
        '
        'cmdDummyError
        '
        Me.cmdDummyError.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDummyError.EnterIndex = 0
        Me.cmdDummyError.EnterMoveNextControl = False
        Me.cmdDummyError.EnterStop = False
        resources.ApplyResources(Me.cmdDummyError, "cmdDummyError")
        Me.cmdDummyError.Name = "cmdDummyError"
        Me.cmdDummyError.PaintDisabledAsEnabled = False
        '
        'cmdEmailOutlook
        '
        Me.cmdEmailOutlook.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdEmailOutlook.EnterIndex = 0
        Me.cmdEmailOutlook.EnterMoveNextControl = False
        Me.cmdEmailOutlook.EnterStop = False
        resources.ApplyResources(Me.cmdEmailOutlook, "cmdEmailOutlook")
        Me.cmdEmailOutlook.Name = "cmdEmailOutlook"
        Me.cmdEmailOutlook.PaintDisabledAsEnabled = False
        '
        'cmdEmailRedemption
        '
        Me.cmdEmailRedemption.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdEmailRedemption.EnterIndex = 0
        Me.cmdEmailRedemption.EnterMoveNextControl = False
        Me.cmdEmailRedemption.EnterStop = False
        resources.ApplyResources(Me.cmdEmailRedemption, "cmdEmailRedemption")
        Me.cmdEmailRedemption.Name = "cmdEmailRedemption"
        Me.cmdEmailRedemption.PaintDisabledAsEnabled = False
        '
        'cmdEmailRedemptionDisplay
        '
        Me.cmdEmailRedemptionDisplay.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdEmailRedemptionDisplay.EnterIndex = 0
        Me.cmdEmailRedemptionDisplay.EnterMoveNextControl = False
        Me.cmdEmailRedemptionDisplay.EnterStop = False
        resources.ApplyResources(Me.cmdEmailRedemptionDisplay, "cmdEmailRedemptionDisplay")
        Me.cmdEmailRedemptionDisplay.Name = "cmdEmailRedemptionDisplay"
        Me.cmdEmailRedemptionDisplay.PaintDisabledAsEnabled = False
        '
        'cmdPripomienky
        '
        Me.cmdPripomienky.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPripomienky.EnterIndex = 0
        Me.cmdPripomienky.EnterMoveNextControl = False
        Me.cmdPripomienky.EnterStop = False
        resources.ApplyResources(Me.cmdPripomienky, "cmdPripomienky")
        Me.cmdPripomienky.Name = "cmdPripomienky"
        Me.cmdPripomienky.PaintDisabledAsEnabled = False
        '
        'cmdEmail
        '
        Me.cmdEmail.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdEmail.EnterIndex = 0
        Me.cmdEmail.EnterMoveNextControl = False
        Me.cmdEmail.EnterStop = False
        resources.ApplyResources(Me.cmdEmail, "cmdEmail")
        Me.cmdEmail.Name = "cmdEmail"
        Me.cmdEmail.PaintDisabledAsEnabled = False
        '
        'cmdMailMerge
        '
        Me.cmdMailMerge.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdMailMerge.EnterIndex = 0
        Me.cmdMailMerge.EnterMoveNextControl = False
        Me.cmdMailMerge.EnterStop = False
        resources.ApplyResources(Me.cmdMailMerge, "cmdMailMerge")
        Me.cmdMailMerge.Name = "cmdMailMerge"
        Me.cmdMailMerge.PaintDisabledAsEnabled = False
        '
        'cmdMailMergeMasterDetail
        '
        Me.cmdMailMergeMasterDetail.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdMailMergeMasterDetail.EnterIndex = 0
        Me.cmdMailMergeMasterDetail.EnterMoveNextControl = False
        Me.cmdMailMergeMasterDetail.EnterStop = False
        resources.ApplyResources(Me.cmdMailMergeMasterDetail, "cmdMailMergeMasterDetail")
        Me.cmdMailMergeMasterDetail.Name = "cmdMailMergeMasterDetail"
        Me.cmdMailMergeMasterDetail.PaintDisabledAsEnabled = False
        '
        'cmdMailMergeImages
        '
        Me.cmdMailMergeImages.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdMailMergeImages.EnterIndex = 0
        Me.cmdMailMergeImages.EnterMoveNextControl = False
        Me.cmdMailMergeImages.EnterStop = False
        resources.ApplyResources(Me.cmdMailMergeImages, "cmdMailMergeImages")
        Me.cmdMailMergeImages.Name = "cmdMailMergeImages"
        Me.cmdMailMergeImages.PaintDisabledAsEnabled = False
        '
        'cmdFindWindow
        '
        Me.cmdFindWindow.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdFindWindow.EnterIndex = 0
        Me.cmdFindWindow.EnterMoveNextControl = False
        Me.cmdFindWindow.EnterStop = False
        resources.ApplyResources(Me.cmdFindWindow, "cmdFindWindow")
        Me.cmdFindWindow.Name = "cmdFindWindow"
        Me.cmdFindWindow.PaintDisabledAsEnabled = False
        '
        'cmdPrepniProcess
        '
        Me.cmdPrepniProcess.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPrepniProcess.EnterIndex = 0
        Me.cmdPrepniProcess.EnterMoveNextControl = False
        Me.cmdPrepniProcess.EnterStop = False
        resources.ApplyResources(Me.cmdPrepniProcess, "cmdPrepniProcess")
        Me.cmdPrepniProcess.Name = "cmdPrepniProcess"
        Me.cmdPrepniProcess.PaintDisabledAsEnabled = False
        '
        'cmdGridTestovanie
        '
        Me.cmdGridTestovanie.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdGridTestovanie.EnterIndex = 0
        Me.cmdGridTestovanie.EnterMoveNextControl = False
        Me.cmdGridTestovanie.EnterStop = False
        resources.ApplyResources(Me.cmdGridTestovanie, "cmdGridTestovanie")
        Me.cmdGridTestovanie.Name = "cmdGridTestovanie"
        Me.cmdGridTestovanie.PaintDisabledAsEnabled = False
        '
        'cmdImportVFPSklad
        '
        Me.cmdImportVFPSklad.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdImportVFPSklad.EnterIndex = 0
        Me.cmdImportVFPSklad.EnterMoveNextControl = False
        Me.cmdImportVFPSklad.EnterStop = False
        resources.ApplyResources(Me.cmdImportVFPSklad, "cmdImportVFPSklad")
        Me.cmdImportVFPSklad.Name = "cmdImportVFPSklad"
        Me.cmdImportVFPSklad.PaintDisabledAsEnabled = False
        '
        'cmdOchranaTest
        '
        Me.cmdOchranaTest.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOchranaTest.EnterIndex = 0
        Me.cmdOchranaTest.EnterMoveNextControl = False
        Me.cmdOchranaTest.EnterStop = False
        resources.ApplyResources(Me.cmdOchranaTest, "cmdOchranaTest")
        Me.cmdOchranaTest.Name = "cmdOchranaTest"
        Me.cmdOchranaTest.PaintDisabledAsEnabled = False
        '
        'cmdGoogleMaps
        '
        Me.cmdGoogleMaps.EnterIndex = 0
        Me.cmdGoogleMaps.EnterMoveNextControl = False
        Me.cmdGoogleMaps.EnterStop = False
        resources.ApplyResources(Me.cmdGoogleMaps, "cmdGoogleMaps")
        Me.cmdGoogleMaps.Name = "cmdGoogleMaps"
        Me.cmdGoogleMaps.PaintDisabledAsEnabled = False
        '
        'BTextEditOd
        '
        Me.BTextEditOd.EnterIndex = 0
        Me.BTextEditOd.EnterMoveNextControl = True
        Me.BTextEditOd.EnterStop = False
        Me.BTextEditOd.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOd, "BTextEditOd")
        Me.BTextEditOd.Name = "BTextEditOd"
        Me.BTextEditOd.NoUpAndDown = True
        Me.BTextEditOd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditOd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOd.ReadOnlyKeepNormalColors = True
        '
        'BTextEditDo
        '
        Me.BTextEditDo.EnterIndex = 0
        Me.BTextEditDo.EnterMoveNextControl = True
        Me.BTextEditDo.EnterStop = False
        Me.BTextEditDo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDo, "BTextEditDo")
        Me.BTextEditDo.Name = "BTextEditDo"
        Me.BTextEditDo.NoUpAndDown = True
        Me.BTextEditDo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDo.ReadOnlyKeepNormalColors = True
        '
        'UEditSearch1
        '
        Me.UEditSearch1.EditValue = ""
        resources.ApplyResources(Me.UEditSearch1, "UEditSearch1")
        Me.UEditSearch1.Name = "UEditSearch1"
        Me.UEditSearch1.XPObject = Nothing
        '
        'BSimpleButtonRE
        '
        Me.BSimpleButtonRE.EnterIndex = 0
        Me.BSimpleButtonRE.EnterMoveNextControl = False
        Me.BSimpleButtonRE.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonRE, "BSimpleButtonRE")
        Me.BSimpleButtonRE.Name = "BSimpleButtonRE"
        Me.BSimpleButtonRE.PaintDisabledAsEnabled = False
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        '
        'cmdSablony
        '
        Me.cmdSablony.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdSablony.EnterIndex = 0
        Me.cmdSablony.EnterMoveNextControl = False
        Me.cmdSablony.EnterStop = False
        resources.ApplyResources(Me.cmdSablony, "cmdSablony")
        Me.cmdSablony.Name = "cmdSablony"
        Me.cmdSablony.PaintDisabledAsEnabled = False
        '
        'cmdImportKarty
        '
        Me.cmdImportKarty.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdImportKarty.EnterIndex = 0
        Me.cmdImportKarty.EnterMoveNextControl = False
        Me.cmdImportKarty.EnterStop = False
        resources.ApplyResources(Me.cmdImportKarty, "cmdImportKarty")
        Me.cmdImportKarty.Name = "cmdImportKarty"
        Me.cmdImportKarty.PaintDisabledAsEnabled = False
        '
        'BSimpleButton3
        '
        Me.BSimpleButton3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButton3.EnterIndex = 0
        Me.BSimpleButton3.EnterMoveNextControl = False
        Me.BSimpleButton3.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton3, "BSimpleButton3")
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.PaintDisabledAsEnabled = False
        '
        'cmdPrava
        '
        Me.cmdPrava.EnterIndex = 0
        Me.cmdPrava.EnterMoveNextControl = False
        Me.cmdPrava.EnterStop = False
        resources.ApplyResources(Me.cmdPrava, "cmdPrava")
        Me.cmdPrava.Name = "cmdPrava"
        Me.cmdPrava.PaintDisabledAsEnabled = False
        '
        'BSimpleButton4
        '
        Me.BSimpleButton4.EnterIndex = 0
        Me.BSimpleButton4.EnterMoveNextControl = False
        Me.BSimpleButton4.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton4, "BSimpleButton4")
        Me.BSimpleButton4.Name = "BSimpleButton4"
        Me.BSimpleButton4.PaintDisabledAsEnabled = False
        '
        'BDXErrorProvider1
        '
        Me.BDXErrorProvider1.ContainerControl = Me
        '
        'BSimpleButtonExtension
        '
        Me.BSimpleButtonExtension.EnterIndex = 0
        Me.BSimpleButtonExtension.EnterMoveNextControl = False
        Me.BSimpleButtonExtension.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonExtension, "BSimpleButtonExtension")
        Me.BSimpleButtonExtension.Name = "BSimpleButtonExtension"
        Me.BSimpleButtonExtension.PaintDisabledAsEnabled = False
        '
        'BSimpleButton5
        '
        Me.BSimpleButton5.EnterIndex = 0
        Me.BSimpleButton5.EnterMoveNextControl = False
        Me.BSimpleButton5.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton5, "BSimpleButton5")
        Me.BSimpleButton5.Name = "BSimpleButton5"
        Me.BSimpleButton5.PaintDisabledAsEnabled = False
        '
        'btnShowTimer
        '
        Me.btnShowTimer.EnterIndex = 0
        Me.btnShowTimer.EnterMoveNextControl = False
        Me.btnShowTimer.EnterStop = False
        resources.ApplyResources(Me.btnShowTimer, "btnShowTimer")
        Me.btnShowTimer.Name = "btnShowTimer"
        Me.btnShowTimer.PaintDisabledAsEnabled = False
        '
        'cmdGenerujHroznuKopuParagonovDoShop
        '
        Me.cmdGenerujHroznuKopuParagonovDoShop.EnterIndex = 0
        Me.cmdGenerujHroznuKopuParagonovDoShop.EnterMoveNextControl = False
        Me.cmdGenerujHroznuKopuParagonovDoShop.EnterStop = False
        resources.ApplyResources(Me.cmdGenerujHroznuKopuParagonovDoShop, "cmdGenerujHroznuKopuParagonovDoShop")
        Me.cmdGenerujHroznuKopuParagonovDoShop.Name = "cmdGenerujHroznuKopuParagonovDoShop"
        Me.cmdGenerujHroznuKopuParagonovDoShop.PaintDisabledAsEnabled = False
        '
        'cmdDennyVydajNuluj
        '
        Me.cmdDennyVydajNuluj.EnterIndex = 0
        Me.cmdDennyVydajNuluj.EnterMoveNextControl = False
        Me.cmdDennyVydajNuluj.EnterStop = False
        resources.ApplyResources(Me.cmdDennyVydajNuluj, "cmdDennyVydajNuluj")
        Me.cmdDennyVydajNuluj.Name = "cmdDennyVydajNuluj"
        Me.cmdDennyVydajNuluj.PaintDisabledAsEnabled = False
        '
        'btnXpoBatch
        '
        Me.btnXpoBatch.EnterIndex = 0
        Me.btnXpoBatch.EnterMoveNextControl = False
        Me.btnXpoBatch.EnterStop = False
        resources.ApplyResources(Me.btnXpoBatch, "btnXpoBatch")
        Me.btnXpoBatch.Name = "btnXpoBatch"
        Me.btnXpoBatch.PaintDisabledAsEnabled = False
        '
        'ComboBoxEdit1
        '
        resources.ApplyResources(Me.ComboBoxEdit1, "ComboBoxEdit1")
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        '
        'CheckedComboBoxEdit1
        '
        resources.ApplyResources(Me.CheckedComboBoxEdit1, "CheckedComboBoxEdit1")
        Me.CheckedComboBoxEdit1.Name = "CheckedComboBoxEdit1"
        Me.CheckedComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("CheckedComboBoxEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CheckedComboBoxEdit1.Properties.EditValueType = DevExpress.XtraEditors.Repository.EditValueTypeCollection.List
        Me.CheckedComboBoxEdit1.Properties.IncrementalSearch = True
        '
        'LookUpEdit1
        '
        resources.ApplyResources(Me.LookUpEdit1, "LookUpEdit1")
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("LookUpEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        '
        'GridLookUpEdit1
        '
        resources.ApplyResources(Me.GridLookUpEdit1, "GridLookUpEdit1")
        Me.GridLookUpEdit1.Name = "GridLookUpEdit1"
        Me.GridLookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.GridLookUpEdit1.Properties.PopupView = Me.GridLookUpEdit1View
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsSelection.MultiSelect = True
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BSimpleButtonCisloSlovom
        '
        Me.BSimpleButtonCisloSlovom.EnterIndex = 0
        Me.BSimpleButtonCisloSlovom.EnterMoveNextControl = False
        Me.BSimpleButtonCisloSlovom.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonCisloSlovom, "BSimpleButtonCisloSlovom")
        Me.BSimpleButtonCisloSlovom.Name = "BSimpleButtonCisloSlovom"
        Me.BSimpleButtonCisloSlovom.PaintDisabledAsEnabled = False
        '
        'cmdVyvojarBramerio
        '
        Me.cmdVyvojarBramerio.EnterIndex = 0
        Me.cmdVyvojarBramerio.EnterMoveNextControl = False
        Me.cmdVyvojarBramerio.EnterStop = False
        resources.ApplyResources(Me.cmdVyvojarBramerio, "cmdVyvojarBramerio")
        Me.cmdVyvojarBramerio.Name = "cmdVyvojarBramerio"
        Me.cmdVyvojarBramerio.PaintDisabledAsEnabled = False
        '
        'btnDoplnUhrady
        '
        Me.btnDoplnUhrady.EnterIndex = 0
        Me.btnDoplnUhrady.EnterMoveNextControl = False
        Me.btnDoplnUhrady.EnterStop = False
        resources.ApplyResources(Me.btnDoplnUhrady, "btnDoplnUhrady")
        Me.btnDoplnUhrady.Name = "btnDoplnUhrady"
        Me.btnDoplnUhrady.PaintDisabledAsEnabled = False
        '
        'BSimpleButton6
        '
        Me.BSimpleButton6.EnterIndex = 0
        Me.BSimpleButton6.EnterMoveNextControl = False
        Me.BSimpleButton6.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton6, "BSimpleButton6")
        Me.BSimpleButton6.Name = "BSimpleButton6"
        Me.BSimpleButton6.PaintDisabledAsEnabled = False
        '
        'BButtonEditWithFields1
        '
        Me.BButtonEditWithFields1.EnterIndex = 0
        Me.BButtonEditWithFields1.EnterStop = False
        Me.BButtonEditWithFields1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditWithFields1, "BButtonEditWithFields1")
        Me.BButtonEditWithFields1.Name = "BButtonEditWithFields1"
        Me.BButtonEditWithFields1.NoUpAndDown = True
        Me.BButtonEditWithFields1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditWithFields1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        '
        'btnParse
        '
        Me.btnParse.EnterIndex = 0
        Me.btnParse.EnterMoveNextControl = False
        Me.btnParse.EnterStop = False
        resources.ApplyResources(Me.btnParse, "btnParse")
        Me.btnParse.Name = "btnParse"
        Me.btnParse.PaintDisabledAsEnabled = False
        '
        'btnExcelPivot
        '
        Me.btnExcelPivot.EnterIndex = 0
        Me.btnExcelPivot.EnterMoveNextControl = False
        Me.btnExcelPivot.EnterStop = False
        resources.ApplyResources(Me.btnExcelPivot, "btnExcelPivot")
        Me.btnExcelPivot.Name = "btnExcelPivot"
        Me.btnExcelPivot.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonOpravSaldo
        '
        Me.BSimpleButtonOpravSaldo.EnterIndex = 0
        Me.BSimpleButtonOpravSaldo.EnterMoveNextControl = False
        Me.BSimpleButtonOpravSaldo.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonOpravSaldo, "BSimpleButtonOpravSaldo")
        Me.BSimpleButtonOpravSaldo.Name = "BSimpleButtonOpravSaldo"
        Me.BSimpleButtonOpravSaldo.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonSchedulerResourceTree
        '
        Me.BSimpleButtonSchedulerResourceTree.EnterIndex = 0
        Me.BSimpleButtonSchedulerResourceTree.EnterMoveNextControl = False
        Me.BSimpleButtonSchedulerResourceTree.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonSchedulerResourceTree, "BSimpleButtonSchedulerResourceTree")
        Me.BSimpleButtonSchedulerResourceTree.Name = "BSimpleButtonSchedulerResourceTree"
        Me.BSimpleButtonSchedulerResourceTree.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonVymazPrehliadkyVTZ
        '
        Me.BSimpleButtonVymazPrehliadkyVTZ.EnterIndex = 0
        Me.BSimpleButtonVymazPrehliadkyVTZ.EnterMoveNextControl = False
        Me.BSimpleButtonVymazPrehliadkyVTZ.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonVymazPrehliadkyVTZ, "BSimpleButtonVymazPrehliadkyVTZ")
        Me.BSimpleButtonVymazPrehliadkyVTZ.Name = "BSimpleButtonVymazPrehliadkyVTZ"
        Me.BSimpleButtonVymazPrehliadkyVTZ.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonVymazDuplicityPrehliadok
        '
        Me.BSimpleButtonVymazDuplicityPrehliadok.EnterIndex = 0
        Me.BSimpleButtonVymazDuplicityPrehliadok.EnterMoveNextControl = False
        Me.BSimpleButtonVymazDuplicityPrehliadok.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonVymazDuplicityPrehliadok, "BSimpleButtonVymazDuplicityPrehliadok")
        Me.BSimpleButtonVymazDuplicityPrehliadok.Name = "BSimpleButtonVymazDuplicityPrehliadok"
        Me.BSimpleButtonVymazDuplicityPrehliadok.PaintDisabledAsEnabled = False
        '
        'btnStromKarty
        '
        Me.btnStromKarty.EnterIndex = 0
        Me.btnStromKarty.EnterMoveNextControl = False
        Me.btnStromKarty.EnterStop = False
        resources.ApplyResources(Me.btnStromKarty, "btnStromKarty")
        Me.btnStromKarty.Name = "btnStromKarty"
        Me.btnStromKarty.PaintDisabledAsEnabled = False
        '
        'EvvevioPrenosNazvu
        '
        Me.EvvevioPrenosNazvu.EnterIndex = 0
        Me.EvvevioPrenosNazvu.EnterMoveNextControl = False
        Me.EvvevioPrenosNazvu.EnterStop = False
        resources.ApplyResources(Me.EvvevioPrenosNazvu, "EvvevioPrenosNazvu")
        Me.EvvevioPrenosNazvu.Name = "EvvevioPrenosNazvu"
        Me.EvvevioPrenosNazvu.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonVyhladanieKariet
        '
        Me.BSimpleButtonVyhladanieKariet.EnterIndex = 0
        Me.BSimpleButtonVyhladanieKariet.EnterMoveNextControl = False
        Me.BSimpleButtonVyhladanieKariet.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonVyhladanieKariet, "BSimpleButtonVyhladanieKariet")
        Me.BSimpleButtonVyhladanieKariet.Name = "BSimpleButtonVyhladanieKariet"
        Me.BSimpleButtonVyhladanieKariet.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonLorriza
        '
        Me.BSimpleButtonLorriza.EnterIndex = 0
        Me.BSimpleButtonLorriza.EnterMoveNextControl = False
        Me.BSimpleButtonLorriza.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonLorriza, "BSimpleButtonLorriza")
        Me.BSimpleButtonLorriza.Name = "BSimpleButtonLorriza"
        Me.BSimpleButtonLorriza.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonFTP
        '
        Me.BSimpleButtonFTP.EnterIndex = 0
        Me.BSimpleButtonFTP.EnterMoveNextControl = False
        Me.BSimpleButtonFTP.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonFTP, "BSimpleButtonFTP")
        Me.BSimpleButtonFTP.Name = "BSimpleButtonFTP"
        Me.BSimpleButtonFTP.PaintDisabledAsEnabled = False
        '
        'BGroupControlTestPripojenia
        '
        Me.BGroupControlTestPripojenia.Controls.Add(Me.BSimpleButtonTestPripojenia)
        Me.BGroupControlTestPripojenia.Controls.Add(Me.BTextEditConnectString)
        resources.ApplyResources(Me.BGroupControlTestPripojenia, "BGroupControlTestPripojenia")
        Me.BGroupControlTestPripojenia.Name = "BGroupControlTestPripojenia"
        '
        'BSimpleButtonTestPripojenia
        '
        Me.BSimpleButtonTestPripojenia.EnterIndex = 0
        Me.BSimpleButtonTestPripojenia.EnterMoveNextControl = False
        Me.BSimpleButtonTestPripojenia.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTestPripojenia, "BSimpleButtonTestPripojenia")
        Me.BSimpleButtonTestPripojenia.Name = "BSimpleButtonTestPripojenia"
        Me.BSimpleButtonTestPripojenia.PaintDisabledAsEnabled = False
        '
        'BTextEditConnectString
        '
        Me.BTextEditConnectString.EnterIndex = 0
        Me.BTextEditConnectString.EnterStop = False
        Me.BTextEditConnectString.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditConnectString, "BTextEditConnectString")
        Me.BTextEditConnectString.Name = "BTextEditConnectString"
        Me.BTextEditConnectString.NoUpAndDown = True
        Me.BTextEditConnectString.ReadOnlyKeepNormalColors = True
        '
        'BSimpleButtonImportWStarDoTortatix
        '
        Me.BSimpleButtonImportWStarDoTortatix.EnterIndex = 0
        Me.BSimpleButtonImportWStarDoTortatix.EnterMoveNextControl = False
        Me.BSimpleButtonImportWStarDoTortatix.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonImportWStarDoTortatix, "BSimpleButtonImportWStarDoTortatix")
        Me.BSimpleButtonImportWStarDoTortatix.Name = "BSimpleButtonImportWStarDoTortatix"
        Me.BSimpleButtonImportWStarDoTortatix.PaintDisabledAsEnabled = False
        '
        'btnGenerujFormy
        '
        Me.btnGenerujFormy.EnterIndex = 0
        Me.btnGenerujFormy.EnterMoveNextControl = False
        Me.btnGenerujFormy.EnterStop = False
        resources.ApplyResources(Me.btnGenerujFormy, "btnGenerujFormy")
        Me.btnGenerujFormy.Name = "btnGenerujFormy"
        Me.btnGenerujFormy.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonTortatixZlucenieOrganizacii
        '
        Me.BSimpleButtonTortatixZlucenieOrganizacii.EnterIndex = 0
        Me.BSimpleButtonTortatixZlucenieOrganizacii.EnterMoveNextControl = False
        Me.BSimpleButtonTortatixZlucenieOrganizacii.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTortatixZlucenieOrganizacii, "BSimpleButtonTortatixZlucenieOrganizacii")
        Me.BSimpleButtonTortatixZlucenieOrganizacii.Name = "BSimpleButtonTortatixZlucenieOrganizacii"
        Me.BSimpleButtonTortatixZlucenieOrganizacii.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonTortatixZlucenieOrganizacii1
        '
        Me.BSimpleButtonTortatixZlucenieOrganizacii1.EnterIndex = 0
        Me.BSimpleButtonTortatixZlucenieOrganizacii1.EnterMoveNextControl = False
        Me.BSimpleButtonTortatixZlucenieOrganizacii1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTortatixZlucenieOrganizacii1, "BSimpleButtonTortatixZlucenieOrganizacii1")
        Me.BSimpleButtonTortatixZlucenieOrganizacii1.Name = "BSimpleButtonTortatixZlucenieOrganizacii1"
        Me.BSimpleButtonTortatixZlucenieOrganizacii1.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonTortatixZlucenieOrganizacii2
        '
        Me.BSimpleButtonTortatixZlucenieOrganizacii2.EnterIndex = 0
        Me.BSimpleButtonTortatixZlucenieOrganizacii2.EnterMoveNextControl = False
        Me.BSimpleButtonTortatixZlucenieOrganizacii2.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTortatixZlucenieOrganizacii2, "BSimpleButtonTortatixZlucenieOrganizacii2")
        Me.BSimpleButtonTortatixZlucenieOrganizacii2.Name = "BSimpleButtonTortatixZlucenieOrganizacii2"
        Me.BSimpleButtonTortatixZlucenieOrganizacii2.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonVariantyPrepocet
        '
        Me.BSimpleButtonVariantyPrepocet.EnterIndex = 0
        Me.BSimpleButtonVariantyPrepocet.EnterMoveNextControl = False
        Me.BSimpleButtonVariantyPrepocet.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonVariantyPrepocet, "BSimpleButtonVariantyPrepocet")
        Me.BSimpleButtonVariantyPrepocet.Name = "BSimpleButtonVariantyPrepocet"
        Me.BSimpleButtonVariantyPrepocet.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonKontrolaSHOPaUhrad
        '
        Me.BSimpleButtonKontrolaSHOPaUhrad.EnterIndex = 0
        Me.BSimpleButtonKontrolaSHOPaUhrad.EnterMoveNextControl = False
        Me.BSimpleButtonKontrolaSHOPaUhrad.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonKontrolaSHOPaUhrad, "BSimpleButtonKontrolaSHOPaUhrad")
        Me.BSimpleButtonKontrolaSHOPaUhrad.Name = "BSimpleButtonKontrolaSHOPaUhrad"
        Me.BSimpleButtonKontrolaSHOPaUhrad.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonPrimaZkratenieNosicov
        '
        Me.BSimpleButtonPrimaZkratenieNosicov.EnterIndex = 0
        Me.BSimpleButtonPrimaZkratenieNosicov.EnterMoveNextControl = False
        Me.BSimpleButtonPrimaZkratenieNosicov.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonPrimaZkratenieNosicov, "BSimpleButtonPrimaZkratenieNosicov")
        Me.BSimpleButtonPrimaZkratenieNosicov.Name = "BSimpleButtonPrimaZkratenieNosicov"
        Me.BSimpleButtonPrimaZkratenieNosicov.PaintDisabledAsEnabled = False
        '
        'cmdMagicXPO
        '
        Me.cmdMagicXPO.EnterIndex = 0
        Me.cmdMagicXPO.EnterMoveNextControl = False
        Me.cmdMagicXPO.EnterStop = False
        resources.ApplyResources(Me.cmdMagicXPO, "cmdMagicXPO")
        Me.cmdMagicXPO.Name = "cmdMagicXPO"
        Me.cmdMagicXPO.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonZoznamTabuliek
        '
        Me.BSimpleButtonZoznamTabuliek.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZoznamTabuliek.EnterIndex = 0
        Me.BSimpleButtonZoznamTabuliek.EnterMoveNextControl = False
        Me.BSimpleButtonZoznamTabuliek.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonZoznamTabuliek, "BSimpleButtonZoznamTabuliek")
        Me.BSimpleButtonZoznamTabuliek.Name = "BSimpleButtonZoznamTabuliek"
        Me.BSimpleButtonZoznamTabuliek.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonXpoAsync
        '
        Me.BSimpleButtonXpoAsync.EnterIndex = 0
        Me.BSimpleButtonXpoAsync.EnterMoveNextControl = False
        Me.BSimpleButtonXpoAsync.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonXpoAsync, "BSimpleButtonXpoAsync")
        Me.BSimpleButtonXpoAsync.Name = "BSimpleButtonXpoAsync"
        Me.BSimpleButtonXpoAsync.PaintDisabledAsEnabled = False
        '
        'btnEswFinstat
        '
        Me.btnEswFinstat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEswFinstat.EnterIndex = 0
        Me.btnEswFinstat.EnterMoveNextControl = False
        Me.btnEswFinstat.EnterStop = False
        resources.ApplyResources(Me.btnEswFinstat, "btnEswFinstat")
        Me.btnEswFinstat.Name = "btnEswFinstat"
        Me.btnEswFinstat.PaintDisabledAsEnabled = False
        '
        'btnExportXpoDoXml
        '
        Me.btnExportXpoDoXml.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExportXpoDoXml.EnterIndex = 0
        Me.btnExportXpoDoXml.EnterMoveNextControl = False
        Me.btnExportXpoDoXml.EnterStop = False
        resources.ApplyResources(Me.btnExportXpoDoXml, "btnExportXpoDoXml")
        Me.btnExportXpoDoXml.Name = "btnExportXpoDoXml"
        Me.btnExportXpoDoXml.PaintDisabledAsEnabled = False
        '
        'btnImportZXML
        '
        Me.btnImportZXML.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnImportZXML.EnterIndex = 0
        Me.btnImportZXML.EnterMoveNextControl = False
        Me.btnImportZXML.EnterStop = False
        resources.ApplyResources(Me.btnImportZXML, "btnImportZXML")
        Me.btnImportZXML.Name = "btnImportZXML"
        Me.btnImportZXML.PaintDisabledAsEnabled = False
        '
        'btnTestNastavenia
        '
        Me.btnTestNastavenia.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnTestNastavenia.EnterIndex = 0
        Me.btnTestNastavenia.EnterMoveNextControl = False
        Me.btnTestNastavenia.EnterStop = False
        resources.ApplyResources(Me.btnTestNastavenia, "btnTestNastavenia")
        Me.btnTestNastavenia.Name = "btnTestNastavenia"
        Me.btnTestNastavenia.PaintDisabledAsEnabled = False
        '
        'btnEditServerCol
        '
        Me.btnEditServerCol.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEditServerCol.EnterIndex = 0
        Me.btnEditServerCol.EnterMoveNextControl = False
        Me.btnEditServerCol.EnterStop = False
        resources.ApplyResources(Me.btnEditServerCol, "btnEditServerCol")
        Me.btnEditServerCol.Name = "btnEditServerCol"
        Me.btnEditServerCol.PaintDisabledAsEnabled = False
        '
        'btnBazCenyPriemVariantov
        '
        Me.btnBazCenyPriemVariantov.EnterIndex = 0
        Me.btnBazCenyPriemVariantov.EnterMoveNextControl = False
        Me.btnBazCenyPriemVariantov.EnterStop = False
        resources.ApplyResources(Me.btnBazCenyPriemVariantov, "btnBazCenyPriemVariantov")
        Me.btnBazCenyPriemVariantov.Name = "btnBazCenyPriemVariantov"
        Me.btnBazCenyPriemVariantov.PaintDisabledAsEnabled = False
        '
        'btnCenyNaKarte2
        '
        Me.btnCenyNaKarte2.EnterIndex = 0
        Me.btnCenyNaKarte2.EnterMoveNextControl = False
        Me.btnCenyNaKarte2.EnterStop = False
        resources.ApplyResources(Me.btnCenyNaKarte2, "btnCenyNaKarte2")
        Me.btnCenyNaKarte2.Name = "btnCenyNaKarte2"
        Me.btnCenyNaKarte2.PaintDisabledAsEnabled = False
        '
        'BSimpleButton7
        '
        Me.BSimpleButton7.EnterIndex = 0
        Me.BSimpleButton7.EnterMoveNextControl = False
        Me.BSimpleButton7.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton7, "BSimpleButton7")
        Me.BSimpleButton7.Name = "BSimpleButton7"
        Me.BSimpleButton7.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonVycistenieDB
        '
        Me.BSimpleButtonVycistenieDB.EnterIndex = 0
        Me.BSimpleButtonVycistenieDB.EnterMoveNextControl = False
        Me.BSimpleButtonVycistenieDB.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonVycistenieDB, "BSimpleButtonVycistenieDB")
        Me.BSimpleButtonVycistenieDB.Name = "BSimpleButtonVycistenieDB"
        Me.BSimpleButtonVycistenieDB.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonParagonyMedzera
        '
        Me.BSimpleButtonParagonyMedzera.EnterIndex = 0
        Me.BSimpleButtonParagonyMedzera.EnterMoveNextControl = False
        Me.BSimpleButtonParagonyMedzera.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonParagonyMedzera, "BSimpleButtonParagonyMedzera")
        Me.BSimpleButtonParagonyMedzera.Name = "BSimpleButtonParagonyMedzera"
        Me.BSimpleButtonParagonyMedzera.PaintDisabledAsEnabled = False
        '
        'btnOdstranRok
        '
        Me.btnOdstranRok.EnterIndex = 0
        Me.btnOdstranRok.EnterMoveNextControl = False
        Me.btnOdstranRok.EnterStop = False
        resources.ApplyResources(Me.btnOdstranRok, "btnOdstranRok")
        Me.btnOdstranRok.Name = "btnOdstranRok"
        Me.btnOdstranRok.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonOpravaBlockovJaldebex
        '
        Me.BSimpleButtonOpravaBlockovJaldebex.EnterIndex = 0
        Me.BSimpleButtonOpravaBlockovJaldebex.EnterMoveNextControl = False
        Me.BSimpleButtonOpravaBlockovJaldebex.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonOpravaBlockovJaldebex, "BSimpleButtonOpravaBlockovJaldebex")
        Me.BSimpleButtonOpravaBlockovJaldebex.Name = "BSimpleButtonOpravaBlockovJaldebex"
        Me.BSimpleButtonOpravaBlockovJaldebex.PaintDisabledAsEnabled = False
        '
        'BCheckedComboBoxEditSubory1
        '
        Me.BCheckedComboBoxEditSubory1.Adresar = Nothing
        Me.BCheckedComboBoxEditSubory1.DefaultneZakliknute = Nothing
        resources.ApplyResources(Me.BCheckedComboBoxEditSubory1, "BCheckedComboBoxEditSubory1")
        Me.BCheckedComboBoxEditSubory1.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSubory1.Filter = Nothing
        Me.BCheckedComboBoxEditSubory1.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSubory1.Name = "BCheckedComboBoxEditSubory1"
        Me.BCheckedComboBoxEditSubory1.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSubory1.NoUpAndDown = False
        Me.BCheckedComboBoxEditSubory1.Pripona = Nothing
        Me.BCheckedComboBoxEditSubory1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSubory1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSubory1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditSubory1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditSubory1.Properties.IncrementalSearch = True
        '
        'BSimpleButtonCheckedComboSuboryDajEditValue
        '
        Me.BSimpleButtonCheckedComboSuboryDajEditValue.EnterIndex = 0
        Me.BSimpleButtonCheckedComboSuboryDajEditValue.EnterMoveNextControl = False
        Me.BSimpleButtonCheckedComboSuboryDajEditValue.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonCheckedComboSuboryDajEditValue, "BSimpleButtonCheckedComboSuboryDajEditValue")
        Me.BSimpleButtonCheckedComboSuboryDajEditValue.Name = "BSimpleButtonCheckedComboSuboryDajEditValue"
        Me.BSimpleButtonCheckedComboSuboryDajEditValue.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonXmlSkolyKOV
        '
        Me.BSimpleButtonXmlSkolyKOV.EnterIndex = 0
        Me.BSimpleButtonXmlSkolyKOV.EnterMoveNextControl = False
        Me.BSimpleButtonXmlSkolyKOV.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonXmlSkolyKOV, "BSimpleButtonXmlSkolyKOV")
        Me.BSimpleButtonXmlSkolyKOV.Name = "BSimpleButtonXmlSkolyKOV"
        Me.BSimpleButtonXmlSkolyKOV.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonKonverziaRepx
        '
        Me.BSimpleButtonKonverziaRepx.EnterIndex = 0
        Me.BSimpleButtonKonverziaRepx.EnterMoveNextControl = False
        Me.BSimpleButtonKonverziaRepx.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonKonverziaRepx, "BSimpleButtonKonverziaRepx")
        Me.BSimpleButtonKonverziaRepx.Name = "BSimpleButtonKonverziaRepx"
        Me.BSimpleButtonKonverziaRepx.PaintDisabledAsEnabled = False
        '
        'frmVyvojar
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BSimpleButtonKonverziaRepx)
        Me.Controls.Add(Me.BSimpleButtonXmlSkolyKOV)
        Me.Controls.Add(Me.BSimpleButtonCheckedComboSuboryDajEditValue)
        Me.Controls.Add(Me.BCheckedComboBoxEditSubory1)
        Me.Controls.Add(Me.BSimpleButtonOpravaBlockovJaldebex)
        Me.Controls.Add(Me.btnOdstranRok)
        Me.Controls.Add(Me.BSimpleButtonParagonyMedzera)
        Me.Controls.Add(Me.BSimpleButtonVycistenieDB)
        Me.Controls.Add(Me.BSimpleButton7)
        Me.Controls.Add(Me.btnCenyNaKarte2)
        Me.Controls.Add(Me.btnBazCenyPriemVariantov)
        Me.Controls.Add(Me.btnEditServerCol)
        Me.Controls.Add(Me.btnTestNastavenia)
        Me.Controls.Add(Me.btnImportZXML)
        Me.Controls.Add(Me.btnExportXpoDoXml)
        Me.Controls.Add(Me.btnEswFinstat)
        Me.Controls.Add(Me.BSimpleButtonXpoAsync)
        Me.Controls.Add(Me.BSimpleButtonZoznamTabuliek)
        Me.Controls.Add(Me.cmdMagicXPO)
        Me.Controls.Add(Me.BSimpleButtonPrimaZkratenieNosicov)
        Me.Controls.Add(Me.BSimpleButtonKontrolaSHOPaUhrad)
        Me.Controls.Add(Me.BSimpleButtonVariantyPrepocet)
        Me.Controls.Add(Me.BSimpleButtonTortatixZlucenieOrganizacii2)
        Me.Controls.Add(Me.BSimpleButtonTortatixZlucenieOrganizacii1)
        Me.Controls.Add(Me.BSimpleButtonTortatixZlucenieOrganizacii)
        Me.Controls.Add(Me.btnGenerujFormy)
        Me.Controls.Add(Me.BSimpleButtonImportWStarDoTortatix)
        Me.Controls.Add(Me.BGroupControlTestPripojenia)
        Me.Controls.Add(Me.BSimpleButtonFTP)
        Me.Controls.Add(Me.BSimpleButtonLorriza)
        Me.Controls.Add(Me.BSimpleButtonVyhladanieKariet)
        Me.Controls.Add(Me.EvvevioPrenosNazvu)
        Me.Controls.Add(Me.btnStromKarty)
        Me.Controls.Add(Me.BSimpleButtonVymazDuplicityPrehliadok)
        Me.Controls.Add(Me.BSimpleButtonVymazPrehliadkyVTZ)
        Me.Controls.Add(Me.BSimpleButtonSchedulerResourceTree)
        Me.Controls.Add(Me.BSimpleButtonOpravSaldo)
        Me.Controls.Add(Me.btnExcelPivot)
        Me.Controls.Add(Me.btnParse)
        Me.Controls.Add(Me.BButtonEditWithFields1)
        Me.Controls.Add(Me.BSimpleButton6)
        Me.Controls.Add(Me.btnDoplnUhrady)
        Me.Controls.Add(Me.cmdVyvojarBramerio)
        Me.Controls.Add(Me.BSimpleButtonCisloSlovom)
        Me.Controls.Add(Me.GridLookUpEdit1)
        Me.Controls.Add(Me.LookUpEdit1)
        Me.Controls.Add(Me.CheckedComboBoxEdit1)
        Me.Controls.Add(Me.ComboBoxEdit1)
        Me.Controls.Add(Me.btnXpoBatch)
        Me.Controls.Add(Me.cmdDennyVydajNuluj)
        Me.Controls.Add(Me.cmdGenerujHroznuKopuParagonovDoShop)
        Me.Controls.Add(Me.btnShowTimer)
        Me.Controls.Add(Me.BSimpleButton5)
        Me.Controls.Add(Me.BSimpleButtonExtension)
        Me.Controls.Add(Me.btnXpoXml)
        Me.Controls.Add(Me.BSimpleButton4)
        Me.Controls.Add(Me.cmdPrava)
        Me.Controls.Add(Me.BSimpleButton3)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.cmdImportKarty)
        Me.Controls.Add(Me.cmdSablony)
        Me.Controls.Add(Me.BSimpleButton2)
        Me.Controls.Add(Me.BSimpleButton1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BSimpleButtonRE)
        Me.Controls.Add(Me.UEditSearch1)
        Me.Controls.Add(Me.BTextEditDo)
        Me.Controls.Add(Me.BTextEditOd)
        Me.Controls.Add(Me.cmdGoogleMaps)
        Me.Controls.Add(Me.cmdOchranaTest)
        Me.Controls.Add(Me.cmdImportVFPSklad)
        Me.Controls.Add(Me.cmdGridTestovanie)
        Me.Controls.Add(Me.cmdPrepniProcess)
        Me.Controls.Add(Me.cmdFindWindow)
        Me.Controls.Add(Me.cmdMailMergeImages)
        Me.Controls.Add(Me.cmdMailMergeMasterDetail)
        Me.Controls.Add(Me.cmdMailMerge)
        Me.Controls.Add(Me.cmdEmail)
        Me.Controls.Add(Me.cmdPripomienky)
        Me.Controls.Add(Me.cmdEmailRedemptionDisplay)
        Me.Controls.Add(Me.cmdEmailRedemption)
        Me.Controls.Add(Me.cmdEmailOutlook)
        Me.Controls.Add(Me.cmdMailServer)
        Me.Controls.Add(Me.cmdDummyError)
        Me.Name = "frmVyvojar"
        CType(Me.BTextEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDXErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditWithFields1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGroupControlTestPripojenia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BGroupControlTestPripojenia.ResumeLayout(False)
        CType(Me.BTextEditConnectString.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSubory1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
