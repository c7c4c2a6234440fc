Partial Class parCrmXapi
    Inherits _parEcoSun

    'Do not modify the contents of this method with the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parCrmXapi))
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BCalcEditYeastarRefreshInterval = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditYeastarSledovatZmeskaneHovory = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditYeastarZapisovatDoVykazu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditYeastarOknoPoZlozeni = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditYeastarPopupOkno = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditYeastar = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditYeasterURL = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditYeasterPort = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditYeasterMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditYeasterHeslo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditYeasterCdrURL = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditYeasterCdrPort = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditYeasterCdrMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditYeasterCdrHeslo = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BImageComboBoxEditUstredne = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditPrihlasovacieMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditXapiPort = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPrihlasovacieHeslo = New ObneDor.Fw.Win.bTextEdit()
        Me.BButtonEditHistoriaAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditCestaVisualRecorder = New ObneDor.Fw.Win.bButtonEdit()
        Me.BCalcEditCisloPoslednehoImportu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditReverznyRezim = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditLog = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPopupOkno = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOknoPoZlozeni = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZapisovatDoVykazu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSledovatZmeskaneHovory = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditRefreshInterval = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BTextEditDaktelaNazovInstancie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDaktelaAccessToken = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDaktelaMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDaktelaHeslo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDaktelaTestTelCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDaktelaTestTextSpravy = New ObneDor.Fw.Win.bTextEdit()
        Me.btnDaktelaTestOdoslatSMS = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnDaktelaTestPripojenia = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditDaktelaLogDetailDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.btnDaktelaLogDetailDatum = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnDaktelaLogSMS = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditXapiServer = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroupDaktela = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layDaktelaNazovInstancie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDaktelaAccessToken = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDaktelaMenoPouzivatela = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDaktelaHesloPouzivatela = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layDaktelaTestTelCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDaktelaTestTextSpravy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layDaktelaLogDetailDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator4 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlGroupXapi = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCestaVisualRecorder = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemLog = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlGroupYeaster = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem7 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem8 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator5 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator6 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUstredne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditYeastarRefreshInterval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditYeastarSledovatZmeskaneHovory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditYeastarZapisovatDoVykazu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditYeastarOknoPoZlozeni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditYeastarPopupOkno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditYeastar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditYeastar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditYeasterURL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditYeasterPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditYeasterMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditYeasterHeslo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditYeasterCdrURL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditYeasterCdrPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditYeasterCdrMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditYeasterCdrHeslo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditUstredne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPrihlasovacieMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditXapiPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPrihlasovacieHeslo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditHistoriaAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditCestaVisualRecorder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCisloPoslednehoImportu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditReverznyRezim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPopupOkno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOknoPoZlozeni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZapisovatDoVykazu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSledovatZmeskaneHovory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRefreshInterval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDaktelaNazovInstancie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDaktelaAccessToken.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDaktelaMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDaktelaHeslo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDaktelaTestTelCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDaktelaTestTextSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDaktelaLogDetailDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDaktelaLogDetailDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditXapiServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupDaktela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDaktelaNazovInstancie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDaktelaAccessToken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDaktelaMenoPouzivatela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDaktelaHesloPouzivatela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDaktelaTestTelCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDaktelaTestTextSpravy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDaktelaLogDetailDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupXapi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCestaVisualRecorder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupYeaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUstredne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditYeasterURL)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditYeasterPort)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditYeasterMeno)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditYeasterHeslo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditYeasterCdrURL)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditYeasterCdrPort)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditYeasterCdrMeno)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditYeasterCdrHeslo)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditYeastar)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditYeastarPopupOkno)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditYeastarOknoPoZlozeni)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditYeastarZapisovatDoVykazu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditYeastarSledovatZmeskaneHovory)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditYeastarRefreshInterval)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditUstredne)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPrihlasovacieMeno)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditXapiPort)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPrihlasovacieHeslo)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditHistoriaAdresar)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditCestaVisualRecorder)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCisloPoslednehoImportu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditReverznyRezim)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLog)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPopupOkno)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOknoPoZlozeni)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZapisovatDoVykazu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSledovatZmeskaneHovory)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRefreshInterval)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDaktelaNazovInstancie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDaktelaAccessToken)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDaktelaMeno)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDaktelaHeslo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDaktelaTestTelCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDaktelaTestTextSpravy)
        Me.BLayoutControl1.Controls.Add(Me.btnDaktelaTestOdoslatSMS)
        Me.BLayoutControl1.Controls.Add(Me.btnDaktelaTestPripojenia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDaktelaLogDetailDatum)
        Me.BLayoutControl1.Controls.Add(Me.btnDaktelaLogDetailDatum)
        Me.BLayoutControl1.Controls.Add(Me.btnDaktelaLogSMS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditXapiServer)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(995, 185, 830, 553)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLabelControl1
        '
        Me.BLabelControl1.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        '
        'BCalcEditYeastarRefreshInterval
        '
        Me.BCalcEditYeastarRefreshInterval.EnterIndex = 0
        Me.BCalcEditYeastarRefreshInterval.EnterStop = False
        Me.BCalcEditYeastarRefreshInterval.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditYeastarRefreshInterval, "BCalcEditYeastarRefreshInterval")
        Me.BCalcEditYeastarRefreshInterval.Name = "BCalcEditYeastarRefreshInterval"
        Me.BCalcEditYeastarRefreshInterval.NemenitDisabledColor = False
        Me.BCalcEditYeastarRefreshInterval.NezobrazovatKalkulacku = True
        Me.BCalcEditYeastarRefreshInterval.NezobrazovatNulu = False
        Me.BCalcEditYeastarRefreshInterval.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditYeastarRefreshInterval.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditYeastarRefreshInterval.StyleController = Me.BLayoutControl1
        Me.BCalcEditYeastarRefreshInterval.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditYeastarSledovatZmeskaneHovory
        '
        Me.BCheckEditYeastarSledovatZmeskaneHovory.EnterIndex = 0
        Me.BCheckEditYeastarSledovatZmeskaneHovory.EnterStop = False
        Me.BCheckEditYeastarSledovatZmeskaneHovory.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditYeastarSledovatZmeskaneHovory, "BCheckEditYeastarSledovatZmeskaneHovory")
        Me.BCheckEditYeastarSledovatZmeskaneHovory.Name = "BCheckEditYeastarSledovatZmeskaneHovory"
        Me.BCheckEditYeastarSledovatZmeskaneHovory.Properties.Caption = resources.GetString("BCheckEditYeastarSledovatZmeskaneHovory.Properties.Caption")
        Me.BCheckEditYeastarSledovatZmeskaneHovory.StyleController = Me.BLayoutControl1
        '
        'BCheckEditYeastarZapisovatDoVykazu
        '
        Me.BCheckEditYeastarZapisovatDoVykazu.EnterIndex = 0
        Me.BCheckEditYeastarZapisovatDoVykazu.EnterStop = False
        Me.BCheckEditYeastarZapisovatDoVykazu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditYeastarZapisovatDoVykazu, "BCheckEditYeastarZapisovatDoVykazu")
        Me.BCheckEditYeastarZapisovatDoVykazu.Name = "BCheckEditYeastarZapisovatDoVykazu"
        Me.BCheckEditYeastarZapisovatDoVykazu.Properties.Caption = resources.GetString("BCheckEditYeastarZapisovatDoVykazu.Properties.Caption")
        Me.BCheckEditYeastarZapisovatDoVykazu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditYeastarOknoPoZlozeni
        '
        Me.BCheckEditYeastarOknoPoZlozeni.EnterIndex = 0
        Me.BCheckEditYeastarOknoPoZlozeni.EnterStop = False
        Me.BCheckEditYeastarOknoPoZlozeni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditYeastarOknoPoZlozeni, "BCheckEditYeastarOknoPoZlozeni")
        Me.BCheckEditYeastarOknoPoZlozeni.Name = "BCheckEditYeastarOknoPoZlozeni"
        Me.BCheckEditYeastarOknoPoZlozeni.Properties.Caption = resources.GetString("BCheckEditYeastarOknoPoZlozeni.Properties.Caption")
        Me.BCheckEditYeastarOknoPoZlozeni.StyleController = Me.BLayoutControl1
        '
        'BCheckEditYeastarPopupOkno
        '
        Me.BCheckEditYeastarPopupOkno.EnterIndex = 0
        Me.BCheckEditYeastarPopupOkno.EnterStop = False
        Me.BCheckEditYeastarPopupOkno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditYeastarPopupOkno, "BCheckEditYeastarPopupOkno")
        Me.BCheckEditYeastarPopupOkno.Name = "BCheckEditYeastarPopupOkno"
        Me.BCheckEditYeastarPopupOkno.Properties.Caption = resources.GetString("BCheckEditYeastarPopupOkno.Properties.Caption")
        Me.BCheckEditYeastarPopupOkno.StyleController = Me.BLayoutControl1
        '
        'BDateEditYeastar
        '
        resources.ApplyResources(Me.BDateEditYeastar, "BDateEditYeastar")
        Me.BDateEditYeastar.EnterIndex = 0
        Me.BDateEditYeastar.EnterStop = False
        Me.BDateEditYeastar.HodnotaAutomatickyPamatat = False
        Me.BDateEditYeastar.Name = "BDateEditYeastar"
        Me.BDateEditYeastar.NoUpAndDown = True
        Me.BDateEditYeastar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditYeastar.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditYeastar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditYeastar.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditYeastar.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditYeastar.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditYeastar.StyleController = Me.BLayoutControl1
        '
        'BTextEditYeasterURL
        '
        Me.BTextEditYeasterURL.EnterIndex = 0
        Me.BTextEditYeasterURL.EnterStop = False
        Me.BTextEditYeasterURL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditYeasterURL, "BTextEditYeasterURL")
        Me.BTextEditYeasterURL.Name = "BTextEditYeasterURL"
        Me.BTextEditYeasterURL.NoUpAndDown = True
        Me.BTextEditYeasterURL.ReadOnlyKeepNormalColors = True
        Me.BTextEditYeasterURL.StyleController = Me.BLayoutControl1
        '
        'BTextEditYeasterPort
        '
        Me.BTextEditYeasterPort.EnterIndex = 0
        Me.BTextEditYeasterPort.EnterStop = False
        Me.BTextEditYeasterPort.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditYeasterPort, "BTextEditYeasterPort")
        Me.BTextEditYeasterPort.Name = "BTextEditYeasterPort"
        Me.BTextEditYeasterPort.NoUpAndDown = True
        Me.BTextEditYeasterPort.ReadOnlyKeepNormalColors = True
        Me.BTextEditYeasterPort.StyleController = Me.BLayoutControl1
        '
        'BTextEditYeasterMeno
        '
        Me.BTextEditYeasterMeno.EnterIndex = 0
        Me.BTextEditYeasterMeno.EnterStop = False
        Me.BTextEditYeasterMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditYeasterMeno, "BTextEditYeasterMeno")
        Me.BTextEditYeasterMeno.Name = "BTextEditYeasterMeno"
        Me.BTextEditYeasterMeno.NoUpAndDown = True
        Me.BTextEditYeasterMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditYeasterMeno.StyleController = Me.BLayoutControl1
        '
        'BTextEditYeasterHeslo
        '
        Me.BTextEditYeasterHeslo.EnterIndex = 0
        Me.BTextEditYeasterHeslo.EnterStop = False
        Me.BTextEditYeasterHeslo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditYeasterHeslo, "BTextEditYeasterHeslo")
        Me.BTextEditYeasterHeslo.Name = "BTextEditYeasterHeslo"
        Me.BTextEditYeasterHeslo.NoUpAndDown = True
        Me.BTextEditYeasterHeslo.ReadOnlyKeepNormalColors = True
        Me.BTextEditYeasterHeslo.StyleController = Me.BLayoutControl1
        '
        'BTextEditYeasterCdrURL
        '
        Me.BTextEditYeasterCdrURL.EnterIndex = 0
        Me.BTextEditYeasterCdrURL.EnterStop = False
        Me.BTextEditYeasterCdrURL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditYeasterCdrURL, "BTextEditYeasterCdrURL")
        Me.BTextEditYeasterCdrURL.Name = "BTextEditYeasterCdrURL"
        Me.BTextEditYeasterCdrURL.NoUpAndDown = True
        Me.BTextEditYeasterCdrURL.ReadOnlyKeepNormalColors = True
        Me.BTextEditYeasterCdrURL.StyleController = Me.BLayoutControl1
        '
        'BTextEditYeasterCdrPort
        '
        Me.BTextEditYeasterCdrPort.EnterIndex = 0
        Me.BTextEditYeasterCdrPort.EnterStop = False
        Me.BTextEditYeasterCdrPort.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditYeasterCdrPort, "BTextEditYeasterCdrPort")
        Me.BTextEditYeasterCdrPort.Name = "BTextEditYeasterCdrPort"
        Me.BTextEditYeasterCdrPort.NoUpAndDown = True
        Me.BTextEditYeasterCdrPort.ReadOnlyKeepNormalColors = True
        Me.BTextEditYeasterCdrPort.StyleController = Me.BLayoutControl1
        '
        'BTextEditYeasterCdrMeno
        '
        Me.BTextEditYeasterCdrMeno.EnterIndex = 0
        Me.BTextEditYeasterCdrMeno.EnterStop = False
        Me.BTextEditYeasterCdrMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditYeasterCdrMeno, "BTextEditYeasterCdrMeno")
        Me.BTextEditYeasterCdrMeno.Name = "BTextEditYeasterCdrMeno"
        Me.BTextEditYeasterCdrMeno.NoUpAndDown = True
        Me.BTextEditYeasterCdrMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditYeasterCdrMeno.StyleController = Me.BLayoutControl1
        '
        'BTextEditYeasterCdrHeslo
        '
        Me.BTextEditYeasterCdrHeslo.EnterIndex = 0
        Me.BTextEditYeasterCdrHeslo.EnterStop = False
        Me.BTextEditYeasterCdrHeslo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditYeasterCdrHeslo, "BTextEditYeasterCdrHeslo")
        Me.BTextEditYeasterCdrHeslo.Name = "BTextEditYeasterCdrHeslo"
        Me.BTextEditYeasterCdrHeslo.NoUpAndDown = True
        Me.BTextEditYeasterCdrHeslo.ReadOnlyKeepNormalColors = True
        Me.BTextEditYeasterCdrHeslo.StyleController = Me.BLayoutControl1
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
        'BImageComboBoxEditUstredne
        '
        Me.BImageComboBoxEditUstredne.EnterIndex = 0
        Me.BImageComboBoxEditUstredne.EnterStop = False
        Me.BImageComboBoxEditUstredne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditUstredne, "BImageComboBoxEditUstredne")
        Me.BImageComboBoxEditUstredne.Name = "BImageComboBoxEditUstredne"
        Me.BImageComboBoxEditUstredne.NoUpAndDown = True
        Me.BImageComboBoxEditUstredne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditUstredne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditUstredne.StyleController = Me.BLayoutControl1
        '
        'BTextEditPrihlasovacieMeno
        '
        Me.BTextEditPrihlasovacieMeno.EnterIndex = 0
        Me.BTextEditPrihlasovacieMeno.EnterMoveNextControl = True
        Me.BTextEditPrihlasovacieMeno.EnterStop = False
        Me.BTextEditPrihlasovacieMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrihlasovacieMeno, "BTextEditPrihlasovacieMeno")
        Me.BTextEditPrihlasovacieMeno.Name = "BTextEditPrihlasovacieMeno"
        Me.BTextEditPrihlasovacieMeno.NoUpAndDown = True
        Me.BTextEditPrihlasovacieMeno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPrihlasovacieMeno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPrihlasovacieMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrihlasovacieMeno.StyleController = Me.BLayoutControl1
        '
        'BTextEditXapiPort
        '
        Me.BTextEditXapiPort.EnterIndex = 0
        Me.BTextEditXapiPort.EnterMoveNextControl = True
        Me.BTextEditXapiPort.EnterStop = False
        Me.BTextEditXapiPort.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditXapiPort, "BTextEditXapiPort")
        Me.BTextEditXapiPort.Name = "BTextEditXapiPort"
        Me.BTextEditXapiPort.NoUpAndDown = True
        Me.BTextEditXapiPort.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditXapiPort.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditXapiPort.ReadOnlyKeepNormalColors = True
        Me.BTextEditXapiPort.StyleController = Me.BLayoutControl1
        '
        'BTextEditPrihlasovacieHeslo
        '
        Me.BTextEditPrihlasovacieHeslo.EnterIndex = 0
        Me.BTextEditPrihlasovacieHeslo.EnterMoveNextControl = True
        Me.BTextEditPrihlasovacieHeslo.EnterStop = False
        Me.BTextEditPrihlasovacieHeslo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrihlasovacieHeslo, "BTextEditPrihlasovacieHeslo")
        Me.BTextEditPrihlasovacieHeslo.Name = "BTextEditPrihlasovacieHeslo"
        Me.BTextEditPrihlasovacieHeslo.NoUpAndDown = True
        Me.BTextEditPrihlasovacieHeslo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPrihlasovacieHeslo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPrihlasovacieHeslo.Properties.UseSystemPasswordChar = True
        Me.BTextEditPrihlasovacieHeslo.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrihlasovacieHeslo.StyleController = Me.BLayoutControl1
        '
        'BButtonEditHistoriaAdresar
        '
        Me.BButtonEditHistoriaAdresar.EnterIndex = 0
        Me.BButtonEditHistoriaAdresar.EnterStop = False
        Me.BButtonEditHistoriaAdresar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditHistoriaAdresar, "BButtonEditHistoriaAdresar")
        Me.BButtonEditHistoriaAdresar.Name = "BButtonEditHistoriaAdresar"
        Me.BButtonEditHistoriaAdresar.NoUpAndDown = True
        resources.ApplyResources(EditorButtonImageOptions15, "EditorButtonImageOptions15")
        resources.ApplyResources(EditorButtonImageOptions16, "EditorButtonImageOptions16")
        Me.BButtonEditHistoriaAdresar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditHistoriaAdresar.Properties.Buttons1"), CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons5"), Boolean), EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, resources.GetString("BButtonEditHistoriaAdresar.Properties.Buttons6"), CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons7"), Object), CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons10"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditHistoriaAdresar.Properties.Buttons11"), CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons12"), Integer), CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons13"), Boolean), CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons14"), Boolean), CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons15"), Boolean), EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, resources.GetString("BButtonEditHistoriaAdresar.Properties.Buttons16"), CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons17"), Object), CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons18"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditHistoriaAdresar.Properties.Buttons19"), DevExpress.Utils.ToolTipAnchor))})
        Me.BButtonEditHistoriaAdresar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BButtonEditHistoriaAdresar.StyleController = Me.BLayoutControl1
        '
        'BButtonEditCestaVisualRecorder
        '
        Me.BButtonEditCestaVisualRecorder.EnterIndex = 0
        Me.BButtonEditCestaVisualRecorder.EnterStop = False
        Me.BButtonEditCestaVisualRecorder.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditCestaVisualRecorder, "BButtonEditCestaVisualRecorder")
        Me.BButtonEditCestaVisualRecorder.Name = "BButtonEditCestaVisualRecorder"
        Me.BButtonEditCestaVisualRecorder.NoUpAndDown = True
        Me.BButtonEditCestaVisualRecorder.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditCestaVisualRecorder.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCisloPoslednehoImportu
        '
        Me.BCalcEditCisloPoslednehoImportu.EnterIndex = 0
        Me.BCalcEditCisloPoslednehoImportu.EnterMoveNextControl = True
        Me.BCalcEditCisloPoslednehoImportu.EnterStop = False
        Me.BCalcEditCisloPoslednehoImportu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCisloPoslednehoImportu, "BCalcEditCisloPoslednehoImportu")
        Me.BCalcEditCisloPoslednehoImportu.Name = "BCalcEditCisloPoslednehoImportu"
        Me.BCalcEditCisloPoslednehoImportu.NemenitDisabledColor = False
        Me.BCalcEditCisloPoslednehoImportu.NezobrazovatKalkulacku = True
        Me.BCalcEditCisloPoslednehoImportu.NezobrazovatNulu = False
        Me.BCalcEditCisloPoslednehoImportu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCisloPoslednehoImportu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCisloPoslednehoImportu.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditCisloPoslednehoImportu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditCisloPoslednehoImportu.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditCisloPoslednehoImportu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditCisloPoslednehoImportu.Properties.Mask.EditMask = resources.GetString("BCalcEditCisloPoslednehoImportu.Properties.Mask.EditMask")
        Me.BCalcEditCisloPoslednehoImportu.Properties.Precision = 2
        Me.BCalcEditCisloPoslednehoImportu.StyleController = Me.BLayoutControl1
        Me.BCalcEditCisloPoslednehoImportu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditReverznyRezim
        '
        Me.BCheckEditReverznyRezim.EnterIndex = 0
        Me.BCheckEditReverznyRezim.EnterMoveNextControl = True
        Me.BCheckEditReverznyRezim.EnterStop = False
        Me.BCheckEditReverznyRezim.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditReverznyRezim, "BCheckEditReverznyRezim")
        Me.BCheckEditReverznyRezim.Name = "BCheckEditReverznyRezim"
        Me.BCheckEditReverznyRezim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditReverznyRezim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditReverznyRezim.Properties.Caption = resources.GetString("BCheckEditReverznyRezim.Properties.Caption")
        Me.BCheckEditReverznyRezim.StyleController = Me.BLayoutControl1
        '
        'BCheckEditLog
        '
        Me.BCheckEditLog.EnterIndex = 0
        Me.BCheckEditLog.EnterStop = False
        Me.BCheckEditLog.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditLog, "BCheckEditLog")
        Me.BCheckEditLog.Name = "BCheckEditLog"
        Me.BCheckEditLog.Properties.Caption = resources.GetString("BCheckEditLog.Properties.Caption")
        Me.BCheckEditLog.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPopupOkno
        '
        Me.BCheckEditPopupOkno.EnterIndex = 0
        Me.BCheckEditPopupOkno.EnterMoveNextControl = True
        Me.BCheckEditPopupOkno.EnterStop = False
        Me.BCheckEditPopupOkno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPopupOkno, "BCheckEditPopupOkno")
        Me.BCheckEditPopupOkno.Name = "BCheckEditPopupOkno"
        Me.BCheckEditPopupOkno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPopupOkno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPopupOkno.Properties.Caption = resources.GetString("BCheckEditPopupOkno.Properties.Caption")
        Me.BCheckEditPopupOkno.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOknoPoZlozeni
        '
        Me.BCheckEditOknoPoZlozeni.EnterIndex = 0
        Me.BCheckEditOknoPoZlozeni.EnterMoveNextControl = True
        Me.BCheckEditOknoPoZlozeni.EnterStop = False
        Me.BCheckEditOknoPoZlozeni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOknoPoZlozeni, "BCheckEditOknoPoZlozeni")
        Me.BCheckEditOknoPoZlozeni.Name = "BCheckEditOknoPoZlozeni"
        Me.BCheckEditOknoPoZlozeni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditOknoPoZlozeni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditOknoPoZlozeni.Properties.Caption = resources.GetString("BCheckEditOknoPoZlozeni.Properties.Caption")
        Me.BCheckEditOknoPoZlozeni.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZapisovatDoVykazu
        '
        Me.BCheckEditZapisovatDoVykazu.EnterIndex = 0
        Me.BCheckEditZapisovatDoVykazu.EnterMoveNextControl = True
        Me.BCheckEditZapisovatDoVykazu.EnterStop = False
        Me.BCheckEditZapisovatDoVykazu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZapisovatDoVykazu, "BCheckEditZapisovatDoVykazu")
        Me.BCheckEditZapisovatDoVykazu.Name = "BCheckEditZapisovatDoVykazu"
        Me.BCheckEditZapisovatDoVykazu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditZapisovatDoVykazu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZapisovatDoVykazu.Properties.Caption = resources.GetString("BCheckEditZapisovatDoVykazu.Properties.Caption")
        Me.BCheckEditZapisovatDoVykazu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSledovatZmeskaneHovory
        '
        Me.BCheckEditSledovatZmeskaneHovory.EnterIndex = 0
        Me.BCheckEditSledovatZmeskaneHovory.EnterMoveNextControl = True
        Me.BCheckEditSledovatZmeskaneHovory.EnterStop = False
        Me.BCheckEditSledovatZmeskaneHovory.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSledovatZmeskaneHovory, "BCheckEditSledovatZmeskaneHovory")
        Me.BCheckEditSledovatZmeskaneHovory.Name = "BCheckEditSledovatZmeskaneHovory"
        Me.BCheckEditSledovatZmeskaneHovory.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditSledovatZmeskaneHovory.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditSledovatZmeskaneHovory.Properties.Caption = resources.GetString("BCheckEditSledovatZmeskaneHovory.Properties.Caption")
        Me.BCheckEditSledovatZmeskaneHovory.StyleController = Me.BLayoutControl1
        '
        'BCalcEditRefreshInterval
        '
        Me.BCalcEditRefreshInterval.EnterIndex = 0
        Me.BCalcEditRefreshInterval.EnterMoveNextControl = True
        Me.BCalcEditRefreshInterval.EnterStop = False
        Me.BCalcEditRefreshInterval.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRefreshInterval, "BCalcEditRefreshInterval")
        Me.BCalcEditRefreshInterval.Name = "BCalcEditRefreshInterval"
        Me.BCalcEditRefreshInterval.NemenitDisabledColor = False
        Me.BCalcEditRefreshInterval.NezobrazovatKalkulacku = True
        Me.BCalcEditRefreshInterval.NezobrazovatNulu = False
        Me.BCalcEditRefreshInterval.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRefreshInterval.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRefreshInterval.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRefreshInterval.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRefreshInterval.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRefreshInterval.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRefreshInterval.Properties.MaskSettings.Set("mask", "###,###,###.##")
        Me.BCalcEditRefreshInterval.Properties.Precision = 2
        Me.BCalcEditRefreshInterval.StyleController = Me.BLayoutControl1
        Me.BCalcEditRefreshInterval.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BTextEditDaktelaNazovInstancie
        '
        Me.BTextEditDaktelaNazovInstancie.EnterIndex = 0
        Me.BTextEditDaktelaNazovInstancie.EnterStop = False
        Me.BTextEditDaktelaNazovInstancie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDaktelaNazovInstancie, "BTextEditDaktelaNazovInstancie")
        Me.BTextEditDaktelaNazovInstancie.Name = "BTextEditDaktelaNazovInstancie"
        Me.BTextEditDaktelaNazovInstancie.NoUpAndDown = True
        Me.BTextEditDaktelaNazovInstancie.ReadOnlyKeepNormalColors = True
        Me.BTextEditDaktelaNazovInstancie.StyleController = Me.BLayoutControl1
        '
        'BTextEditDaktelaAccessToken
        '
        Me.BTextEditDaktelaAccessToken.EnterIndex = 0
        Me.BTextEditDaktelaAccessToken.EnterStop = False
        Me.BTextEditDaktelaAccessToken.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDaktelaAccessToken, "BTextEditDaktelaAccessToken")
        Me.BTextEditDaktelaAccessToken.Name = "BTextEditDaktelaAccessToken"
        Me.BTextEditDaktelaAccessToken.NoUpAndDown = True
        Me.BTextEditDaktelaAccessToken.ReadOnlyKeepNormalColors = True
        Me.BTextEditDaktelaAccessToken.StyleController = Me.BLayoutControl1
        '
        'BTextEditDaktelaMeno
        '
        Me.BTextEditDaktelaMeno.EnterIndex = 0
        Me.BTextEditDaktelaMeno.EnterStop = False
        Me.BTextEditDaktelaMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDaktelaMeno, "BTextEditDaktelaMeno")
        Me.BTextEditDaktelaMeno.Name = "BTextEditDaktelaMeno"
        Me.BTextEditDaktelaMeno.NoUpAndDown = True
        Me.BTextEditDaktelaMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditDaktelaMeno.StyleController = Me.BLayoutControl1
        '
        'BTextEditDaktelaHeslo
        '
        Me.BTextEditDaktelaHeslo.EnterIndex = 0
        Me.BTextEditDaktelaHeslo.EnterStop = False
        Me.BTextEditDaktelaHeslo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDaktelaHeslo, "BTextEditDaktelaHeslo")
        Me.BTextEditDaktelaHeslo.Name = "BTextEditDaktelaHeslo"
        Me.BTextEditDaktelaHeslo.NoUpAndDown = True
        Me.BTextEditDaktelaHeslo.ReadOnlyKeepNormalColors = True
        Me.BTextEditDaktelaHeslo.StyleController = Me.BLayoutControl1
        '
        'BTextEditDaktelaTestTelCislo
        '
        Me.BTextEditDaktelaTestTelCislo.EnterIndex = 0
        Me.BTextEditDaktelaTestTelCislo.EnterStop = False
        Me.BTextEditDaktelaTestTelCislo.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditDaktelaTestTelCislo, "BTextEditDaktelaTestTelCislo")
        Me.BTextEditDaktelaTestTelCislo.Name = "BTextEditDaktelaTestTelCislo"
        Me.BTextEditDaktelaTestTelCislo.NoUpAndDown = True
        Me.BTextEditDaktelaTestTelCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditDaktelaTestTelCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditDaktelaTestTextSpravy
        '
        Me.BTextEditDaktelaTestTextSpravy.EnterIndex = 0
        Me.BTextEditDaktelaTestTextSpravy.EnterStop = False
        Me.BTextEditDaktelaTestTextSpravy.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditDaktelaTestTextSpravy, "BTextEditDaktelaTestTextSpravy")
        Me.BTextEditDaktelaTestTextSpravy.Name = "BTextEditDaktelaTestTextSpravy"
        Me.BTextEditDaktelaTestTextSpravy.NoUpAndDown = True
        Me.BTextEditDaktelaTestTextSpravy.ReadOnlyKeepNormalColors = True
        Me.BTextEditDaktelaTestTextSpravy.StyleController = Me.BLayoutControl1
        '
        'btnDaktelaTestOdoslatSMS
        '
        Me.btnDaktelaTestOdoslatSMS.EnterIndex = 0
        Me.btnDaktelaTestOdoslatSMS.EnterMoveNextControl = False
        Me.btnDaktelaTestOdoslatSMS.EnterStop = False
        resources.ApplyResources(Me.btnDaktelaTestOdoslatSMS, "btnDaktelaTestOdoslatSMS")
        Me.btnDaktelaTestOdoslatSMS.Name = "btnDaktelaTestOdoslatSMS"
        Me.btnDaktelaTestOdoslatSMS.PaintDisabledAsEnabled = False
        Me.btnDaktelaTestOdoslatSMS.StyleController = Me.BLayoutControl1
        '
        'btnDaktelaTestPripojenia
        '
        Me.btnDaktelaTestPripojenia.EnterIndex = 0
        Me.btnDaktelaTestPripojenia.EnterMoveNextControl = False
        Me.btnDaktelaTestPripojenia.EnterStop = False
        resources.ApplyResources(Me.btnDaktelaTestPripojenia, "btnDaktelaTestPripojenia")
        Me.btnDaktelaTestPripojenia.Name = "btnDaktelaTestPripojenia"
        Me.btnDaktelaTestPripojenia.PaintDisabledAsEnabled = False
        Me.btnDaktelaTestPripojenia.StyleController = Me.BLayoutControl1
        '
        'BDateEditDaktelaLogDetailDatum
        '
        resources.ApplyResources(Me.BDateEditDaktelaLogDetailDatum, "BDateEditDaktelaLogDetailDatum")
        Me.BDateEditDaktelaLogDetailDatum.EnterIndex = 0
        Me.BDateEditDaktelaLogDetailDatum.EnterStop = False
        Me.BDateEditDaktelaLogDetailDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDaktelaLogDetailDatum.Name = "BDateEditDaktelaLogDetailDatum"
        Me.BDateEditDaktelaLogDetailDatum.NoUpAndDown = True
        Me.BDateEditDaktelaLogDetailDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDaktelaLogDetailDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDaktelaLogDetailDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDaktelaLogDetailDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDaktelaLogDetailDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDaktelaLogDetailDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDaktelaLogDetailDatum.StyleController = Me.BLayoutControl1
        '
        'btnDaktelaLogDetailDatum
        '
        Me.btnDaktelaLogDetailDatum.EnterIndex = 0
        Me.btnDaktelaLogDetailDatum.EnterMoveNextControl = False
        Me.btnDaktelaLogDetailDatum.EnterStop = False
        resources.ApplyResources(Me.btnDaktelaLogDetailDatum, "btnDaktelaLogDetailDatum")
        Me.btnDaktelaLogDetailDatum.Name = "btnDaktelaLogDetailDatum"
        Me.btnDaktelaLogDetailDatum.PaintDisabledAsEnabled = False
        Me.btnDaktelaLogDetailDatum.StyleController = Me.BLayoutControl1
        '
        'btnDaktelaLogSMS
        '
        Me.btnDaktelaLogSMS.EnterIndex = 0
        Me.btnDaktelaLogSMS.EnterMoveNextControl = False
        Me.btnDaktelaLogSMS.EnterStop = False
        resources.ApplyResources(Me.btnDaktelaLogSMS, "btnDaktelaLogSMS")
        Me.btnDaktelaLogSMS.Name = "btnDaktelaLogSMS"
        Me.btnDaktelaLogSMS.PaintDisabledAsEnabled = False
        Me.btnDaktelaLogSMS.StyleController = Me.BLayoutControl1
        '
        'BTextEditXapiServer
        '
        Me.BTextEditXapiServer.EnterIndex = 0
        Me.BTextEditXapiServer.EnterMoveNextControl = True
        Me.BTextEditXapiServer.EnterStop = False
        Me.BTextEditXapiServer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditXapiServer, "BTextEditXapiServer")
        Me.BTextEditXapiServer.Name = "BTextEditXapiServer"
        Me.BTextEditXapiServer.NoUpAndDown = True
        Me.BTextEditXapiServer.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditXapiServer.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditXapiServer.ReadOnlyKeepNormalColors = True
        Me.BTextEditXapiServer.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleSeparator1, Me.BTabbedGroup1, Me.BLayoutControlItemUstredne, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(581, 524)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(561, 1)
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 35)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroupYeaster
        Me.BTabbedGroup1.Size = New System.Drawing.Size(561, 469)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroupXapi, Me.BLayoutControlGroupDaktela, Me.BLayoutControlGroupYeaster})
        '
        'BLayoutControlGroupDaktela
        '
        Me.BLayoutControlGroupDaktela.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem3, Me.BEmptySpaceItem9, Me.layDaktelaNazovInstancie, Me.layDaktelaAccessToken, Me.layDaktelaMenoPouzivatela, Me.layDaktelaHesloPouzivatela, Me.SimpleLabelItem4, Me.BEmptySpaceItem10, Me.BEmptySpaceItem12, Me.layDaktelaTestTelCislo, Me.layDaktelaTestTextSpravy, Me.BLayoutControlItem4, Me.BLayoutControlItem3, Me.BEmptySpaceItem11, Me.SimpleLabelItem5, Me.layDaktelaLogDetailDatum, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BEmptySpaceItem3, Me.SimpleSeparator3, Me.SimpleSeparator4})
        Me.BLayoutControlGroupDaktela.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroupDaktela.Name = "BLayoutControlGroupDaktela"
        Me.BLayoutControlGroupDaktela.Size = New System.Drawing.Size(537, 422)
        resources.ApplyResources(Me.BLayoutControlGroupDaktela, "BLayoutControlGroupDaktela")
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(537, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(170, 13)
        '
        'BEmptySpaceItem9
        '
        Me.BEmptySpaceItem9.Location = New System.Drawing.Point(299, 17)
        Me.BEmptySpaceItem9.Name = "BEmptySpaceItem9"
        Me.BEmptySpaceItem9.Size = New System.Drawing.Size(238, 48)
        '
        'layDaktelaNazovInstancie
        '
        Me.layDaktelaNazovInstancie.Control = Me.BTextEditDaktelaNazovInstancie
        Me.layDaktelaNazovInstancie.Location = New System.Drawing.Point(0, 17)
        Me.layDaktelaNazovInstancie.Name = "layDaktelaNazovInstancie"
        Me.layDaktelaNazovInstancie.Size = New System.Drawing.Size(299, 24)
        resources.ApplyResources(Me.layDaktelaNazovInstancie, "layDaktelaNazovInstancie")
        Me.layDaktelaNazovInstancie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDaktelaNazovInstancie.TextSize = New System.Drawing.Size(120, 13)
        Me.layDaktelaNazovInstancie.TextToControlDistance = 5
        '
        'layDaktelaAccessToken
        '
        Me.layDaktelaAccessToken.Control = Me.BTextEditDaktelaAccessToken
        resources.ApplyResources(Me.layDaktelaAccessToken, "layDaktelaAccessToken")
        Me.layDaktelaAccessToken.Location = New System.Drawing.Point(0, 41)
        Me.layDaktelaAccessToken.Name = "layDaktelaAccessToken"
        Me.layDaktelaAccessToken.Size = New System.Drawing.Size(299, 24)
        Me.layDaktelaAccessToken.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDaktelaAccessToken.TextSize = New System.Drawing.Size(120, 13)
        Me.layDaktelaAccessToken.TextToControlDistance = 5
        '
        'layDaktelaMenoPouzivatela
        '
        Me.layDaktelaMenoPouzivatela.Control = Me.BTextEditDaktelaMeno
        Me.layDaktelaMenoPouzivatela.Location = New System.Drawing.Point(0, 65)
        Me.layDaktelaMenoPouzivatela.Name = "layDaktelaMenoPouzivatela"
        Me.layDaktelaMenoPouzivatela.Size = New System.Drawing.Size(299, 24)
        resources.ApplyResources(Me.layDaktelaMenoPouzivatela, "layDaktelaMenoPouzivatela")
        Me.layDaktelaMenoPouzivatela.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDaktelaMenoPouzivatela.TextSize = New System.Drawing.Size(120, 13)
        Me.layDaktelaMenoPouzivatela.TextToControlDistance = 5
        '
        'layDaktelaHesloPouzivatela
        '
        Me.layDaktelaHesloPouzivatela.Control = Me.BTextEditDaktelaHeslo
        Me.layDaktelaHesloPouzivatela.Location = New System.Drawing.Point(299, 65)
        Me.layDaktelaHesloPouzivatela.Name = "layDaktelaHesloPouzivatela"
        Me.layDaktelaHesloPouzivatela.Size = New System.Drawing.Size(238, 24)
        resources.ApplyResources(Me.layDaktelaHesloPouzivatela, "layDaktelaHesloPouzivatela")
        Me.layDaktelaHesloPouzivatela.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDaktelaHesloPouzivatela.TextSize = New System.Drawing.Size(50, 13)
        Me.layDaktelaHesloPouzivatela.TextToControlDistance = 5
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 103)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(537, 17)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(132, 13)
        '
        'BEmptySpaceItem10
        '
        Me.BEmptySpaceItem10.Location = New System.Drawing.Point(0, 89)
        Me.BEmptySpaceItem10.Name = "BEmptySpaceItem10"
        Me.BEmptySpaceItem10.Size = New System.Drawing.Size(537, 13)
        '
        'BEmptySpaceItem12
        '
        Me.BEmptySpaceItem12.Location = New System.Drawing.Point(0, 146)
        Me.BEmptySpaceItem12.Name = "BEmptySpaceItem12"
        Me.BEmptySpaceItem12.Size = New System.Drawing.Size(264, 48)
        '
        'layDaktelaTestTelCislo
        '
        Me.layDaktelaTestTelCislo.Control = Me.BTextEditDaktelaTestTelCislo
        resources.ApplyResources(Me.layDaktelaTestTelCislo, "layDaktelaTestTelCislo")
        Me.layDaktelaTestTelCislo.Location = New System.Drawing.Point(264, 120)
        Me.layDaktelaTestTelCislo.Name = "layDaktelaTestTelCislo"
        Me.layDaktelaTestTelCislo.Size = New System.Drawing.Size(273, 24)
        Me.layDaktelaTestTelCislo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDaktelaTestTelCislo.TextSize = New System.Drawing.Size(80, 13)
        Me.layDaktelaTestTelCislo.TextToControlDistance = 5
        '
        'layDaktelaTestTextSpravy
        '
        Me.layDaktelaTestTextSpravy.Control = Me.BTextEditDaktelaTestTextSpravy
        Me.layDaktelaTestTextSpravy.Location = New System.Drawing.Point(264, 144)
        Me.layDaktelaTestTextSpravy.Name = "layDaktelaTestTextSpravy"
        Me.layDaktelaTestTextSpravy.Size = New System.Drawing.Size(273, 24)
        resources.ApplyResources(Me.layDaktelaTestTextSpravy, "layDaktelaTestTextSpravy")
        Me.layDaktelaTestTextSpravy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDaktelaTestTextSpravy.TextSize = New System.Drawing.Size(80, 13)
        Me.layDaktelaTestTextSpravy.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.btnDaktelaTestOdoslatSMS
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(264, 168)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(273, 26)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.btnDaktelaTestPripojenia
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(264, 26)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BEmptySpaceItem11
        '
        Me.BEmptySpaceItem11.Location = New System.Drawing.Point(0, 194)
        Me.BEmptySpaceItem11.Name = "BEmptySpaceItem11"
        Me.BEmptySpaceItem11.Size = New System.Drawing.Size(537, 49)
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem5.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 244)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(537, 17)
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(181, 13)
        '
        'layDaktelaLogDetailDatum
        '
        Me.layDaktelaLogDetailDatum.Control = Me.BDateEditDaktelaLogDetailDatum
        Me.layDaktelaLogDetailDatum.Location = New System.Drawing.Point(0, 261)
        Me.layDaktelaLogDetailDatum.Name = "layDaktelaLogDetailDatum"
        Me.layDaktelaLogDetailDatum.Size = New System.Drawing.Size(267, 26)
        resources.ApplyResources(Me.layDaktelaLogDetailDatum, "layDaktelaLogDetailDatum")
        Me.layDaktelaLogDetailDatum.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDaktelaLogDetailDatum.TextSize = New System.Drawing.Size(80, 13)
        Me.layDaktelaLogDetailDatum.TextToControlDistance = 5
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.btnDaktelaLogDetailDatum
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(267, 261)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(270, 26)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.btnDaktelaLogSMS
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 287)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(537, 26)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 313)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(537, 109)
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.Location = New System.Drawing.Point(0, 102)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(537, 1)
        '
        'SimpleSeparator4
        '
        Me.SimpleSeparator4.Location = New System.Drawing.Point(0, 243)
        Me.SimpleSeparator4.Name = "SimpleSeparator4"
        Me.SimpleSeparator4.Size = New System.Drawing.Size(537, 1)
        '
        'BLayoutControlGroupXapi
        '
        Me.BLayoutControlGroupXapi.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem18, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.BLayoutControlItemCestaVisualRecorder, Me.LayoutControlItem20, Me.LayoutControlItem9, Me.BLayoutControlItemLog, Me.SimpleLabelItem2, Me.BEmptySpaceItem2, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem1, Me.LayoutControlItem12, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.BEmptySpaceItem1, Me.SimpleSeparator2})
        Me.BLayoutControlGroupXapi.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroupXapi.Name = "BLayoutControlGroupXapi"
        Me.BLayoutControlGroupXapi.Size = New System.Drawing.Size(537, 422)
        resources.ApplyResources(Me.BLayoutControlGroupXapi, "BLayoutControlGroupXapi")
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(537, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(153, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditXapiServer
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(299, 24)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditPrihlasovacieMeno
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(299, 24)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEditXapiPort
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(299, 17)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(238, 24)
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(50, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditPrihlasovacieHeslo
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(299, 41)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(238, 24)
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(50, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BButtonEditHistoriaAdresar
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(537, 24)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'BLayoutControlItemCestaVisualRecorder
        '
        Me.BLayoutControlItemCestaVisualRecorder.Control = Me.BButtonEditCestaVisualRecorder
        Me.BLayoutControlItemCestaVisualRecorder.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItemCestaVisualRecorder.Name = "BLayoutControlItemCestaVisualRecorder"
        Me.BLayoutControlItemCestaVisualRecorder.Size = New System.Drawing.Size(537, 24)
        resources.ApplyResources(Me.BLayoutControlItemCestaVisualRecorder, "BLayoutControlItemCestaVisualRecorder")
        Me.BLayoutControlItemCestaVisualRecorder.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemCestaVisualRecorder.TextSize = New System.Drawing.Size(120, 13)
        Me.BLayoutControlItemCestaVisualRecorder.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCalcEditCisloPoslednehoImportu
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 113)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(267, 24)
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditReverznyRezim
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(267, 113)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(140, 24)
        Me.LayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItemLog
        '
        Me.BLayoutControlItemLog.Control = Me.BCheckEditLog
        Me.BLayoutControlItemLog.Location = New System.Drawing.Point(407, 113)
        Me.BLayoutControlItemLog.Name = "BLayoutControlItemLog"
        Me.BLayoutControlItemLog.Size = New System.Drawing.Size(130, 24)
        Me.BLayoutControlItemLog.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 193)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(537, 17)
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(164, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 137)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(537, 55)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditPopupOkno
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 210)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(537, 24)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditOknoPoZlozeni
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 234)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(537, 24)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditZapisovatDoVykazu
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 258)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(537, 24)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCheckEditSledovatZmeskaneHovory
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 282)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(537, 24)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCalcEditRefreshInterval
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 306)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(267, 24)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLabel1
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(267, 306)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(270, 24)
        Me.LayoutControlItem16.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 330)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(537, 92)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 192)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(537, 1)
        '
        'BLayoutControlGroupYeaster
        '
        resources.ApplyResources(Me.BLayoutControlGroupYeaster, "BLayoutControlGroupYeaster")
        Me.BLayoutControlGroupYeaster.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BEmptySpaceItem5, Me.SimpleLabelItem6, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.SimpleLabelItem7, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BEmptySpaceItem8, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BEmptySpaceItem7, Me.SimpleLabelItem8, Me.BLayoutControlItem15, Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.BLayoutControlItem18, Me.BEmptySpaceItem4, Me.BEmptySpaceItem13, Me.SimpleSeparator5, Me.SimpleSeparator6, Me.BLayoutControlItem19, Me.BLayoutControlItem20})
        Me.BLayoutControlGroupYeaster.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroupYeaster.Name = "BLayoutControlGroupYeaster"
        Me.BLayoutControlGroupYeaster.Size = New System.Drawing.Size(537, 422)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 68)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(537, 21)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem6, "SimpleLabelItem6")
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem6.MinSize = New System.Drawing.Size(148, 17)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(537, 20)
        Me.SimpleLabelItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(170, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTextEditYeasterURL
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 20)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(299, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(120, 13)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTextEditYeasterPort
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(299, 20)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(238, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(50, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BTextEditYeasterMeno
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 44)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(299, 24)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(120, 13)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BTextEditYeasterHeslo
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(299, 44)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(238, 24)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(50, 13)
        Me.BLayoutControlItem8.TextToControlDistance = 5
        '
        'SimpleLabelItem7
        '
        Me.SimpleLabelItem7.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem7.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem7.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem7, "SimpleLabelItem7")
        Me.SimpleLabelItem7.Location = New System.Drawing.Point(0, 90)
        Me.SimpleLabelItem7.Name = "SimpleLabelItem7"
        Me.SimpleLabelItem7.Size = New System.Drawing.Size(537, 17)
        Me.SimpleLabelItem7.TextSize = New System.Drawing.Size(181, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BTextEditYeasterCdrURL
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 107)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(299, 24)
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(120, 13)
        Me.BLayoutControlItem9.TextToControlDistance = 5
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BTextEditYeasterCdrPort
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(299, 107)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(238, 24)
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(50, 13)
        Me.BLayoutControlItem10.TextToControlDistance = 5
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BTextEditYeasterCdrMeno
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 131)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(299, 24)
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        Me.BLayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(120, 13)
        Me.BLayoutControlItem11.TextToControlDistance = 5
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BTextEditYeasterCdrHeslo
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(299, 131)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(238, 24)
        resources.ApplyResources(Me.BLayoutControlItem12, "BLayoutControlItem12")
        Me.BLayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(50, 13)
        Me.BLayoutControlItem12.TextToControlDistance = 5
        '
        'BEmptySpaceItem8
        '
        Me.BEmptySpaceItem8.Location = New System.Drawing.Point(0, 179)
        Me.BEmptySpaceItem8.Name = "BEmptySpaceItem8"
        Me.BEmptySpaceItem8.Size = New System.Drawing.Size(299, 26)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BSimpleButton1
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(299, 179)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(238, 26)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BDateEditYeastar
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 155)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(299, 24)
        resources.ApplyResources(Me.BLayoutControlItem14, "BLayoutControlItem14")
        Me.BLayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(120, 13)
        Me.BLayoutControlItem14.TextToControlDistance = 5
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(299, 155)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(238, 24)
        '
        'SimpleLabelItem8
        '
        Me.SimpleLabelItem8.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem8.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem8.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem8.Location = New System.Drawing.Point(0, 268)
        Me.SimpleLabelItem8.Name = "SimpleLabelItem8"
        Me.SimpleLabelItem8.Size = New System.Drawing.Size(537, 17)
        resources.ApplyResources(Me.SimpleLabelItem8, "SimpleLabelItem8")
        Me.SimpleLabelItem8.TextSize = New System.Drawing.Size(181, 13)
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BCheckEditYeastarPopupOkno
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 285)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(537, 24)
        Me.BLayoutControlItem15.TextVisible = False
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BCheckEditYeastarOknoPoZlozeni
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 309)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(537, 24)
        Me.BLayoutControlItem16.TextVisible = False
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BCheckEditYeastarZapisovatDoVykazu
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 333)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(537, 24)
        Me.BLayoutControlItem17.TextVisible = False
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BCheckEditYeastarSledovatZmeskaneHovory
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(0, 357)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(537, 24)
        Me.BLayoutControlItem18.TextVisible = False
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(0, 205)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(537, 62)
        '
        'BEmptySpaceItem13
        '
        Me.BEmptySpaceItem13.Location = New System.Drawing.Point(0, 405)
        Me.BEmptySpaceItem13.Name = "BEmptySpaceItem13"
        Me.BEmptySpaceItem13.Size = New System.Drawing.Size(537, 17)
        '
        'SimpleSeparator5
        '
        Me.SimpleSeparator5.Location = New System.Drawing.Point(0, 89)
        Me.SimpleSeparator5.Name = "SimpleSeparator5"
        Me.SimpleSeparator5.Size = New System.Drawing.Size(537, 1)
        '
        'SimpleSeparator6
        '
        Me.SimpleSeparator6.Location = New System.Drawing.Point(0, 267)
        Me.SimpleSeparator6.Name = "SimpleSeparator6"
        Me.SimpleSeparator6.Size = New System.Drawing.Size(537, 1)
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BCalcEditYeastarRefreshInterval
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(0, 381)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(317, 24)
        resources.ApplyResources(Me.BLayoutControlItem19, "BLayoutControlItem19")
        Me.BLayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(153, 13)
        Me.BLayoutControlItem19.TextToControlDistance = 5
        '
        'BLayoutControlItem20
        '
        Me.BLayoutControlItem20.Control = Me.BLabelControl1
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(317, 381)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(220, 24)
        Me.BLayoutControlItem20.TextVisible = False
        '
        'BLayoutControlItemUstredne
        '
        Me.BLayoutControlItemUstredne.Control = Me.BImageComboBoxEditUstredne
        Me.BLayoutControlItemUstredne.Location = New System.Drawing.Point(0, 1)
        Me.BLayoutControlItemUstredne.Name = "BLayoutControlItemUstredne"
        Me.BLayoutControlItemUstredne.Size = New System.Drawing.Size(561, 24)
        resources.ApplyResources(Me.BLayoutControlItemUstredne, "BLayoutControlItemUstredne")
        Me.BLayoutControlItemUstredne.TextSize = New System.Drawing.Size(181, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 25)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(561, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditPrihlasovacieMeno
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem2"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(520, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditPrihlasovacieHeslo
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem2"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(520, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BButtonEditHistoriaAdresar
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem1"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditRefreshInterval
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(398, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem7"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(116, 30)
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditXapiPort
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(257, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem4"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(257, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCalcEditCisloPoslednehoImportu
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(398, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem7"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(116, 30)
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(51, 13)
        '
        'parCrmXapi
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parCrmXapi"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditYeastarRefreshInterval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditYeastarSledovatZmeskaneHovory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditYeastarZapisovatDoVykazu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditYeastarOknoPoZlozeni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditYeastarPopupOkno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditYeastar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditYeastar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditYeasterURL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditYeasterPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditYeasterMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditYeasterHeslo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditYeasterCdrURL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditYeasterCdrPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditYeasterCdrMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditYeasterCdrHeslo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditUstredne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPrihlasovacieMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditXapiPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPrihlasovacieHeslo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditHistoriaAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditCestaVisualRecorder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCisloPoslednehoImportu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditReverznyRezim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPopupOkno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOknoPoZlozeni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZapisovatDoVykazu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSledovatZmeskaneHovory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRefreshInterval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDaktelaNazovInstancie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDaktelaAccessToken.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDaktelaMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDaktelaHeslo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDaktelaTestTelCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDaktelaTestTextSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDaktelaLogDetailDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDaktelaLogDetailDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditXapiServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupDaktela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDaktelaNazovInstancie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDaktelaAccessToken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDaktelaMenoPouzivatela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDaktelaHesloPouzivatela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDaktelaTestTelCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDaktelaTestTextSpravy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDaktelaLogDetailDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupXapi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCestaVisualRecorder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupYeaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUstredne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
