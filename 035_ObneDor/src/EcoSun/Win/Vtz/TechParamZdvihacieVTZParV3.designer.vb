Namespace EcoSun.Win.Vtz
Partial Class TechParamZdvihacieVTZParV3
    Inherits ObneDor.Fw.Win.bPanelData

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControlTechParamZdvihacieVTZ = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditObmedzovacR = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDrevnyUzaver = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditZachytavace = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNarazniky = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMeraciePristroje = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRozvodovaSustava = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSachta = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNosneProstriedky = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditRychlostZdvihu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRychlostMacky = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRychlostZeriava = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPocetStanicNakladisk = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditMaxVykonVozika = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditDruhTrakcieVozika = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditPalivoVozika = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditTypVozika = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDruhVozika = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditVaha = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDlzka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditTrieda = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditRoztecClankovRetaze = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSirkaClankovRetaze = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHrubkaClankovRetaze = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetDrotovPramenov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPriemer = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoDruhViazaciehoProstriedku = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BImageComboBoxEditTypViazaciehoProstriedku = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditVyskaOtvoruBrany = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSirkaOtvoruBrany = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditZdvihPohon = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditZdvihOvladanie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditRozpatieVylozenie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMenovitaRychlost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZdvih = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZdvihNosnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlTechParamZdvihacieVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlTechParamZdvihacieVTZ.SuspendLayout()
        CType(Me.BTextEditObmedzovacR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDrevnyUzaver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZachytavace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNarazniky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMeraciePristroje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRozvodovaSustava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSachta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNosneProstriedky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRychlostZdvihu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRychlostMacky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRychlostZeriava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocetStanicNakladisk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMaxVykonVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhTrakcieVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPalivoVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDruhVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVaha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDlzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTrieda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRoztecClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSirkaClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHrubkaClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetDrotovPramenov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPriemer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhViazaciehoProstriedku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypViazaciehoProstriedku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVyskaOtvoruBrany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSirkaOtvoruBrany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZdvihPohon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZdvihOvladanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRozpatieVylozenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMenovitaRychlost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZdvih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZdvihNosnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlTechParamZdvihacieVTZ
        '
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BTextEditObmedzovacR)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BTextEditDrevnyUzaver)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BTextEditZachytavace)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BTextEditNarazniky)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BTextEditMeraciePristroje)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BTextEditRozvodovaSustava)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BTextEditSachta)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BTextEditNosneProstriedky)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditRychlostZdvihu)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditRychlostMacky)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditRychlostZeriava)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BTextEditPocetStanicNakladisk)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditMaxVykonVozika)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BImageComboBoxEditDruhTrakcieVozika)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BImageComboBoxEditPalivoVozika)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BTextEditTypVozika)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BTextEditDruhVozika)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditVaha)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditDlzka)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BTextEditTrieda)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditRoztecClankovRetaze)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditSirkaClankovRetaze)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditHrubkaClankovRetaze)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditPocetDrotovPramenov)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditPriemer)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BLookUpEditXnoDruhViazaciehoProstriedku)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BImageComboBoxEditTypViazaciehoProstriedku)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditVyskaOtvoruBrany)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditSirkaOtvoruBrany)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BTextEditZdvihPohon)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BTextEditZdvihOvladanie)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditRozpatieVylozenie)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditMenovitaRychlost)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditZdvih)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.BCalcEditZdvihNosnost)
        Me.BLayoutControlTechParamZdvihacieVTZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlTechParamZdvihacieVTZ.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlTechParamZdvihacieVTZ.Name = "BLayoutControlTechParamZdvihacieVTZ"
        Me.BLayoutControlTechParamZdvihacieVTZ.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1115, 0, 650, 400)
        Me.BLayoutControlTechParamZdvihacieVTZ.Root = Me.LayoutControlGroup1
        Me.BLayoutControlTechParamZdvihacieVTZ.Size = New System.Drawing.Size(800, 190)
        Me.BLayoutControlTechParamZdvihacieVTZ.TabIndex = 0
        Me.BLayoutControlTechParamZdvihacieVTZ.Text = "BLayoutControl1"
        Me.BLayoutControlTechParamZdvihacieVTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditObmedzovacR
        '
        Me.BTextEditObmedzovacR.EnterIndex = 0
        Me.BTextEditObmedzovacR.EnterStop = False
        Me.BTextEditObmedzovacR.HodnotaAutomatickyPamatat = False
        Me.BTextEditObmedzovacR.Location = New System.Drawing.Point(147, 143)
        Me.BTextEditObmedzovacR.Name = "BTextEditObmedzovacR"
        Me.BTextEditObmedzovacR.NoUpAndDown = True
        Me.BTextEditObmedzovacR.ReadOnlyKeepNormalColors = True
        Me.BTextEditObmedzovacR.Size = New System.Drawing.Size(231, 20)
        Me.BTextEditObmedzovacR.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BTextEditObmedzovacR.TabIndex = 38
        '
        'BTextEditDrevnyUzaver
        '
        Me.BTextEditDrevnyUzaver.EnterIndex = 0
        Me.BTextEditDrevnyUzaver.EnterStop = False
        Me.BTextEditDrevnyUzaver.HodnotaAutomatickyPamatat = False
        Me.BTextEditDrevnyUzaver.Location = New System.Drawing.Point(515, 119)
        Me.BTextEditDrevnyUzaver.Name = "BTextEditDrevnyUzaver"
        Me.BTextEditDrevnyUzaver.NoUpAndDown = True
        Me.BTextEditDrevnyUzaver.ReadOnlyKeepNormalColors = True
        Me.BTextEditDrevnyUzaver.Size = New System.Drawing.Size(261, 20)
        Me.BTextEditDrevnyUzaver.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BTextEditDrevnyUzaver.TabIndex = 37
        '
        'BTextEditZachytavace
        '
        Me.BTextEditZachytavace.EnterIndex = 0
        Me.BTextEditZachytavace.EnterStop = False
        Me.BTextEditZachytavace.HodnotaAutomatickyPamatat = False
        Me.BTextEditZachytavace.Location = New System.Drawing.Point(515, 95)
        Me.BTextEditZachytavace.Name = "BTextEditZachytavace"
        Me.BTextEditZachytavace.NoUpAndDown = True
        Me.BTextEditZachytavace.ReadOnlyKeepNormalColors = True
        Me.BTextEditZachytavace.Size = New System.Drawing.Size(261, 20)
        Me.BTextEditZachytavace.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BTextEditZachytavace.TabIndex = 36
        '
        'BTextEditNarazniky
        '
        Me.BTextEditNarazniky.EnterIndex = 0
        Me.BTextEditNarazniky.EnterStop = False
        Me.BTextEditNarazniky.HodnotaAutomatickyPamatat = False
        Me.BTextEditNarazniky.Location = New System.Drawing.Point(147, 119)
        Me.BTextEditNarazniky.Name = "BTextEditNarazniky"
        Me.BTextEditNarazniky.NoUpAndDown = True
        Me.BTextEditNarazniky.ReadOnlyKeepNormalColors = True
        Me.BTextEditNarazniky.Size = New System.Drawing.Size(231, 20)
        Me.BTextEditNarazniky.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BTextEditNarazniky.TabIndex = 35
        '
        'BTextEditMeraciePristroje
        '
        Me.BTextEditMeraciePristroje.EnterIndex = 0
        Me.BTextEditMeraciePristroje.EnterStop = False
        Me.BTextEditMeraciePristroje.HodnotaAutomatickyPamatat = False
        Me.BTextEditMeraciePristroje.Location = New System.Drawing.Point(515, 71)
        Me.BTextEditMeraciePristroje.Name = "BTextEditMeraciePristroje"
        Me.BTextEditMeraciePristroje.NoUpAndDown = True
        Me.BTextEditMeraciePristroje.ReadOnlyKeepNormalColors = True
        Me.BTextEditMeraciePristroje.Size = New System.Drawing.Size(261, 20)
        Me.BTextEditMeraciePristroje.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BTextEditMeraciePristroje.TabIndex = 34
        '
        'BTextEditRozvodovaSustava
        '
        Me.BTextEditRozvodovaSustava.EnterIndex = 0
        Me.BTextEditRozvodovaSustava.EnterStop = False
        Me.BTextEditRozvodovaSustava.HodnotaAutomatickyPamatat = False
        Me.BTextEditRozvodovaSustava.Location = New System.Drawing.Point(515, 47)
        Me.BTextEditRozvodovaSustava.Name = "BTextEditRozvodovaSustava"
        Me.BTextEditRozvodovaSustava.NoUpAndDown = True
        Me.BTextEditRozvodovaSustava.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozvodovaSustava.Size = New System.Drawing.Size(261, 20)
        Me.BTextEditRozvodovaSustava.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BTextEditRozvodovaSustava.TabIndex = 33
        '
        'BTextEditSachta
        '
        Me.BTextEditSachta.EnterIndex = 0
        Me.BTextEditSachta.EnterStop = False
        Me.BTextEditSachta.HodnotaAutomatickyPamatat = False
        Me.BTextEditSachta.Location = New System.Drawing.Point(147, 95)
        Me.BTextEditSachta.Name = "BTextEditSachta"
        Me.BTextEditSachta.NoUpAndDown = True
        Me.BTextEditSachta.ReadOnlyKeepNormalColors = True
        Me.BTextEditSachta.Size = New System.Drawing.Size(231, 20)
        Me.BTextEditSachta.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BTextEditSachta.TabIndex = 32
        '
        'BTextEditNosneProstriedky
        '
        Me.BTextEditNosneProstriedky.EnterIndex = 0
        Me.BTextEditNosneProstriedky.EnterStop = False
        Me.BTextEditNosneProstriedky.HodnotaAutomatickyPamatat = False
        Me.BTextEditNosneProstriedky.Location = New System.Drawing.Point(147, 71)
        Me.BTextEditNosneProstriedky.Name = "BTextEditNosneProstriedky"
        Me.BTextEditNosneProstriedky.NoUpAndDown = True
        Me.BTextEditNosneProstriedky.ReadOnlyKeepNormalColors = True
        Me.BTextEditNosneProstriedky.Size = New System.Drawing.Size(231, 20)
        Me.BTextEditNosneProstriedky.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BTextEditNosneProstriedky.TabIndex = 31
        '
        'BCalcEditRychlostZdvihu
        '
        Me.BCalcEditRychlostZdvihu.EnterIndex = 0
        Me.BCalcEditRychlostZdvihu.EnterStop = False
        Me.BCalcEditRychlostZdvihu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRychlostZdvihu.Location = New System.Drawing.Point(144, 95)
        Me.BCalcEditRychlostZdvihu.Name = "BCalcEditRychlostZdvihu"
        Me.BCalcEditRychlostZdvihu.NemenitDisabledColor = False
        Me.BCalcEditRychlostZdvihu.NezobrazovatKalkulacku = True
        Me.BCalcEditRychlostZdvihu.NezobrazovatNulu = False
        Me.BCalcEditRychlostZdvihu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRychlostZdvihu.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditRychlostZdvihu.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditRychlostZdvihu.TabIndex = 30
        Me.BCalcEditRychlostZdvihu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRychlostMacky
        '
        Me.BCalcEditRychlostMacky.EnterIndex = 0
        Me.BCalcEditRychlostMacky.EnterStop = False
        Me.BCalcEditRychlostMacky.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRychlostMacky.Location = New System.Drawing.Point(184, 71)
        Me.BCalcEditRychlostMacky.Name = "BCalcEditRychlostMacky"
        Me.BCalcEditRychlostMacky.NemenitDisabledColor = False
        Me.BCalcEditRychlostMacky.NezobrazovatKalkulacku = True
        Me.BCalcEditRychlostMacky.NezobrazovatNulu = False
        Me.BCalcEditRychlostMacky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRychlostMacky.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditRychlostMacky.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditRychlostMacky.TabIndex = 29
        Me.BCalcEditRychlostMacky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRychlostZeriava
        '
        Me.BCalcEditRychlostZeriava.EnterIndex = 0
        Me.BCalcEditRychlostZeriava.EnterStop = False
        Me.BCalcEditRychlostZeriava.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRychlostZeriava.Location = New System.Drawing.Point(189, 47)
        Me.BCalcEditRychlostZeriava.Name = "BCalcEditRychlostZeriava"
        Me.BCalcEditRychlostZeriava.NemenitDisabledColor = False
        Me.BCalcEditRychlostZeriava.NezobrazovatKalkulacku = True
        Me.BCalcEditRychlostZeriava.NezobrazovatNulu = False
        Me.BCalcEditRychlostZeriava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRychlostZeriava.Size = New System.Drawing.Size(79, 20)
        Me.BCalcEditRychlostZeriava.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditRychlostZeriava.TabIndex = 28
        Me.BCalcEditRychlostZeriava.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPocetStanicNakladisk
        '
        Me.BTextEditPocetStanicNakladisk.EnterIndex = 0
        Me.BTextEditPocetStanicNakladisk.EnterStop = False
        Me.BTextEditPocetStanicNakladisk.HodnotaAutomatickyPamatat = False
        Me.BTextEditPocetStanicNakladisk.Location = New System.Drawing.Point(147, 47)
        Me.BTextEditPocetStanicNakladisk.Name = "BTextEditPocetStanicNakladisk"
        Me.BTextEditPocetStanicNakladisk.NoUpAndDown = True
        Me.BTextEditPocetStanicNakladisk.ReadOnlyKeepNormalColors = True
        Me.BTextEditPocetStanicNakladisk.Size = New System.Drawing.Size(73, 20)
        Me.BTextEditPocetStanicNakladisk.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BTextEditPocetStanicNakladisk.TabIndex = 27
        '
        'BCalcEditMaxVykonVozika
        '
        Me.BCalcEditMaxVykonVozika.EnterIndex = 0
        Me.BCalcEditMaxVykonVozika.EnterStop = False
        Me.BCalcEditMaxVykonVozika.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMaxVykonVozika.Location = New System.Drawing.Point(371, 47)
        Me.BCalcEditMaxVykonVozika.Name = "BCalcEditMaxVykonVozika"
        Me.BCalcEditMaxVykonVozika.NemenitDisabledColor = False
        Me.BCalcEditMaxVykonVozika.NezobrazovatKalkulacku = True
        Me.BCalcEditMaxVykonVozika.NezobrazovatNulu = False
        Me.BCalcEditMaxVykonVozika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMaxVykonVozika.Size = New System.Drawing.Size(149, 20)
        Me.BCalcEditMaxVykonVozika.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditMaxVykonVozika.TabIndex = 26
        Me.BCalcEditMaxVykonVozika.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditDruhTrakcieVozika
        '
        Me.BImageComboBoxEditDruhTrakcieVozika.EnterIndex = 0
        Me.BImageComboBoxEditDruhTrakcieVozika.EnterStop = False
        Me.BImageComboBoxEditDruhTrakcieVozika.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhTrakcieVozika.Location = New System.Drawing.Point(147, 119)
        Me.BImageComboBoxEditDruhTrakcieVozika.Name = "BImageComboBoxEditDruhTrakcieVozika"
        Me.BImageComboBoxEditDruhTrakcieVozika.NoUpAndDown = True
        Me.BImageComboBoxEditDruhTrakcieVozika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDruhTrakcieVozika.Size = New System.Drawing.Size(113, 20)
        Me.BImageComboBoxEditDruhTrakcieVozika.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BImageComboBoxEditDruhTrakcieVozika.TabIndex = 25
        '
        'BImageComboBoxEditPalivoVozika
        '
        Me.BImageComboBoxEditPalivoVozika.EnterIndex = 0
        Me.BImageComboBoxEditPalivoVozika.EnterStop = False
        Me.BImageComboBoxEditPalivoVozika.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditPalivoVozika.Location = New System.Drawing.Point(147, 95)
        Me.BImageComboBoxEditPalivoVozika.Name = "BImageComboBoxEditPalivoVozika"
        Me.BImageComboBoxEditPalivoVozika.NoUpAndDown = True
        Me.BImageComboBoxEditPalivoVozika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditPalivoVozika.Size = New System.Drawing.Size(113, 20)
        Me.BImageComboBoxEditPalivoVozika.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BImageComboBoxEditPalivoVozika.TabIndex = 24
        '
        'BTextEditTypVozika
        '
        Me.BTextEditTypVozika.EnterIndex = 0
        Me.BTextEditTypVozika.EnterStop = False
        Me.BTextEditTypVozika.HodnotaAutomatickyPamatat = False
        Me.BTextEditTypVozika.Location = New System.Drawing.Point(147, 71)
        Me.BTextEditTypVozika.Name = "BTextEditTypVozika"
        Me.BTextEditTypVozika.NoUpAndDown = True
        Me.BTextEditTypVozika.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypVozika.Size = New System.Drawing.Size(113, 20)
        Me.BTextEditTypVozika.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BTextEditTypVozika.TabIndex = 23
        '
        'BTextEditDruhVozika
        '
        Me.BTextEditDruhVozika.EnterIndex = 0
        Me.BTextEditDruhVozika.EnterStop = False
        Me.BTextEditDruhVozika.HodnotaAutomatickyPamatat = False
        Me.BTextEditDruhVozika.Location = New System.Drawing.Point(147, 47)
        Me.BTextEditDruhVozika.Name = "BTextEditDruhVozika"
        Me.BTextEditDruhVozika.NoUpAndDown = True
        Me.BTextEditDruhVozika.ReadOnlyKeepNormalColors = True
        Me.BTextEditDruhVozika.Size = New System.Drawing.Size(113, 20)
        Me.BTextEditDruhVozika.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BTextEditDruhVozika.TabIndex = 22
        '
        'BCalcEditVaha
        '
        Me.BCalcEditVaha.EnterIndex = 0
        Me.BCalcEditVaha.EnterStop = False
        Me.BCalcEditVaha.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVaha.Location = New System.Drawing.Point(686, 95)
        Me.BCalcEditVaha.Name = "BCalcEditVaha"
        Me.BCalcEditVaha.NemenitDisabledColor = False
        Me.BCalcEditVaha.NezobrazovatKalkulacku = True
        Me.BCalcEditVaha.NezobrazovatNulu = False
        Me.BCalcEditVaha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVaha.Size = New System.Drawing.Size(90, 20)
        Me.BCalcEditVaha.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditVaha.TabIndex = 21
        Me.BCalcEditVaha.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDlzka
        '
        Me.BCalcEditDlzka.EnterIndex = 0
        Me.BCalcEditDlzka.EnterStop = False
        Me.BCalcEditDlzka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDlzka.Location = New System.Drawing.Point(686, 71)
        Me.BCalcEditDlzka.Name = "BCalcEditDlzka"
        Me.BCalcEditDlzka.NemenitDisabledColor = False
        Me.BCalcEditDlzka.NezobrazovatKalkulacku = True
        Me.BCalcEditDlzka.NezobrazovatNulu = False
        Me.BCalcEditDlzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDlzka.Size = New System.Drawing.Size(90, 20)
        Me.BCalcEditDlzka.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditDlzka.TabIndex = 20
        Me.BCalcEditDlzka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditTrieda
        '
        Me.BTextEditTrieda.EnterIndex = 0
        Me.BTextEditTrieda.EnterStop = False
        Me.BTextEditTrieda.HodnotaAutomatickyPamatat = False
        Me.BTextEditTrieda.Location = New System.Drawing.Point(686, 47)
        Me.BTextEditTrieda.Name = "BTextEditTrieda"
        Me.BTextEditTrieda.NoUpAndDown = True
        Me.BTextEditTrieda.ReadOnlyKeepNormalColors = True
        Me.BTextEditTrieda.Size = New System.Drawing.Size(90, 20)
        Me.BTextEditTrieda.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BTextEditTrieda.TabIndex = 19
        '
        'BCalcEditRoztecClankovRetaze
        '
        Me.BCalcEditRoztecClankovRetaze.EnterIndex = 0
        Me.BCalcEditRoztecClankovRetaze.EnterStop = False
        Me.BCalcEditRoztecClankovRetaze.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRoztecClankovRetaze.Location = New System.Drawing.Point(443, 95)
        Me.BCalcEditRoztecClankovRetaze.Name = "BCalcEditRoztecClankovRetaze"
        Me.BCalcEditRoztecClankovRetaze.NemenitDisabledColor = False
        Me.BCalcEditRoztecClankovRetaze.NezobrazovatKalkulacku = True
        Me.BCalcEditRoztecClankovRetaze.NezobrazovatNulu = False
        Me.BCalcEditRoztecClankovRetaze.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRoztecClankovRetaze.Size = New System.Drawing.Size(96, 20)
        Me.BCalcEditRoztecClankovRetaze.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditRoztecClankovRetaze.TabIndex = 18
        Me.BCalcEditRoztecClankovRetaze.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSirkaClankovRetaze
        '
        Me.BCalcEditSirkaClankovRetaze.EnterIndex = 0
        Me.BCalcEditSirkaClankovRetaze.EnterStop = False
        Me.BCalcEditSirkaClankovRetaze.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSirkaClankovRetaze.Location = New System.Drawing.Point(433, 71)
        Me.BCalcEditSirkaClankovRetaze.Name = "BCalcEditSirkaClankovRetaze"
        Me.BCalcEditSirkaClankovRetaze.NemenitDisabledColor = False
        Me.BCalcEditSirkaClankovRetaze.NezobrazovatKalkulacku = True
        Me.BCalcEditSirkaClankovRetaze.NezobrazovatNulu = False
        Me.BCalcEditSirkaClankovRetaze.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSirkaClankovRetaze.Size = New System.Drawing.Size(106, 20)
        Me.BCalcEditSirkaClankovRetaze.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditSirkaClankovRetaze.TabIndex = 17
        Me.BCalcEditSirkaClankovRetaze.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHrubkaClankovRetaze
        '
        Me.BCalcEditHrubkaClankovRetaze.EnterIndex = 0
        Me.BCalcEditHrubkaClankovRetaze.EnterStop = False
        Me.BCalcEditHrubkaClankovRetaze.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHrubkaClankovRetaze.Location = New System.Drawing.Point(444, 47)
        Me.BCalcEditHrubkaClankovRetaze.Name = "BCalcEditHrubkaClankovRetaze"
        Me.BCalcEditHrubkaClankovRetaze.NemenitDisabledColor = False
        Me.BCalcEditHrubkaClankovRetaze.NezobrazovatKalkulacku = True
        Me.BCalcEditHrubkaClankovRetaze.NezobrazovatNulu = False
        Me.BCalcEditHrubkaClankovRetaze.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHrubkaClankovRetaze.Size = New System.Drawing.Size(95, 20)
        Me.BCalcEditHrubkaClankovRetaze.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditHrubkaClankovRetaze.TabIndex = 16
        Me.BCalcEditHrubkaClankovRetaze.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetDrotovPramenov
        '
        Me.BCalcEditPocetDrotovPramenov.EnterIndex = 0
        Me.BCalcEditPocetDrotovPramenov.EnterStop = False
        Me.BCalcEditPocetDrotovPramenov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetDrotovPramenov.Location = New System.Drawing.Point(166, 119)
        Me.BCalcEditPocetDrotovPramenov.Name = "BCalcEditPocetDrotovPramenov"
        Me.BCalcEditPocetDrotovPramenov.NemenitDisabledColor = False
        Me.BCalcEditPocetDrotovPramenov.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetDrotovPramenov.NezobrazovatNulu = False
        Me.BCalcEditPocetDrotovPramenov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetDrotovPramenov.Size = New System.Drawing.Size(114, 20)
        Me.BCalcEditPocetDrotovPramenov.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditPocetDrotovPramenov.TabIndex = 15
        Me.BCalcEditPocetDrotovPramenov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPriemer
        '
        Me.BCalcEditPriemer.EnterIndex = 0
        Me.BCalcEditPriemer.EnterStop = False
        Me.BCalcEditPriemer.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPriemer.Location = New System.Drawing.Point(162, 95)
        Me.BCalcEditPriemer.Name = "BCalcEditPriemer"
        Me.BCalcEditPriemer.NemenitDisabledColor = False
        Me.BCalcEditPriemer.NezobrazovatKalkulacku = True
        Me.BCalcEditPriemer.NezobrazovatNulu = False
        Me.BCalcEditPriemer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPriemer.Size = New System.Drawing.Size(118, 20)
        Me.BCalcEditPriemer.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditPriemer.TabIndex = 14
        Me.BCalcEditPriemer.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoDruhViazaciehoProstriedku
        '
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.DetailMember = Nothing
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.EnterIndex = 0
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.EnterStop = False
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.Funkcie = Nothing
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.Location = New System.Drawing.Point(162, 71)
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.Name = "BLookUpEditXnoDruhViazaciehoProstriedku"
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.NoUpAndDown = True
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.ParentObject = Nothing
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.Size = New System.Drawing.Size(118, 20)
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.TabIndex = 13
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.VypniNovy = False
        Me.BLookUpEditXnoDruhViazaciehoProstriedku.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditTypViazaciehoProstriedku
        '
        Me.BImageComboBoxEditTypViazaciehoProstriedku.EnterIndex = 0
        Me.BImageComboBoxEditTypViazaciehoProstriedku.EnterStop = False
        Me.BImageComboBoxEditTypViazaciehoProstriedku.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTypViazaciehoProstriedku.Location = New System.Drawing.Point(157, 47)
        Me.BImageComboBoxEditTypViazaciehoProstriedku.Name = "BImageComboBoxEditTypViazaciehoProstriedku"
        Me.BImageComboBoxEditTypViazaciehoProstriedku.NoUpAndDown = True
        Me.BImageComboBoxEditTypViazaciehoProstriedku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTypViazaciehoProstriedku.Size = New System.Drawing.Size(123, 20)
        Me.BImageComboBoxEditTypViazaciehoProstriedku.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BImageComboBoxEditTypViazaciehoProstriedku.TabIndex = 12
        '
        'BCalcEditVyskaOtvoruBrany
        '
        Me.BCalcEditVyskaOtvoruBrany.EnterIndex = 0
        Me.BCalcEditVyskaOtvoruBrany.EnterStop = False
        Me.BCalcEditVyskaOtvoruBrany.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVyskaOtvoruBrany.Location = New System.Drawing.Point(142, 71)
        Me.BCalcEditVyskaOtvoruBrany.Name = "BCalcEditVyskaOtvoruBrany"
        Me.BCalcEditVyskaOtvoruBrany.NemenitDisabledColor = False
        Me.BCalcEditVyskaOtvoruBrany.NezobrazovatKalkulacku = True
        Me.BCalcEditVyskaOtvoruBrany.NezobrazovatNulu = False
        Me.BCalcEditVyskaOtvoruBrany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVyskaOtvoruBrany.Size = New System.Drawing.Size(118, 20)
        Me.BCalcEditVyskaOtvoruBrany.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditVyskaOtvoruBrany.TabIndex = 11
        Me.BCalcEditVyskaOtvoruBrany.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSirkaOtvoruBrany
        '
        Me.BCalcEditSirkaOtvoruBrany.EnterIndex = 0
        Me.BCalcEditSirkaOtvoruBrany.EnterStop = False
        Me.BCalcEditSirkaOtvoruBrany.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSirkaOtvoruBrany.Location = New System.Drawing.Point(137, 47)
        Me.BCalcEditSirkaOtvoruBrany.Name = "BCalcEditSirkaOtvoruBrany"
        Me.BCalcEditSirkaOtvoruBrany.NemenitDisabledColor = False
        Me.BCalcEditSirkaOtvoruBrany.NezobrazovatKalkulacku = True
        Me.BCalcEditSirkaOtvoruBrany.NezobrazovatNulu = False
        Me.BCalcEditSirkaOtvoruBrany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSirkaOtvoruBrany.Size = New System.Drawing.Size(123, 20)
        Me.BCalcEditSirkaOtvoruBrany.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditSirkaOtvoruBrany.TabIndex = 10
        Me.BCalcEditSirkaOtvoruBrany.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditZdvihPohon
        '
        Me.BTextEditZdvihPohon.EnterIndex = 0
        Me.BTextEditZdvihPohon.EnterStop = False
        Me.BTextEditZdvihPohon.HodnotaAutomatickyPamatat = False
        Me.BTextEditZdvihPohon.Location = New System.Drawing.Point(147, 119)
        Me.BTextEditZdvihPohon.Name = "BTextEditZdvihPohon"
        Me.BTextEditZdvihPohon.NoUpAndDown = True
        Me.BTextEditZdvihPohon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BTextEditZdvihPohon.Size = New System.Drawing.Size(113, 20)
        Me.BTextEditZdvihPohon.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BTextEditZdvihPohon.TabIndex = 9
        '
        'BTextEditZdvihOvladanie
        '
        Me.BTextEditZdvihOvladanie.EnterIndex = 0
        Me.BTextEditZdvihOvladanie.EnterStop = False
        Me.BTextEditZdvihOvladanie.HodnotaAutomatickyPamatat = False
        Me.BTextEditZdvihOvladanie.Location = New System.Drawing.Point(147, 95)
        Me.BTextEditZdvihOvladanie.Name = "BTextEditZdvihOvladanie"
        Me.BTextEditZdvihOvladanie.NoUpAndDown = True
        Me.BTextEditZdvihOvladanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BTextEditZdvihOvladanie.Size = New System.Drawing.Size(113, 20)
        Me.BTextEditZdvihOvladanie.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BTextEditZdvihOvladanie.TabIndex = 8
        '
        'BCalcEditRozpatieVylozenie
        '
        Me.BCalcEditRozpatieVylozenie.EnterIndex = 0
        Me.BCalcEditRozpatieVylozenie.EnterStop = False
        Me.BCalcEditRozpatieVylozenie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRozpatieVylozenie.Location = New System.Drawing.Point(405, 71)
        Me.BCalcEditRozpatieVylozenie.Name = "BCalcEditRozpatieVylozenie"
        Me.BCalcEditRozpatieVylozenie.NemenitDisabledColor = False
        Me.BCalcEditRozpatieVylozenie.NezobrazovatKalkulacku = True
        Me.BCalcEditRozpatieVylozenie.NezobrazovatNulu = False
        Me.BCalcEditRozpatieVylozenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRozpatieVylozenie.Size = New System.Drawing.Size(115, 20)
        Me.BCalcEditRozpatieVylozenie.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditRozpatieVylozenie.TabIndex = 7
        Me.BCalcEditRozpatieVylozenie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMenovitaRychlost
        '
        Me.BCalcEditMenovitaRychlost.EnterIndex = 0
        Me.BCalcEditMenovitaRychlost.EnterStop = False
        Me.BCalcEditMenovitaRychlost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMenovitaRychlost.Location = New System.Drawing.Point(403, 47)
        Me.BCalcEditMenovitaRychlost.Name = "BCalcEditMenovitaRychlost"
        Me.BCalcEditMenovitaRychlost.NemenitDisabledColor = False
        Me.BCalcEditMenovitaRychlost.NezobrazovatKalkulacku = True
        Me.BCalcEditMenovitaRychlost.NezobrazovatNulu = False
        Me.BCalcEditMenovitaRychlost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMenovitaRychlost.Size = New System.Drawing.Size(117, 20)
        Me.BCalcEditMenovitaRychlost.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditMenovitaRychlost.TabIndex = 6
        Me.BCalcEditMenovitaRychlost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZdvih
        '
        Me.BCalcEditZdvih.EnterIndex = 0
        Me.BCalcEditZdvih.EnterStop = False
        Me.BCalcEditZdvih.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZdvih.Location = New System.Drawing.Point(147, 71)
        Me.BCalcEditZdvih.Name = "BCalcEditZdvih"
        Me.BCalcEditZdvih.NemenitDisabledColor = False
        Me.BCalcEditZdvih.NezobrazovatKalkulacku = True
        Me.BCalcEditZdvih.NezobrazovatNulu = False
        Me.BCalcEditZdvih.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZdvih.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditZdvih.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditZdvih.TabIndex = 5
        Me.BCalcEditZdvih.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZdvihNosnost
        '
        Me.BCalcEditZdvihNosnost.EnterIndex = 0
        Me.BCalcEditZdvihNosnost.EnterStop = False
        Me.BCalcEditZdvihNosnost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZdvihNosnost.Location = New System.Drawing.Point(147, 47)
        Me.BCalcEditZdvihNosnost.Name = "BCalcEditZdvihNosnost"
        Me.BCalcEditZdvihNosnost.NemenitDisabledColor = False
        Me.BCalcEditZdvihNosnost.NezobrazovatKalkulacku = True
        Me.BCalcEditZdvihNosnost.NezobrazovatNulu = False
        Me.BCalcEditZdvihNosnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZdvihNosnost.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditZdvihNosnost.StyleController = Me.BLayoutControlTechParamZdvihacieVTZ
        Me.BCalcEditZdvihNosnost.TabIndex = 4
        Me.BCalcEditZdvihNosnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(800, 190)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(780, 170)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup6, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.BLayoutControlGroup1})
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24, Me.EmptySpaceItem8, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(756, 123)
        Me.LayoutControlGroup5.Text = "Výťah"
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BTextEditPocetStanicNakladisk
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(200, 24)
        Me.LayoutControlItem24.Text = "Počet staníc / nákladísk"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(368, 96)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(388, 27)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditNosneProstriedky
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(358, 24)
        Me.BLayoutControlItem4.Text = "Nosné prostriedky"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(111, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTextEditSachta
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(358, 24)
        Me.BLayoutControlItem5.Text = "Šachta"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(111, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTextEditRozvodovaSustava
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(368, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(388, 24)
        Me.BLayoutControlItem6.Text = "Rozvodová sústava"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(111, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BTextEditMeraciePristroje
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(368, 24)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(388, 24)
        Me.BLayoutControlItem7.Text = "Meracie prístroje"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(200, 0)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(158, 24)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(358, 0)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 123)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BTextEditNarazniky
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(358, 24)
        Me.BLayoutControlItem8.Text = "Nárazníky"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(111, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BTextEditZachytavace
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(368, 48)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(388, 24)
        Me.BLayoutControlItem9.Text = "Zachytávače"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(111, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BTextEditDrevnyUzaver
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(368, 72)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(388, 24)
        Me.BLayoutControlItem10.Text = "Drevný uzáver"
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(111, 13)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BTextEditObmedzovacR
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(358, 27)
        Me.BLayoutControlItem11.Text = "Obmedzovač rýchlosti"
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(756, 123)
        Me.LayoutControlGroup2.Text = "Základné parametre"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditZdvihNosnost
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem1.Text = "Nosnosť (kg)"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditZdvih
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem2.Text = "Zdvih (m)"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditZdvihOvladanie
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem5.Text = "Ovládanie"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditZdvihPohon
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(240, 51)
        Me.LayoutControlItem6.Text = "Druh pohonu"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(20, 123)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditMenovitaRychlost
        Me.LayoutControlItem3.Location = New System.Drawing.Point(260, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem3.Text = "Menovitá rýchlosť (m/s)"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(114, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditRozpatieVylozenie
        Me.LayoutControlItem4.Location = New System.Drawing.Point(260, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 99)
        Me.LayoutControlItem4.Text = "Rozpätie / vyloženie (m)"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(116, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(500, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(256, 123)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem2})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(756, 123)
        Me.LayoutControlGroup6.Text = "Posuvná brána"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditSirkaOtvoruBrany
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem7.Text = "Šírka otvoru brány (m)"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(108, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditVyskaOtvoruBrany
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(240, 99)
        Me.LayoutControlItem8.Text = "Výška otvoru brány (m)"
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(516, 123)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.EmptySpaceItem3, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.EmptySpaceItem4, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(756, 123)
        Me.LayoutControlGroup3.Text = "Viazací prostriedok"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BImageComboBoxEditTypViazaciehoProstriedku
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem9.Text = "Typ viazacieho prostriedku"
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(128, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXnoDruhViazaciehoProstriedku
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem10.Text = "Druh viazacieho prostriedku"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(133, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCalcEditPriemer
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem11.Text = "Menovitý priemer lana (mm)"
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(133, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditPocetDrotovPramenov
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(260, 51)
        Me.LayoutControlItem12.Text = "Počet drôtov/prameňov lana"
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(137, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(260, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(20, 123)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditHrubkaClankovRetaze
        Me.LayoutControlItem13.Location = New System.Drawing.Point(280, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(239, 24)
        Me.LayoutControlItem13.Text = "Hrúbka článkov reťaze (mm)"
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(135, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditSirkaClankovRetaze
        Me.LayoutControlItem14.Location = New System.Drawing.Point(280, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(239, 24)
        Me.LayoutControlItem14.Text = "Šírka článkov reťaze (mm)"
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(124, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCalcEditRoztecClankovRetaze
        Me.LayoutControlItem15.Location = New System.Drawing.Point(280, 48)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(239, 75)
        Me.LayoutControlItem15.Text = "Rozteč článkov reťaze (mm)"
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(134, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(519, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(20, 123)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditTrieda
        Me.LayoutControlItem16.Location = New System.Drawing.Point(539, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(217, 24)
        Me.LayoutControlItem16.Text = "Trieda"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCalcEditDlzka
        Me.LayoutControlItem17.Location = New System.Drawing.Point(539, 24)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(217, 24)
        Me.LayoutControlItem17.Text = "Dĺžka (m)"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCalcEditVaha
        Me.LayoutControlItem18.Location = New System.Drawing.Point(539, 48)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(217, 75)
        Me.LayoutControlItem18.Text = "Váha (kg)"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.EmptySpaceItem6, Me.LayoutControlItem23, Me.EmptySpaceItem7})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(756, 123)
        Me.LayoutControlGroup4.Text = "Vysokozdvižný a nízkozdvižný vozík"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextEditDruhVozika
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem19.Text = "Druh vozíka"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditTypVozika
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem20.Text = "Typ vozíka"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BImageComboBoxEditPalivoVozika
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem21.Text = "Palivo"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BImageComboBoxEditDruhTrakcieVozika
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(240, 51)
        Me.LayoutControlItem22.Text = "Druh trakcie"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(20, 123)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BCalcEditMaxVykonVozika
        Me.LayoutControlItem23.Location = New System.Drawing.Point(260, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(240, 123)
        Me.LayoutControlItem23.Text = "Max. výkon (kW)"
        Me.LayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(82, 13)
        Me.LayoutControlItem23.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(500, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(256, 123)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.EmptySpaceItem9})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(756, 123)
        Me.BLayoutControlGroup1.Text = "Žeriav"
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditRychlostZeriava
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(248, 24)
        Me.BLayoutControlItem1.Text = "Rýchlosť pojazdu žeriava (m/min)"
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(160, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditRychlostMacky
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(248, 24)
        Me.BLayoutControlItem2.Text = "Rýchlosť pojazdu mačky (m/min)"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(155, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditRychlostZdvihu
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(248, 75)
        Me.BLayoutControlItem3.Text = "Rýchlosť zdvihu (m/min)"
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(115, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(248, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(508, 123)
        '
        'TechParamZdvihacieVTZParV3
        '
        Me.Controls.Add(Me.BLayoutControlTechParamZdvihacieVTZ)
        Me.Name = "TechParamZdvihacieVTZParV3"
        Me.Size = New System.Drawing.Size(800, 190)
        CType(Me.BLayoutControlTechParamZdvihacieVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlTechParamZdvihacieVTZ.ResumeLayout(False)
        CType(Me.BTextEditObmedzovacR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDrevnyUzaver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZachytavace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNarazniky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMeraciePristroje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRozvodovaSustava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSachta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNosneProstriedky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRychlostZdvihu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRychlostMacky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRychlostZeriava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocetStanicNakladisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMaxVykonVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhTrakcieVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPalivoVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDruhVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVaha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDlzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTrieda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRoztecClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSirkaClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHrubkaClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetDrotovPramenov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriemer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhViazaciehoProstriedku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypViazaciehoProstriedku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyskaOtvoruBrany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSirkaOtvoruBrany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZdvihPohon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZdvihOvladanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRozpatieVylozenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMenovitaRychlost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZdvih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZdvihNosnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
