Namespace EcoSun.Win.Vtz
Partial Class TechParamZdvihacieVTZ
    Inherits ObneDor.Fw.Win.bPanelData

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        BLayoutControlTechParamZdvihacieVTZ = New ObneDor.Fw.Win.bLayoutControl()
        BTextEditMeraciePristroje = New ObneDor.Fw.Win.bTextEdit()
        BTextEditRozvodovaSustava = New ObneDor.Fw.Win.bTextEdit()
        BTextEditSachta = New ObneDor.Fw.Win.bTextEdit()
        BTextEditNosneProstriedky = New ObneDor.Fw.Win.bTextEdit()
        BCalcEditRychlostZdvihu = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditRychlostMacky = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditRychlostZeriava = New ObneDor.Fw.Win.bCalcEdit()
        BTextEditPocetStanicNakladisk = New ObneDor.Fw.Win.bTextEdit()
        BCalcEditMaxVykonVozika = New ObneDor.Fw.Win.bCalcEdit()
        BImageComboBoxEditDruhTrakcieVozika = New ObneDor.Fw.Win.bImageComboBoxEdit()
        BImageComboBoxEditPalivoVozika = New ObneDor.Fw.Win.bImageComboBoxEdit()
        BTextEditTypVozika = New ObneDor.Fw.Win.bTextEdit()
        BTextEditDruhVozika = New ObneDor.Fw.Win.bTextEdit()
        BCalcEditVaha = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditDlzka = New ObneDor.Fw.Win.bCalcEdit()
        BTextEditTrieda = New ObneDor.Fw.Win.bTextEdit()
        BCalcEditRoztecClankovRetaze = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditSirkaClankovRetaze = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditHrubkaClankovRetaze = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditPocetDrotovPramenov = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditPriemer = New ObneDor.Fw.Win.bCalcEdit()
        BLookUpEditXnoDruhViazaciehoProstriedku = New ObneDor.Fw.Win.bLookUpEditXno()
        BImageComboBoxEditTypViazaciehoProstriedku = New ObneDor.Fw.Win.bImageComboBoxEdit()
        BCalcEditVyskaOtvoruBrany = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditSirkaOtvoruBrany = New ObneDor.Fw.Win.bCalcEdit()
        BTextEditZdvihPohon = New ObneDor.Fw.Win.bTextEdit()
        BTextEditZdvihOvladanie = New ObneDor.Fw.Win.bTextEdit()
        BCalcEditRozpatieVylozenie = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditMenovitaRychlost = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditZdvih = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditZdvihNosnost = New ObneDor.Fw.Win.bCalcEdit()
        LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        BTextEditNarazniky = New ObneDor.Fw.Win.bTextEdit()
        BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        BTextEditZachytavace = New ObneDor.Fw.Win.bTextEdit()
        BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        BTextEditDrevnyUzaver = New ObneDor.Fw.Win.bTextEdit()
        BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        BTextEditObmedzovacR = New ObneDor.Fw.Win.bTextEdit()
        BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(BLayoutControlTechParamZdvihacieVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControlTechParamZdvihacieVTZ.SuspendLayout()
        CType(BTextEditMeraciePristroje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditRozvodovaSustava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditSachta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditNosneProstriedky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditRychlostZdvihu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditRychlostMacky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditRychlostZeriava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPocetStanicNakladisk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditMaxVykonVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BImageComboBoxEditDruhTrakcieVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BImageComboBoxEditPalivoVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditTypVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditDruhVozika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditVaha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditDlzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditTrieda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditRoztecClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditSirkaClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditHrubkaClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditPocetDrotovPramenov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditPriemer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLookUpEditXnoDruhViazaciehoProstriedku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BImageComboBoxEditTypViazaciehoProstriedku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditVyskaOtvoruBrany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditSirkaOtvoruBrany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditZdvihPohon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditZdvihOvladanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditRozpatieVylozenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditMenovitaRychlost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditZdvih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditZdvihNosnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditNarazniky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditZachytavace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditDrevnyUzaver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditObmedzovacR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControlTechParamZdvihacieVTZ
        ' 
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BTextEditObmedzovacR)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BTextEditDrevnyUzaver)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BTextEditZachytavace)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BTextEditNarazniky)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BTextEditMeraciePristroje)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BTextEditRozvodovaSustava)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BTextEditSachta)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BTextEditNosneProstriedky)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditRychlostZdvihu)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditRychlostMacky)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditRychlostZeriava)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BTextEditPocetStanicNakladisk)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditMaxVykonVozika)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BImageComboBoxEditDruhTrakcieVozika)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BImageComboBoxEditPalivoVozika)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BTextEditTypVozika)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BTextEditDruhVozika)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditVaha)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditDlzka)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BTextEditTrieda)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditRoztecClankovRetaze)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditSirkaClankovRetaze)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditHrubkaClankovRetaze)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditPocetDrotovPramenov)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditPriemer)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BLookUpEditXnoDruhViazaciehoProstriedku)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BImageComboBoxEditTypViazaciehoProstriedku)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditVyskaOtvoruBrany)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditSirkaOtvoruBrany)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BTextEditZdvihPohon)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BTextEditZdvihOvladanie)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditRozpatieVylozenie)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditMenovitaRychlost)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditZdvih)
        BLayoutControlTechParamZdvihacieVTZ.Controls.Add(BCalcEditZdvihNosnost)
        BLayoutControlTechParamZdvihacieVTZ.Dock = DockStyle.Fill
        BLayoutControlTechParamZdvihacieVTZ.Location = New Point(0, 0)
        BLayoutControlTechParamZdvihacieVTZ.Name = "BLayoutControlTechParamZdvihacieVTZ"
        BLayoutControlTechParamZdvihacieVTZ.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(1115, 0, 650, 400)
        BLayoutControlTechParamZdvihacieVTZ.Root = LayoutControlGroup1
        BLayoutControlTechParamZdvihacieVTZ.Size = New Size(800, 190)
        BLayoutControlTechParamZdvihacieVTZ.TabIndex = 0
        BLayoutControlTechParamZdvihacieVTZ.Text = "BLayoutControl1"
        BLayoutControlTechParamZdvihacieVTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        ' 
        ' BTextEditMeraciePristroje
        ' 
        BTextEditMeraciePristroje.EnterIndex = 0
        BTextEditMeraciePristroje.EnterStop = False
        BTextEditMeraciePristroje.HodnotaAutomatickyPamatat = False
        BTextEditMeraciePristroje.Location = New Point(515, 71)
        BTextEditMeraciePristroje.Name = "BTextEditMeraciePristroje"
        BTextEditMeraciePristroje.NoUpAndDown = True
        BTextEditMeraciePristroje.ReadOnlyKeepNormalColors = True
        BTextEditMeraciePristroje.Size = New Size(261, 20)
        BTextEditMeraciePristroje.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BTextEditMeraciePristroje.TabIndex = 34
        ' 
        ' BTextEditRozvodovaSustava
        ' 
        BTextEditRozvodovaSustava.EnterIndex = 0
        BTextEditRozvodovaSustava.EnterStop = False
        BTextEditRozvodovaSustava.HodnotaAutomatickyPamatat = False
        BTextEditRozvodovaSustava.Location = New Point(515, 47)
        BTextEditRozvodovaSustava.Name = "BTextEditRozvodovaSustava"
        BTextEditRozvodovaSustava.NoUpAndDown = True
        BTextEditRozvodovaSustava.ReadOnlyKeepNormalColors = True
        BTextEditRozvodovaSustava.Size = New Size(261, 20)
        BTextEditRozvodovaSustava.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BTextEditRozvodovaSustava.TabIndex = 33
        ' 
        ' BTextEditSachta
        ' 
        BTextEditSachta.EnterIndex = 0
        BTextEditSachta.EnterStop = False
        BTextEditSachta.HodnotaAutomatickyPamatat = False
        BTextEditSachta.Location = New Point(147, 95)
        BTextEditSachta.Name = "BTextEditSachta"
        BTextEditSachta.NoUpAndDown = True
        BTextEditSachta.ReadOnlyKeepNormalColors = True
        BTextEditSachta.Size = New Size(231, 20)
        BTextEditSachta.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BTextEditSachta.TabIndex = 32
        ' 
        ' BTextEditNosneProstriedky
        ' 
        BTextEditNosneProstriedky.EnterIndex = 0
        BTextEditNosneProstriedky.EnterStop = False
        BTextEditNosneProstriedky.HodnotaAutomatickyPamatat = False
        BTextEditNosneProstriedky.Location = New Point(147, 71)
        BTextEditNosneProstriedky.Name = "BTextEditNosneProstriedky"
        BTextEditNosneProstriedky.NoUpAndDown = True
        BTextEditNosneProstriedky.ReadOnlyKeepNormalColors = True
        BTextEditNosneProstriedky.Size = New Size(231, 20)
        BTextEditNosneProstriedky.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BTextEditNosneProstriedky.TabIndex = 31
        ' 
        ' BCalcEditRychlostZdvihu
        ' 
        BCalcEditRychlostZdvihu.EnterIndex = 0
        BCalcEditRychlostZdvihu.EnterStop = False
        BCalcEditRychlostZdvihu.HodnotaAutomatickyPamatat = False
        BCalcEditRychlostZdvihu.Location = New Point(144, 95)
        BCalcEditRychlostZdvihu.Name = "BCalcEditRychlostZdvihu"
        BCalcEditRychlostZdvihu.NemenitDisabledColor = False
        BCalcEditRychlostZdvihu.NezobrazovatKalkulacku = True
        BCalcEditRychlostZdvihu.NezobrazovatNulu = False
        BCalcEditRychlostZdvihu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditRychlostZdvihu.Size = New Size(124, 20)
        BCalcEditRychlostZdvihu.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditRychlostZdvihu.TabIndex = 30
        BCalcEditRychlostZdvihu.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BCalcEditRychlostMacky
        ' 
        BCalcEditRychlostMacky.EnterIndex = 0
        BCalcEditRychlostMacky.EnterStop = False
        BCalcEditRychlostMacky.HodnotaAutomatickyPamatat = False
        BCalcEditRychlostMacky.Location = New Point(184, 71)
        BCalcEditRychlostMacky.Name = "BCalcEditRychlostMacky"
        BCalcEditRychlostMacky.NemenitDisabledColor = False
        BCalcEditRychlostMacky.NezobrazovatKalkulacku = True
        BCalcEditRychlostMacky.NezobrazovatNulu = False
        BCalcEditRychlostMacky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditRychlostMacky.Size = New Size(84, 20)
        BCalcEditRychlostMacky.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditRychlostMacky.TabIndex = 29
        BCalcEditRychlostMacky.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BCalcEditRychlostZeriava
        ' 
        BCalcEditRychlostZeriava.EnterIndex = 0
        BCalcEditRychlostZeriava.EnterStop = False
        BCalcEditRychlostZeriava.HodnotaAutomatickyPamatat = False
        BCalcEditRychlostZeriava.Location = New Point(189, 47)
        BCalcEditRychlostZeriava.Name = "BCalcEditRychlostZeriava"
        BCalcEditRychlostZeriava.NemenitDisabledColor = False
        BCalcEditRychlostZeriava.NezobrazovatKalkulacku = True
        BCalcEditRychlostZeriava.NezobrazovatNulu = False
        BCalcEditRychlostZeriava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditRychlostZeriava.Size = New Size(79, 20)
        BCalcEditRychlostZeriava.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditRychlostZeriava.TabIndex = 28
        BCalcEditRychlostZeriava.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BTextEditPocetStanicNakladisk
        ' 
        BTextEditPocetStanicNakladisk.EnterIndex = 0
        BTextEditPocetStanicNakladisk.EnterStop = False
        BTextEditPocetStanicNakladisk.HodnotaAutomatickyPamatat = False
        BTextEditPocetStanicNakladisk.Location = New Point(147, 47)
        BTextEditPocetStanicNakladisk.Name = "BTextEditPocetStanicNakladisk"
        BTextEditPocetStanicNakladisk.NoUpAndDown = True
        BTextEditPocetStanicNakladisk.ReadOnlyKeepNormalColors = True
        BTextEditPocetStanicNakladisk.Size = New Size(73, 20)
        BTextEditPocetStanicNakladisk.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BTextEditPocetStanicNakladisk.TabIndex = 27
        ' 
        ' BCalcEditMaxVykonVozika
        ' 
        BCalcEditMaxVykonVozika.EnterIndex = 0
        BCalcEditMaxVykonVozika.EnterStop = False
        BCalcEditMaxVykonVozika.HodnotaAutomatickyPamatat = False
        BCalcEditMaxVykonVozika.Location = New Point(371, 47)
        BCalcEditMaxVykonVozika.Name = "BCalcEditMaxVykonVozika"
        BCalcEditMaxVykonVozika.NemenitDisabledColor = False
        BCalcEditMaxVykonVozika.NezobrazovatKalkulacku = True
        BCalcEditMaxVykonVozika.NezobrazovatNulu = False
        BCalcEditMaxVykonVozika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditMaxVykonVozika.Size = New Size(149, 20)
        BCalcEditMaxVykonVozika.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditMaxVykonVozika.TabIndex = 26
        BCalcEditMaxVykonVozika.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BImageComboBoxEditDruhTrakcieVozika
        ' 
        BImageComboBoxEditDruhTrakcieVozika.EnterIndex = 0
        BImageComboBoxEditDruhTrakcieVozika.EnterStop = False
        BImageComboBoxEditDruhTrakcieVozika.HodnotaAutomatickyPamatat = False
        BImageComboBoxEditDruhTrakcieVozika.Location = New Point(147, 119)
        BImageComboBoxEditDruhTrakcieVozika.Name = "BImageComboBoxEditDruhTrakcieVozika"
        BImageComboBoxEditDruhTrakcieVozika.NoUpAndDown = True
        BImageComboBoxEditDruhTrakcieVozika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BImageComboBoxEditDruhTrakcieVozika.Size = New Size(113, 20)
        BImageComboBoxEditDruhTrakcieVozika.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BImageComboBoxEditDruhTrakcieVozika.TabIndex = 25
        ' 
        ' BImageComboBoxEditPalivoVozika
        ' 
        BImageComboBoxEditPalivoVozika.EnterIndex = 0
        BImageComboBoxEditPalivoVozika.EnterStop = False
        BImageComboBoxEditPalivoVozika.HodnotaAutomatickyPamatat = False
        BImageComboBoxEditPalivoVozika.Location = New Point(147, 95)
        BImageComboBoxEditPalivoVozika.Name = "BImageComboBoxEditPalivoVozika"
        BImageComboBoxEditPalivoVozika.NoUpAndDown = True
        BImageComboBoxEditPalivoVozika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BImageComboBoxEditPalivoVozika.Size = New Size(113, 20)
        BImageComboBoxEditPalivoVozika.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BImageComboBoxEditPalivoVozika.TabIndex = 24
        ' 
        ' BTextEditTypVozika
        ' 
        BTextEditTypVozika.EnterIndex = 0
        BTextEditTypVozika.EnterStop = False
        BTextEditTypVozika.HodnotaAutomatickyPamatat = False
        BTextEditTypVozika.Location = New Point(147, 71)
        BTextEditTypVozika.Name = "BTextEditTypVozika"
        BTextEditTypVozika.NoUpAndDown = True
        BTextEditTypVozika.ReadOnlyKeepNormalColors = True
        BTextEditTypVozika.Size = New Size(113, 20)
        BTextEditTypVozika.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BTextEditTypVozika.TabIndex = 23
        ' 
        ' BTextEditDruhVozika
        ' 
        BTextEditDruhVozika.EnterIndex = 0
        BTextEditDruhVozika.EnterStop = False
        BTextEditDruhVozika.HodnotaAutomatickyPamatat = False
        BTextEditDruhVozika.Location = New Point(147, 47)
        BTextEditDruhVozika.Name = "BTextEditDruhVozika"
        BTextEditDruhVozika.NoUpAndDown = True
        BTextEditDruhVozika.ReadOnlyKeepNormalColors = True
        BTextEditDruhVozika.Size = New Size(113, 20)
        BTextEditDruhVozika.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BTextEditDruhVozika.TabIndex = 22
        ' 
        ' BCalcEditVaha
        ' 
        BCalcEditVaha.EnterIndex = 0
        BCalcEditVaha.EnterStop = False
        BCalcEditVaha.HodnotaAutomatickyPamatat = False
        BCalcEditVaha.Location = New Point(686, 95)
        BCalcEditVaha.Name = "BCalcEditVaha"
        BCalcEditVaha.NemenitDisabledColor = False
        BCalcEditVaha.NezobrazovatKalkulacku = True
        BCalcEditVaha.NezobrazovatNulu = False
        BCalcEditVaha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditVaha.Size = New Size(90, 20)
        BCalcEditVaha.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditVaha.TabIndex = 21
        BCalcEditVaha.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BCalcEditDlzka
        ' 
        BCalcEditDlzka.EnterIndex = 0
        BCalcEditDlzka.EnterStop = False
        BCalcEditDlzka.HodnotaAutomatickyPamatat = False
        BCalcEditDlzka.Location = New Point(686, 71)
        BCalcEditDlzka.Name = "BCalcEditDlzka"
        BCalcEditDlzka.NemenitDisabledColor = False
        BCalcEditDlzka.NezobrazovatKalkulacku = True
        BCalcEditDlzka.NezobrazovatNulu = False
        BCalcEditDlzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditDlzka.Size = New Size(90, 20)
        BCalcEditDlzka.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditDlzka.TabIndex = 20
        BCalcEditDlzka.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BTextEditTrieda
        ' 
        BTextEditTrieda.EnterIndex = 0
        BTextEditTrieda.EnterStop = False
        BTextEditTrieda.HodnotaAutomatickyPamatat = False
        BTextEditTrieda.Location = New Point(686, 47)
        BTextEditTrieda.Name = "BTextEditTrieda"
        BTextEditTrieda.NoUpAndDown = True
        BTextEditTrieda.ReadOnlyKeepNormalColors = True
        BTextEditTrieda.Size = New Size(90, 20)
        BTextEditTrieda.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BTextEditTrieda.TabIndex = 19
        ' 
        ' BCalcEditRoztecClankovRetaze
        ' 
        BCalcEditRoztecClankovRetaze.EnterIndex = 0
        BCalcEditRoztecClankovRetaze.EnterStop = False
        BCalcEditRoztecClankovRetaze.HodnotaAutomatickyPamatat = False
        BCalcEditRoztecClankovRetaze.Location = New Point(443, 95)
        BCalcEditRoztecClankovRetaze.Name = "BCalcEditRoztecClankovRetaze"
        BCalcEditRoztecClankovRetaze.NemenitDisabledColor = False
        BCalcEditRoztecClankovRetaze.NezobrazovatKalkulacku = True
        BCalcEditRoztecClankovRetaze.NezobrazovatNulu = False
        BCalcEditRoztecClankovRetaze.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditRoztecClankovRetaze.Size = New Size(96, 20)
        BCalcEditRoztecClankovRetaze.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditRoztecClankovRetaze.TabIndex = 18
        BCalcEditRoztecClankovRetaze.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BCalcEditSirkaClankovRetaze
        ' 
        BCalcEditSirkaClankovRetaze.EnterIndex = 0
        BCalcEditSirkaClankovRetaze.EnterStop = False
        BCalcEditSirkaClankovRetaze.HodnotaAutomatickyPamatat = False
        BCalcEditSirkaClankovRetaze.Location = New Point(433, 71)
        BCalcEditSirkaClankovRetaze.Name = "BCalcEditSirkaClankovRetaze"
        BCalcEditSirkaClankovRetaze.NemenitDisabledColor = False
        BCalcEditSirkaClankovRetaze.NezobrazovatKalkulacku = True
        BCalcEditSirkaClankovRetaze.NezobrazovatNulu = False
        BCalcEditSirkaClankovRetaze.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditSirkaClankovRetaze.Size = New Size(106, 20)
        BCalcEditSirkaClankovRetaze.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditSirkaClankovRetaze.TabIndex = 17
        BCalcEditSirkaClankovRetaze.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BCalcEditHrubkaClankovRetaze
        ' 
        BCalcEditHrubkaClankovRetaze.EnterIndex = 0
        BCalcEditHrubkaClankovRetaze.EnterStop = False
        BCalcEditHrubkaClankovRetaze.HodnotaAutomatickyPamatat = False
        BCalcEditHrubkaClankovRetaze.Location = New Point(444, 47)
        BCalcEditHrubkaClankovRetaze.Name = "BCalcEditHrubkaClankovRetaze"
        BCalcEditHrubkaClankovRetaze.NemenitDisabledColor = False
        BCalcEditHrubkaClankovRetaze.NezobrazovatKalkulacku = True
        BCalcEditHrubkaClankovRetaze.NezobrazovatNulu = False
        BCalcEditHrubkaClankovRetaze.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditHrubkaClankovRetaze.Size = New Size(95, 20)
        BCalcEditHrubkaClankovRetaze.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditHrubkaClankovRetaze.TabIndex = 16
        BCalcEditHrubkaClankovRetaze.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BCalcEditPocetDrotovPramenov
        ' 
        BCalcEditPocetDrotovPramenov.EnterIndex = 0
        BCalcEditPocetDrotovPramenov.EnterStop = False
        BCalcEditPocetDrotovPramenov.HodnotaAutomatickyPamatat = False
        BCalcEditPocetDrotovPramenov.Location = New Point(166, 119)
        BCalcEditPocetDrotovPramenov.Name = "BCalcEditPocetDrotovPramenov"
        BCalcEditPocetDrotovPramenov.NemenitDisabledColor = False
        BCalcEditPocetDrotovPramenov.NezobrazovatKalkulacku = True
        BCalcEditPocetDrotovPramenov.NezobrazovatNulu = False
        BCalcEditPocetDrotovPramenov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditPocetDrotovPramenov.Size = New Size(114, 20)
        BCalcEditPocetDrotovPramenov.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditPocetDrotovPramenov.TabIndex = 15
        BCalcEditPocetDrotovPramenov.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BCalcEditPriemer
        ' 
        BCalcEditPriemer.EnterIndex = 0
        BCalcEditPriemer.EnterStop = False
        BCalcEditPriemer.HodnotaAutomatickyPamatat = False
        BCalcEditPriemer.Location = New Point(162, 95)
        BCalcEditPriemer.Name = "BCalcEditPriemer"
        BCalcEditPriemer.NemenitDisabledColor = False
        BCalcEditPriemer.NezobrazovatKalkulacku = True
        BCalcEditPriemer.NezobrazovatNulu = False
        BCalcEditPriemer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditPriemer.Size = New Size(118, 20)
        BCalcEditPriemer.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditPriemer.TabIndex = 14
        BCalcEditPriemer.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BLookUpEditXnoDruhViazaciehoProstriedku
        ' 
        BLookUpEditXnoDruhViazaciehoProstriedku.DajLenPrezeranie = False
        BLookUpEditXnoDruhViazaciehoProstriedku.DetailMember = Nothing
        BLookUpEditXnoDruhViazaciehoProstriedku.EditValueObject = Nothing
        BLookUpEditXnoDruhViazaciehoProstriedku.EnterIndex = 0
        BLookUpEditXnoDruhViazaciehoProstriedku.EnterStop = False
        BLookUpEditXnoDruhViazaciehoProstriedku.Funkcie = Nothing
        BLookUpEditXnoDruhViazaciehoProstriedku.HodnotaAutomatickyPamatat = False
        BLookUpEditXnoDruhViazaciehoProstriedku.Location = New Point(162, 71)
        BLookUpEditXnoDruhViazaciehoProstriedku.Name = "BLookUpEditXnoDruhViazaciehoProstriedku"
        BLookUpEditXnoDruhViazaciehoProstriedku.NoCriteriaAutoHodnota = False
        BLookUpEditXnoDruhViazaciehoProstriedku.NoUpAndDown = True
        BLookUpEditXnoDruhViazaciehoProstriedku.ParentObject = Nothing
        BLookUpEditXnoDruhViazaciehoProstriedku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BLookUpEditXnoDruhViazaciehoProstriedku.Size = New Size(118, 20)
        BLookUpEditXnoDruhViazaciehoProstriedku.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BLookUpEditXnoDruhViazaciehoProstriedku.TabIndex = 13
        BLookUpEditXnoDruhViazaciehoProstriedku.VypniEditTlacitka = True
        BLookUpEditXnoDruhViazaciehoProstriedku.VypniGridTlacitko = False
        BLookUpEditXnoDruhViazaciehoProstriedku.VypniNovy = False
        BLookUpEditXnoDruhViazaciehoProstriedku.VypniTriBodkyTlacitka = False
        ' 
        ' BImageComboBoxEditTypViazaciehoProstriedku
        ' 
        BImageComboBoxEditTypViazaciehoProstriedku.EnterIndex = 0
        BImageComboBoxEditTypViazaciehoProstriedku.EnterStop = False
        BImageComboBoxEditTypViazaciehoProstriedku.HodnotaAutomatickyPamatat = False
        BImageComboBoxEditTypViazaciehoProstriedku.Location = New Point(157, 47)
        BImageComboBoxEditTypViazaciehoProstriedku.Name = "BImageComboBoxEditTypViazaciehoProstriedku"
        BImageComboBoxEditTypViazaciehoProstriedku.NoUpAndDown = True
        BImageComboBoxEditTypViazaciehoProstriedku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BImageComboBoxEditTypViazaciehoProstriedku.Size = New Size(123, 20)
        BImageComboBoxEditTypViazaciehoProstriedku.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BImageComboBoxEditTypViazaciehoProstriedku.TabIndex = 12
        ' 
        ' BCalcEditVyskaOtvoruBrany
        ' 
        BCalcEditVyskaOtvoruBrany.EnterIndex = 0
        BCalcEditVyskaOtvoruBrany.EnterStop = False
        BCalcEditVyskaOtvoruBrany.HodnotaAutomatickyPamatat = False
        BCalcEditVyskaOtvoruBrany.Location = New Point(142, 71)
        BCalcEditVyskaOtvoruBrany.Name = "BCalcEditVyskaOtvoruBrany"
        BCalcEditVyskaOtvoruBrany.NemenitDisabledColor = False
        BCalcEditVyskaOtvoruBrany.NezobrazovatKalkulacku = True
        BCalcEditVyskaOtvoruBrany.NezobrazovatNulu = False
        BCalcEditVyskaOtvoruBrany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditVyskaOtvoruBrany.Size = New Size(118, 20)
        BCalcEditVyskaOtvoruBrany.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditVyskaOtvoruBrany.TabIndex = 11
        BCalcEditVyskaOtvoruBrany.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BCalcEditSirkaOtvoruBrany
        ' 
        BCalcEditSirkaOtvoruBrany.EnterIndex = 0
        BCalcEditSirkaOtvoruBrany.EnterStop = False
        BCalcEditSirkaOtvoruBrany.HodnotaAutomatickyPamatat = False
        BCalcEditSirkaOtvoruBrany.Location = New Point(137, 47)
        BCalcEditSirkaOtvoruBrany.Name = "BCalcEditSirkaOtvoruBrany"
        BCalcEditSirkaOtvoruBrany.NemenitDisabledColor = False
        BCalcEditSirkaOtvoruBrany.NezobrazovatKalkulacku = True
        BCalcEditSirkaOtvoruBrany.NezobrazovatNulu = False
        BCalcEditSirkaOtvoruBrany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditSirkaOtvoruBrany.Size = New Size(123, 20)
        BCalcEditSirkaOtvoruBrany.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditSirkaOtvoruBrany.TabIndex = 10
        BCalcEditSirkaOtvoruBrany.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BTextEditZdvihPohon
        ' 
        BTextEditZdvihPohon.EnterIndex = 0
        BTextEditZdvihPohon.EnterStop = False
        BTextEditZdvihPohon.HodnotaAutomatickyPamatat = False
        BTextEditZdvihPohon.Location = New Point(147, 119)
        BTextEditZdvihPohon.Name = "BTextEditZdvihPohon"
        BTextEditZdvihPohon.NoUpAndDown = True
        BTextEditZdvihPohon.ReadOnlyKeepNormalColors = True
        BTextEditZdvihPohon.Size = New Size(113, 20)
        BTextEditZdvihPohon.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BTextEditZdvihPohon.TabIndex = 9
        ' 
        ' BTextEditZdvihOvladanie
        ' 
        BTextEditZdvihOvladanie.EnterIndex = 0
        BTextEditZdvihOvladanie.EnterStop = False
        BTextEditZdvihOvladanie.HodnotaAutomatickyPamatat = False
        BTextEditZdvihOvladanie.Location = New Point(147, 95)
        BTextEditZdvihOvladanie.Name = "BTextEditZdvihOvladanie"
        BTextEditZdvihOvladanie.NoUpAndDown = True
        BTextEditZdvihOvladanie.ReadOnlyKeepNormalColors = True
        BTextEditZdvihOvladanie.Size = New Size(113, 20)
        BTextEditZdvihOvladanie.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BTextEditZdvihOvladanie.TabIndex = 8
        ' 
        ' BCalcEditRozpatieVylozenie
        ' 
        BCalcEditRozpatieVylozenie.EnterIndex = 0
        BCalcEditRozpatieVylozenie.EnterStop = False
        BCalcEditRozpatieVylozenie.HodnotaAutomatickyPamatat = False
        BCalcEditRozpatieVylozenie.Location = New Point(405, 71)
        BCalcEditRozpatieVylozenie.Name = "BCalcEditRozpatieVylozenie"
        BCalcEditRozpatieVylozenie.NemenitDisabledColor = False
        BCalcEditRozpatieVylozenie.NezobrazovatKalkulacku = True
        BCalcEditRozpatieVylozenie.NezobrazovatNulu = False
        BCalcEditRozpatieVylozenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditRozpatieVylozenie.Size = New Size(115, 20)
        BCalcEditRozpatieVylozenie.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditRozpatieVylozenie.TabIndex = 7
        BCalcEditRozpatieVylozenie.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BCalcEditMenovitaRychlost
        ' 
        BCalcEditMenovitaRychlost.EnterIndex = 0
        BCalcEditMenovitaRychlost.EnterStop = False
        BCalcEditMenovitaRychlost.HodnotaAutomatickyPamatat = False
        BCalcEditMenovitaRychlost.Location = New Point(403, 47)
        BCalcEditMenovitaRychlost.Name = "BCalcEditMenovitaRychlost"
        BCalcEditMenovitaRychlost.NemenitDisabledColor = False
        BCalcEditMenovitaRychlost.NezobrazovatKalkulacku = True
        BCalcEditMenovitaRychlost.NezobrazovatNulu = False
        BCalcEditMenovitaRychlost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditMenovitaRychlost.Size = New Size(117, 20)
        BCalcEditMenovitaRychlost.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditMenovitaRychlost.TabIndex = 6
        BCalcEditMenovitaRychlost.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BCalcEditZdvih
        ' 
        BCalcEditZdvih.EnterIndex = 0
        BCalcEditZdvih.EnterStop = False
        BCalcEditZdvih.HodnotaAutomatickyPamatat = False
        BCalcEditZdvih.Location = New Point(147, 71)
        BCalcEditZdvih.Name = "BCalcEditZdvih"
        BCalcEditZdvih.NemenitDisabledColor = False
        BCalcEditZdvih.NezobrazovatKalkulacku = True
        BCalcEditZdvih.NezobrazovatNulu = False
        BCalcEditZdvih.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditZdvih.Size = New Size(113, 20)
        BCalcEditZdvih.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditZdvih.TabIndex = 5
        BCalcEditZdvih.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BCalcEditZdvihNosnost
        ' 
        BCalcEditZdvihNosnost.EnterIndex = 0
        BCalcEditZdvihNosnost.EnterStop = False
        BCalcEditZdvihNosnost.HodnotaAutomatickyPamatat = False
        BCalcEditZdvihNosnost.Location = New Point(147, 47)
        BCalcEditZdvihNosnost.Name = "BCalcEditZdvihNosnost"
        BCalcEditZdvihNosnost.NemenitDisabledColor = False
        BCalcEditZdvihNosnost.NezobrazovatKalkulacku = True
        BCalcEditZdvihNosnost.NezobrazovatNulu = False
        BCalcEditZdvihNosnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BCalcEditZdvihNosnost.Size = New Size(113, 20)
        BCalcEditZdvihNosnost.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BCalcEditZdvihNosnost.TabIndex = 4
        BCalcEditZdvihNosnost.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' LayoutControlGroup1
        ' 
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {TabbedControlGroup1})
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.Size = New Size(800, 190)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' TabbedControlGroup1
        ' 
        TabbedControlGroup1.Location = New Point(0, 0)
        TabbedControlGroup1.Name = "TabbedControlGroup1"
        TabbedControlGroup1.SelectedTabPage = LayoutControlGroup5
        TabbedControlGroup1.Size = New Size(780, 170)
        TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlGroup2, LayoutControlGroup6, LayoutControlGroup3, LayoutControlGroup4, LayoutControlGroup5, BLayoutControlGroup1})
        ' 
        ' LayoutControlGroup5
        ' 
        LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem24, EmptySpaceItem8, BLayoutControlItem4, BLayoutControlItem5, BLayoutControlItem6, BLayoutControlItem7, EmptySpaceItem10, EmptySpaceItem11, BLayoutControlItem8, BLayoutControlItem9, BLayoutControlItem10, BLayoutControlItem11})
        LayoutControlGroup5.Location = New Point(0, 0)
        LayoutControlGroup5.Name = "LayoutControlGroup5"
        LayoutControlGroup5.Size = New Size(756, 123)
        LayoutControlGroup5.Text = "Výťah"
        ' 
        ' LayoutControlItem24
        ' 
        LayoutControlItem24.Control = BTextEditPocetStanicNakladisk
        LayoutControlItem24.Location = New Point(0, 0)
        LayoutControlItem24.Name = "LayoutControlItem24"
        LayoutControlItem24.Size = New Size(200, 24)
        LayoutControlItem24.Text = "Počet staníc / nákladísk"
        LayoutControlItem24.TextSize = New Size(111, 13)
        ' 
        ' EmptySpaceItem8
        ' 
        EmptySpaceItem8.Location = New Point(368, 96)
        EmptySpaceItem8.Name = "EmptySpaceItem8"
        EmptySpaceItem8.Size = New Size(388, 27)
        ' 
        ' BLayoutControlItem4
        ' 
        BLayoutControlItem4.Control = BTextEditNosneProstriedky
        BLayoutControlItem4.Location = New Point(0, 24)
        BLayoutControlItem4.Name = "BLayoutControlItem4"
        BLayoutControlItem4.Size = New Size(358, 24)
        BLayoutControlItem4.Text = "Nosné prostriedky"
        BLayoutControlItem4.TextSize = New Size(111, 13)
        ' 
        ' BLayoutControlItem5
        ' 
        BLayoutControlItem5.Control = BTextEditSachta
        BLayoutControlItem5.Location = New Point(0, 48)
        BLayoutControlItem5.Name = "BLayoutControlItem5"
        BLayoutControlItem5.Size = New Size(358, 24)
        BLayoutControlItem5.Text = "Šachta"
        BLayoutControlItem5.TextSize = New Size(111, 13)
        ' 
        ' BLayoutControlItem6
        ' 
        BLayoutControlItem6.Control = BTextEditRozvodovaSustava
        BLayoutControlItem6.Location = New Point(368, 0)
        BLayoutControlItem6.Name = "BLayoutControlItem6"
        BLayoutControlItem6.Size = New Size(388, 24)
        BLayoutControlItem6.Text = "Rozvodová sústava"
        BLayoutControlItem6.TextSize = New Size(111, 13)
        ' 
        ' BLayoutControlItem7
        ' 
        BLayoutControlItem7.Control = BTextEditMeraciePristroje
        BLayoutControlItem7.Location = New Point(368, 24)
        BLayoutControlItem7.Name = "BLayoutControlItem7"
        BLayoutControlItem7.Size = New Size(388, 24)
        BLayoutControlItem7.Text = "Meracie prístroje"
        BLayoutControlItem7.TextSize = New Size(111, 13)
        ' 
        ' EmptySpaceItem10
        ' 
        EmptySpaceItem10.Location = New Point(200, 0)
        EmptySpaceItem10.Name = "EmptySpaceItem10"
        EmptySpaceItem10.Size = New Size(158, 24)
        ' 
        ' EmptySpaceItem11
        ' 
        EmptySpaceItem11.Location = New Point(358, 0)
        EmptySpaceItem11.MaxSize = New Size(10, 0)
        EmptySpaceItem11.MinSize = New Size(10, 10)
        EmptySpaceItem11.Name = "EmptySpaceItem11"
        EmptySpaceItem11.Size = New Size(10, 123)
        EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' 
        ' LayoutControlGroup2
        ' 
        LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1, LayoutControlItem2, LayoutControlItem5, LayoutControlItem6, EmptySpaceItem1, LayoutControlItem3, LayoutControlItem4, EmptySpaceItem5})
        LayoutControlGroup2.Location = New Point(0, 0)
        LayoutControlGroup2.Name = "LayoutControlGroup2"
        LayoutControlGroup2.Size = New Size(756, 123)
        LayoutControlGroup2.Text = "Základné parametre"
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = BCalcEditZdvihNosnost
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(240, 24)
        LayoutControlItem1.Text = "Nosnosť (kg)"
        LayoutControlItem1.TextSize = New Size(111, 13)
        ' 
        ' LayoutControlItem2
        ' 
        LayoutControlItem2.Control = BCalcEditZdvih
        LayoutControlItem2.Location = New Point(0, 24)
        LayoutControlItem2.Name = "LayoutControlItem2"
        LayoutControlItem2.Size = New Size(240, 24)
        LayoutControlItem2.Text = "Zdvih (m)"
        LayoutControlItem2.TextSize = New Size(111, 13)
        ' 
        ' LayoutControlItem5
        ' 
        LayoutControlItem5.Control = BTextEditZdvihOvladanie
        LayoutControlItem5.Location = New Point(0, 48)
        LayoutControlItem5.Name = "LayoutControlItem5"
        LayoutControlItem5.Size = New Size(240, 24)
        LayoutControlItem5.Text = "Ovládanie"
        LayoutControlItem5.TextSize = New Size(111, 13)
        ' 
        ' LayoutControlItem6
        ' 
        LayoutControlItem6.Control = BTextEditZdvihPohon
        LayoutControlItem6.Location = New Point(0, 72)
        LayoutControlItem6.Name = "LayoutControlItem6"
        LayoutControlItem6.Size = New Size(240, 51)
        LayoutControlItem6.Text = "Druh pohonu"
        LayoutControlItem6.TextSize = New Size(111, 13)
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.Location = New Point(240, 0)
        EmptySpaceItem1.MaxSize = New Size(20, 0)
        EmptySpaceItem1.MinSize = New Size(20, 10)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(20, 123)
        EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' 
        ' LayoutControlItem3
        ' 
        LayoutControlItem3.Control = BCalcEditMenovitaRychlost
        LayoutControlItem3.Location = New Point(260, 0)
        LayoutControlItem3.Name = "LayoutControlItem3"
        LayoutControlItem3.Size = New Size(240, 24)
        LayoutControlItem3.Text = "Menovitá rýchlosť (m/s)"
        LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem3.TextSize = New Size(114, 13)
        LayoutControlItem3.TextToControlDistance = 5
        ' 
        ' LayoutControlItem4
        ' 
        LayoutControlItem4.Control = BCalcEditRozpatieVylozenie
        LayoutControlItem4.Location = New Point(260, 24)
        LayoutControlItem4.Name = "LayoutControlItem4"
        LayoutControlItem4.Size = New Size(240, 99)
        LayoutControlItem4.Text = "Rozpätie / vyloženie (m)"
        LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem4.TextSize = New Size(116, 13)
        LayoutControlItem4.TextToControlDistance = 5
        ' 
        ' EmptySpaceItem5
        ' 
        EmptySpaceItem5.Location = New Point(500, 0)
        EmptySpaceItem5.Name = "EmptySpaceItem5"
        EmptySpaceItem5.Size = New Size(256, 123)
        ' 
        ' LayoutControlGroup6
        ' 
        LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem7, LayoutControlItem8, EmptySpaceItem2})
        LayoutControlGroup6.Location = New Point(0, 0)
        LayoutControlGroup6.Name = "LayoutControlGroup6"
        LayoutControlGroup6.Size = New Size(756, 123)
        LayoutControlGroup6.Text = "Posuvná brána"
        ' 
        ' LayoutControlItem7
        ' 
        LayoutControlItem7.Control = BCalcEditSirkaOtvoruBrany
        LayoutControlItem7.Location = New Point(0, 0)
        LayoutControlItem7.Name = "LayoutControlItem7"
        LayoutControlItem7.Size = New Size(240, 24)
        LayoutControlItem7.Text = "Šírka otvoru brány (m)"
        LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem7.TextSize = New Size(108, 13)
        LayoutControlItem7.TextToControlDistance = 5
        ' 
        ' LayoutControlItem8
        ' 
        LayoutControlItem8.Control = BCalcEditVyskaOtvoruBrany
        LayoutControlItem8.Location = New Point(0, 24)
        LayoutControlItem8.Name = "LayoutControlItem8"
        LayoutControlItem8.Size = New Size(240, 99)
        LayoutControlItem8.Text = "Výška otvoru brány (m)"
        LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem8.TextSize = New Size(113, 13)
        LayoutControlItem8.TextToControlDistance = 5
        ' 
        ' EmptySpaceItem2
        ' 
        EmptySpaceItem2.Location = New Point(240, 0)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New Size(516, 123)
        ' 
        ' LayoutControlGroup3
        ' 
        LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem9, LayoutControlItem10, LayoutControlItem11, LayoutControlItem12, EmptySpaceItem3, LayoutControlItem13, LayoutControlItem14, LayoutControlItem15, EmptySpaceItem4, LayoutControlItem16, LayoutControlItem17, LayoutControlItem18})
        LayoutControlGroup3.Location = New Point(0, 0)
        LayoutControlGroup3.Name = "LayoutControlGroup3"
        LayoutControlGroup3.Size = New Size(756, 123)
        LayoutControlGroup3.Text = "Viazací prostriedok"
        ' 
        ' LayoutControlItem9
        ' 
        LayoutControlItem9.Control = BImageComboBoxEditTypViazaciehoProstriedku
        LayoutControlItem9.Location = New Point(0, 0)
        LayoutControlItem9.Name = "LayoutControlItem9"
        LayoutControlItem9.Size = New Size(260, 24)
        LayoutControlItem9.Text = "Typ viazacieho prostriedku"
        LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem9.TextSize = New Size(128, 13)
        LayoutControlItem9.TextToControlDistance = 5
        ' 
        ' LayoutControlItem10
        ' 
        LayoutControlItem10.Control = BLookUpEditXnoDruhViazaciehoProstriedku
        LayoutControlItem10.Location = New Point(0, 24)
        LayoutControlItem10.Name = "LayoutControlItem10"
        LayoutControlItem10.Size = New Size(260, 24)
        LayoutControlItem10.Text = "Druh viazacieho prostriedku"
        LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem10.TextSize = New Size(133, 13)
        LayoutControlItem10.TextToControlDistance = 5
        ' 
        ' LayoutControlItem11
        ' 
        LayoutControlItem11.Control = BCalcEditPriemer
        LayoutControlItem11.Location = New Point(0, 48)
        LayoutControlItem11.Name = "LayoutControlItem11"
        LayoutControlItem11.Size = New Size(260, 24)
        LayoutControlItem11.Text = "Menovitý priemer lana (mm)"
        LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem11.TextSize = New Size(133, 13)
        LayoutControlItem11.TextToControlDistance = 5
        ' 
        ' LayoutControlItem12
        ' 
        LayoutControlItem12.Control = BCalcEditPocetDrotovPramenov
        LayoutControlItem12.Location = New Point(0, 72)
        LayoutControlItem12.Name = "LayoutControlItem12"
        LayoutControlItem12.Size = New Size(260, 51)
        LayoutControlItem12.Text = "Počet drôtov/prameňov lana"
        LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem12.TextSize = New Size(137, 13)
        LayoutControlItem12.TextToControlDistance = 5
        ' 
        ' EmptySpaceItem3
        ' 
        EmptySpaceItem3.Location = New Point(260, 0)
        EmptySpaceItem3.MaxSize = New Size(20, 0)
        EmptySpaceItem3.MinSize = New Size(20, 10)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New Size(20, 123)
        EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' 
        ' LayoutControlItem13
        ' 
        LayoutControlItem13.Control = BCalcEditHrubkaClankovRetaze
        LayoutControlItem13.Location = New Point(280, 0)
        LayoutControlItem13.Name = "LayoutControlItem13"
        LayoutControlItem13.Size = New Size(239, 24)
        LayoutControlItem13.Text = "Hrúbka článkov reťaze (mm)"
        LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem13.TextSize = New Size(135, 13)
        LayoutControlItem13.TextToControlDistance = 5
        ' 
        ' LayoutControlItem14
        ' 
        LayoutControlItem14.Control = BCalcEditSirkaClankovRetaze
        LayoutControlItem14.Location = New Point(280, 24)
        LayoutControlItem14.Name = "LayoutControlItem14"
        LayoutControlItem14.Size = New Size(239, 24)
        LayoutControlItem14.Text = "Šírka článkov reťaze (mm)"
        LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem14.TextSize = New Size(124, 13)
        LayoutControlItem14.TextToControlDistance = 5
        ' 
        ' LayoutControlItem15
        ' 
        LayoutControlItem15.Control = BCalcEditRoztecClankovRetaze
        LayoutControlItem15.Location = New Point(280, 48)
        LayoutControlItem15.Name = "LayoutControlItem15"
        LayoutControlItem15.Size = New Size(239, 75)
        LayoutControlItem15.Text = "Rozteč článkov reťaze (mm)"
        LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem15.TextSize = New Size(134, 13)
        LayoutControlItem15.TextToControlDistance = 5
        ' 
        ' EmptySpaceItem4
        ' 
        EmptySpaceItem4.Location = New Point(519, 0)
        EmptySpaceItem4.MaxSize = New Size(20, 0)
        EmptySpaceItem4.MinSize = New Size(20, 10)
        EmptySpaceItem4.Name = "EmptySpaceItem4"
        EmptySpaceItem4.Size = New Size(20, 123)
        EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' 
        ' LayoutControlItem16
        ' 
        LayoutControlItem16.Control = BTextEditTrieda
        LayoutControlItem16.Location = New Point(539, 0)
        LayoutControlItem16.Name = "LayoutControlItem16"
        LayoutControlItem16.Size = New Size(217, 24)
        LayoutControlItem16.Text = "Trieda"
        LayoutControlItem16.TextSize = New Size(111, 13)
        ' 
        ' LayoutControlItem17
        ' 
        LayoutControlItem17.Control = BCalcEditDlzka
        LayoutControlItem17.Location = New Point(539, 24)
        LayoutControlItem17.Name = "LayoutControlItem17"
        LayoutControlItem17.Size = New Size(217, 24)
        LayoutControlItem17.Text = "Dĺžka (m)"
        LayoutControlItem17.TextSize = New Size(111, 13)
        ' 
        ' LayoutControlItem18
        ' 
        LayoutControlItem18.Control = BCalcEditVaha
        LayoutControlItem18.Location = New Point(539, 48)
        LayoutControlItem18.Name = "LayoutControlItem18"
        LayoutControlItem18.Size = New Size(217, 75)
        LayoutControlItem18.Text = "Váha (kg)"
        LayoutControlItem18.TextSize = New Size(111, 13)
        ' 
        ' LayoutControlGroup4
        ' 
        LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem19, LayoutControlItem20, LayoutControlItem21, LayoutControlItem22, EmptySpaceItem6, LayoutControlItem23, EmptySpaceItem7})
        LayoutControlGroup4.Location = New Point(0, 0)
        LayoutControlGroup4.Name = "LayoutControlGroup4"
        LayoutControlGroup4.Size = New Size(756, 123)
        LayoutControlGroup4.Text = "Vysokozdvižný a nízkozdvižný vozík"
        ' 
        ' LayoutControlItem19
        ' 
        LayoutControlItem19.Control = BTextEditDruhVozika
        LayoutControlItem19.Location = New Point(0, 0)
        LayoutControlItem19.Name = "LayoutControlItem19"
        LayoutControlItem19.Size = New Size(240, 24)
        LayoutControlItem19.Text = "Druh vozíka"
        LayoutControlItem19.TextSize = New Size(111, 13)
        ' 
        ' LayoutControlItem20
        ' 
        LayoutControlItem20.Control = BTextEditTypVozika
        LayoutControlItem20.Location = New Point(0, 24)
        LayoutControlItem20.Name = "LayoutControlItem20"
        LayoutControlItem20.Size = New Size(240, 24)
        LayoutControlItem20.Text = "Typ vozíka"
        LayoutControlItem20.TextSize = New Size(111, 13)
        ' 
        ' LayoutControlItem21
        ' 
        LayoutControlItem21.Control = BImageComboBoxEditPalivoVozika
        LayoutControlItem21.Location = New Point(0, 48)
        LayoutControlItem21.Name = "LayoutControlItem21"
        LayoutControlItem21.Size = New Size(240, 24)
        LayoutControlItem21.Text = "Palivo"
        LayoutControlItem21.TextSize = New Size(111, 13)
        ' 
        ' LayoutControlItem22
        ' 
        LayoutControlItem22.Control = BImageComboBoxEditDruhTrakcieVozika
        LayoutControlItem22.Location = New Point(0, 72)
        LayoutControlItem22.Name = "LayoutControlItem22"
        LayoutControlItem22.Size = New Size(240, 51)
        LayoutControlItem22.Text = "Druh trakcie"
        LayoutControlItem22.TextSize = New Size(111, 13)
        ' 
        ' EmptySpaceItem6
        ' 
        EmptySpaceItem6.Location = New Point(240, 0)
        EmptySpaceItem6.MaxSize = New Size(20, 0)
        EmptySpaceItem6.MinSize = New Size(20, 10)
        EmptySpaceItem6.Name = "EmptySpaceItem6"
        EmptySpaceItem6.Size = New Size(20, 123)
        EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' 
        ' LayoutControlItem23
        ' 
        LayoutControlItem23.Control = BCalcEditMaxVykonVozika
        LayoutControlItem23.Location = New Point(260, 0)
        LayoutControlItem23.Name = "LayoutControlItem23"
        LayoutControlItem23.Size = New Size(240, 123)
        LayoutControlItem23.Text = "Max. výkon (kW)"
        LayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem23.TextSize = New Size(82, 13)
        LayoutControlItem23.TextToControlDistance = 5
        ' 
        ' EmptySpaceItem7
        ' 
        EmptySpaceItem7.Location = New Point(500, 0)
        EmptySpaceItem7.Name = "EmptySpaceItem7"
        EmptySpaceItem7.Size = New Size(256, 123)
        ' 
        ' BLayoutControlGroup1
        ' 
        BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem1, BLayoutControlItem2, BLayoutControlItem3, EmptySpaceItem9})
        BLayoutControlGroup1.Location = New Point(0, 0)
        BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        BLayoutControlGroup1.Size = New Size(756, 123)
        BLayoutControlGroup1.Text = "Žeriav"
        ' 
        ' BLayoutControlItem1
        ' 
        BLayoutControlItem1.Control = BCalcEditRychlostZeriava
        BLayoutControlItem1.Location = New Point(0, 0)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(248, 24)
        BLayoutControlItem1.Text = "Rýchlosť pojazdu žeriava (m/min)"
        BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        BLayoutControlItem1.TextSize = New Size(160, 13)
        BLayoutControlItem1.TextToControlDistance = 5
        ' 
        ' BLayoutControlItem2
        ' 
        BLayoutControlItem2.Control = BCalcEditRychlostMacky
        BLayoutControlItem2.Location = New Point(0, 24)
        BLayoutControlItem2.Name = "BLayoutControlItem2"
        BLayoutControlItem2.Size = New Size(248, 24)
        BLayoutControlItem2.Text = "Rýchlosť pojazdu mačky (m/min)"
        BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        BLayoutControlItem2.TextSize = New Size(155, 13)
        BLayoutControlItem2.TextToControlDistance = 5
        ' 
        ' BLayoutControlItem3
        ' 
        BLayoutControlItem3.Control = BCalcEditRychlostZdvihu
        BLayoutControlItem3.Location = New Point(0, 48)
        BLayoutControlItem3.Name = "BLayoutControlItem3"
        BLayoutControlItem3.Size = New Size(248, 75)
        BLayoutControlItem3.Text = "Rýchlosť zdvihu (m/min)"
        BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        BLayoutControlItem3.TextSize = New Size(115, 13)
        BLayoutControlItem3.TextToControlDistance = 5
        ' 
        ' EmptySpaceItem9
        ' 
        EmptySpaceItem9.Location = New Point(248, 0)
        EmptySpaceItem9.Name = "EmptySpaceItem9"
        EmptySpaceItem9.Size = New Size(508, 123)
        ' 
        ' BTextEditNarazniky
        ' 
        BTextEditNarazniky.EnterIndex = 0
        BTextEditNarazniky.EnterStop = False
        BTextEditNarazniky.HodnotaAutomatickyPamatat = False
        BTextEditNarazniky.Location = New Point(147, 119)
        BTextEditNarazniky.Name = "BTextEditNarazniky"
        BTextEditNarazniky.NoUpAndDown = True
        BTextEditNarazniky.ReadOnlyKeepNormalColors = True
        BTextEditNarazniky.Size = New Size(231, 20)
        BTextEditNarazniky.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BTextEditNarazniky.TabIndex = 35
        ' 
        ' BLayoutControlItem8
        ' 
        BLayoutControlItem8.Control = BTextEditNarazniky
        BLayoutControlItem8.Location = New Point(0, 72)
        BLayoutControlItem8.Name = "BLayoutControlItem8"
        BLayoutControlItem8.Size = New Size(358, 24)
        BLayoutControlItem8.Text = "Nárazníky"
        BLayoutControlItem8.TextSize = New Size(111, 13)
        ' 
        ' BTextEditZachytavace
        ' 
        BTextEditZachytavace.EnterIndex = 0
        BTextEditZachytavace.EnterStop = False
        BTextEditZachytavace.HodnotaAutomatickyPamatat = False
        BTextEditZachytavace.Location = New Point(515, 95)
        BTextEditZachytavace.Name = "BTextEditZachytavace"
        BTextEditZachytavace.NoUpAndDown = True
        BTextEditZachytavace.ReadOnlyKeepNormalColors = True
        BTextEditZachytavace.Size = New Size(261, 20)
        BTextEditZachytavace.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BTextEditZachytavace.TabIndex = 36
        ' 
        ' BLayoutControlItem9
        ' 
        BLayoutControlItem9.Control = BTextEditZachytavace
        BLayoutControlItem9.Location = New Point(368, 48)
        BLayoutControlItem9.Name = "BLayoutControlItem9"
        BLayoutControlItem9.Size = New Size(388, 24)
        BLayoutControlItem9.Text = "Zachytávače"
        BLayoutControlItem9.TextSize = New Size(111, 13)
        ' 
        ' BTextEditDrevnyUzaver
        ' 
        BTextEditDrevnyUzaver.EnterIndex = 0
        BTextEditDrevnyUzaver.EnterStop = False
        BTextEditDrevnyUzaver.HodnotaAutomatickyPamatat = False
        BTextEditDrevnyUzaver.Location = New Point(515, 119)
        BTextEditDrevnyUzaver.Name = "BTextEditDrevnyUzaver"
        BTextEditDrevnyUzaver.NoUpAndDown = True
        BTextEditDrevnyUzaver.ReadOnlyKeepNormalColors = True
        BTextEditDrevnyUzaver.Size = New Size(261, 20)
        BTextEditDrevnyUzaver.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BTextEditDrevnyUzaver.TabIndex = 37
        ' 
        ' BLayoutControlItem10
        ' 
        BLayoutControlItem10.Control = BTextEditDrevnyUzaver
        BLayoutControlItem10.Location = New Point(368, 72)
        BLayoutControlItem10.Name = "BLayoutControlItem10"
        BLayoutControlItem10.Size = New Size(388, 24)
        BLayoutControlItem10.Text = "Drevný uzáver"
        BLayoutControlItem10.TextSize = New Size(111, 13)
        ' 
        ' BTextEditObmedzovacR
        ' 
        BTextEditObmedzovacR.EnterIndex = 0
        BTextEditObmedzovacR.EnterStop = False
        BTextEditObmedzovacR.HodnotaAutomatickyPamatat = False
        BTextEditObmedzovacR.Location = New Point(147, 143)
        BTextEditObmedzovacR.Name = "BTextEditObmedzovacR"
        BTextEditObmedzovacR.NoUpAndDown = True
        BTextEditObmedzovacR.ReadOnlyKeepNormalColors = True
        BTextEditObmedzovacR.Size = New Size(231, 20)
        BTextEditObmedzovacR.StyleController = BLayoutControlTechParamZdvihacieVTZ
        BTextEditObmedzovacR.TabIndex = 38
        ' 
        ' BLayoutControlItem11
        ' 
        BLayoutControlItem11.Control = BTextEditObmedzovacR
        BLayoutControlItem11.Location = New Point(0, 96)
        BLayoutControlItem11.Name = "BLayoutControlItem11"
        BLayoutControlItem11.Size = New Size(358, 27)
        BLayoutControlItem11.Text = "Obmedzovač rýchlosti"
        BLayoutControlItem11.TextSize = New Size(111, 13)
        ' 
        ' TechParamZdvihacieVTZ
        ' 
        Controls.Add(BLayoutControlTechParamZdvihacieVTZ)
        Name = "TechParamZdvihacieVTZ"
        Size = New Size(800, 190)
        CType(BLayoutControlTechParamZdvihacieVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControlTechParamZdvihacieVTZ.ResumeLayout(False)
        CType(BTextEditMeraciePristroje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditRozvodovaSustava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditSachta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditNosneProstriedky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditRychlostZdvihu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditRychlostMacky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditRychlostZeriava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditPocetStanicNakladisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditMaxVykonVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BImageComboBoxEditDruhTrakcieVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BImageComboBoxEditPalivoVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditTypVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditDruhVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditVaha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDlzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditTrieda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditRoztecClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditSirkaClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditHrubkaClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPocetDrotovPramenov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPriemer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditXnoDruhViazaciehoProstriedku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BImageComboBoxEditTypViazaciehoProstriedku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditVyskaOtvoruBrany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditSirkaOtvoruBrany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditZdvihPohon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditZdvihOvladanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditRozpatieVylozenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditMenovitaRychlost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZdvih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZdvihNosnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditNarazniky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditZachytavace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditDrevnyUzaver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditObmedzovacR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
End Namespace
