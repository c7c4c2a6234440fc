Imports ObneDor.Fw.Win.DevEx
Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2021
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2021))
        CType(BChs01_somPlatitel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_prepojenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_zapocitanieLicencie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_obmedzenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_ukoncujemPar17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_uplatnujemPar17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r15psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01R14supis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01R16obec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r13ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r04cinnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r12email.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r11telefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01R08psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01R07supis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r10stat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r09obec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r06ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r05obchodneMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEdit04sknace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEdit02ico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEdit03forma2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEdit03forma1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditDruhDPdod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditDruhDPopr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDatumDpDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDatumDpDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs01R17pocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditB01DIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDatumDpOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDatumDpOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditDruhDP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditZamknuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Strana1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Strana2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Strana4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(ButtonEditCestaNaUlozenieXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        XtraScrollableControl16.SuspendLayout()
        CType(BTs16prijimatel3meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel3cislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel3ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel3obec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel3psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel3forma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel3ico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs16prijimatel3suma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs16prijimatel3poradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel2obec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel2psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel2cislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel2ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel2meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel2forma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel2ico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs16prijimatel2suma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs16prijimatel2poradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel1obec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel1psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel1cislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel1ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel1meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel1forma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16prijimatel1ico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs16prijimatel1suma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs16prijimatel1poradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs16dic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        XtraScrollableControl15.SuspendLayout()
        CType(BTs15cieleProjektu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs15ciele.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs15R09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs15R08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs15R07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs15R06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs15R05s03odpocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs15R05s02narok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BDs15datumR05s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BDs15datumR05s01do.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BDs15datumR05s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BChs01_somPlatitel
        ' 
        BChs01_somPlatitel.MenuManager = BarManagerEdit
        BChs01_somPlatitel.Name = "BChs01_somPlatitel"
        TryCast(BChs01_somPlatitel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BChs01_somPlatitel.Properties.Caption")
        ' 
        ' BChs01_prepojenie
        ' 
        BChs01_prepojenie.EnterIndex = 0
        BChs01_prepojenie.EnterStop = False
        BChs01_prepojenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BChs01_prepojenie, "BChs01_prepojenie")
        BChs01_prepojenie.MenuManager = BarManagerEdit
        BChs01_prepojenie.Name = "BChs01_prepojenie"
        TryCast(BChs01_prepojenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BChs01_prepojenie.Properties.Caption")
        ' 
        ' BChs01_zapocitanieLicencie
        ' 
        BChs01_zapocitanieLicencie.EnterIndex = 0
        BChs01_zapocitanieLicencie.EnterStop = False
        BChs01_zapocitanieLicencie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BChs01_zapocitanieLicencie, "BChs01_zapocitanieLicencie")
        BChs01_zapocitanieLicencie.MenuManager = BarManagerEdit
        BChs01_zapocitanieLicencie.Name = "BChs01_zapocitanieLicencie"
        TryCast(BChs01_zapocitanieLicencie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BChs01_zapocitanieLicencie.Properties.Caption")
        ' 
        ' BChs01_obmedzenie
        ' 
        BChs01_obmedzenie.EnterIndex = 0
        BChs01_obmedzenie.EnterStop = False
        BChs01_obmedzenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BChs01_obmedzenie, "BChs01_obmedzenie")
        BChs01_obmedzenie.MenuManager = BarManagerEdit
        BChs01_obmedzenie.Name = "BChs01_obmedzenie"
        TryCast(BChs01_obmedzenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BChs01_obmedzenie.Properties.Caption")
        ' 
        ' BChs01_ukoncujemPar17
        ' 
        BChs01_ukoncujemPar17.EnterIndex = 0
        BChs01_ukoncujemPar17.EnterStop = False
        BChs01_ukoncujemPar17.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BChs01_ukoncujemPar17, "BChs01_ukoncujemPar17")
        BChs01_ukoncujemPar17.MenuManager = BarManagerEdit
        BChs01_ukoncujemPar17.Name = "BChs01_ukoncujemPar17"
        TryCast(BChs01_ukoncujemPar17.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BChs01_ukoncujemPar17.Properties.Caption")
        ' 
        ' BChs01_uplatnujemPar17
        ' 
        BChs01_uplatnujemPar17.EnterIndex = 0
        BChs01_uplatnujemPar17.EnterStop = False
        BChs01_uplatnujemPar17.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BChs01_uplatnujemPar17, "BChs01_uplatnujemPar17")
        BChs01_uplatnujemPar17.MenuManager = BarManagerEdit
        BChs01_uplatnujemPar17.Name = "BChs01_uplatnujemPar17"
        TryCast(BChs01_uplatnujemPar17.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BChs01_uplatnujemPar17.Properties.Caption")
        ' 
        ' BTs01r15psc
        ' 
        BTs01r15psc.EnterIndex = 0
        BTs01r15psc.EnterStop = False
        BTs01r15psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r15psc, "BTs01r15psc")
        BTs01r15psc.MenuManager = BarManagerEdit
        BTs01r15psc.Name = "BTs01r15psc"
        BTs01r15psc.NoUpAndDown = True
        BTs01r15psc.ReadOnlyKeepNormalColors = True
        ' 
        ' BTs01R14supis
        ' 
        BTs01R14supis.EnterIndex = 0
        BTs01R14supis.EnterStop = False
        BTs01R14supis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01R14supis, "BTs01R14supis")
        BTs01R14supis.MenuManager = BarManagerEdit
        BTs01R14supis.Name = "BTs01R14supis"
        BTs01R14supis.NoUpAndDown = True
        BTs01R14supis.ReadOnlyKeepNormalColors = True
        ' 
        ' BTs01R16obec
        ' 
        BTs01R16obec.EnterIndex = 0
        BTs01R16obec.EnterStop = False
        BTs01R16obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01R16obec, "BTs01R16obec")
        BTs01R16obec.MenuManager = BarManagerEdit
        BTs01R16obec.Name = "BTs01R16obec"
        BTs01R16obec.NoUpAndDown = True
        BTs01R16obec.ReadOnlyKeepNormalColors = True
        ' 
        ' BTs01r13ulica
        ' 
        BTs01r13ulica.EnterIndex = 0
        BTs01r13ulica.EnterStop = False
        BTs01r13ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r13ulica, "BTs01r13ulica")
        BTs01r13ulica.MenuManager = BarManagerEdit
        BTs01r13ulica.Name = "BTs01r13ulica"
        BTs01r13ulica.NoUpAndDown = True
        BTs01r13ulica.ReadOnlyKeepNormalColors = True
        ' 
        ' BTs01r04cinnost
        ' 
        BTs01r04cinnost.EnterIndex = 0
        BTs01r04cinnost.EnterStop = False
        BTs01r04cinnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r04cinnost, "BTs01r04cinnost")
        BTs01r04cinnost.MenuManager = BarManagerEdit
        BTs01r04cinnost.Name = "BTs01r04cinnost"
        BTs01r04cinnost.NoUpAndDown = True
        BTs01r04cinnost.ReadOnlyKeepNormalColors = True
        ' 
        ' BTs01r12email
        ' 
        BTs01r12email.EnterIndex = 0
        BTs01r12email.EnterStop = False
        BTs01r12email.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r12email, "BTs01r12email")
        BTs01r12email.MenuManager = BarManagerEdit
        BTs01r12email.Name = "BTs01r12email"
        BTs01r12email.NoUpAndDown = True
        BTs01r12email.ReadOnlyKeepNormalColors = True
        ' 
        ' BTs01r11telefon
        ' 
        BTs01r11telefon.EnterIndex = 0
        BTs01r11telefon.EnterStop = False
        BTs01r11telefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r11telefon, "BTs01r11telefon")
        BTs01r11telefon.MenuManager = BarManagerEdit
        BTs01r11telefon.Name = "BTs01r11telefon"
        BTs01r11telefon.NoUpAndDown = True
        BTs01r11telefon.ReadOnlyKeepNormalColors = True
        ' 
        ' BTs01R08psc
        ' 
        BTs01R08psc.EnterIndex = 0
        BTs01R08psc.EnterStop = False
        BTs01R08psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01R08psc, "BTs01R08psc")
        BTs01R08psc.MenuManager = BarManagerEdit
        BTs01R08psc.Name = "BTs01R08psc"
        BTs01R08psc.NoUpAndDown = True
        BTs01R08psc.ReadOnlyKeepNormalColors = True
        ' 
        ' BTs01R07supis
        ' 
        BTs01R07supis.EnterIndex = 0
        BTs01R07supis.EnterStop = False
        BTs01R07supis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01R07supis, "BTs01R07supis")
        BTs01R07supis.MenuManager = BarManagerEdit
        BTs01R07supis.Name = "BTs01R07supis"
        BTs01R07supis.NoUpAndDown = True
        BTs01R07supis.ReadOnlyKeepNormalColors = True
        ' 
        ' BTs01r10stat
        ' 
        BTs01r10stat.EnterIndex = 0
        BTs01r10stat.EnterStop = False
        BTs01r10stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r10stat, "BTs01r10stat")
        BTs01r10stat.MenuManager = BarManagerEdit
        BTs01r10stat.Name = "BTs01r10stat"
        BTs01r10stat.NoUpAndDown = True
        BTs01r10stat.ReadOnlyKeepNormalColors = True
        ' 
        ' BTs01r09obec
        ' 
        BTs01r09obec.EnterIndex = 0
        BTs01r09obec.EnterStop = False
        BTs01r09obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r09obec, "BTs01r09obec")
        BTs01r09obec.MenuManager = BarManagerEdit
        BTs01r09obec.Name = "BTs01r09obec"
        BTs01r09obec.NoUpAndDown = True
        BTs01r09obec.ReadOnlyKeepNormalColors = True
        ' 
        ' BTs01r06ulica
        ' 
        BTs01r06ulica.EnterIndex = 0
        BTs01r06ulica.EnterStop = False
        BTs01r06ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r06ulica, "BTs01r06ulica")
        BTs01r06ulica.MenuManager = BarManagerEdit
        BTs01r06ulica.Name = "BTs01r06ulica"
        BTs01r06ulica.NoUpAndDown = True
        BTs01r06ulica.ReadOnlyKeepNormalColors = True
        ' 
        ' BTs01r05obchodneMeno
        ' 
        BTs01r05obchodneMeno.EnterIndex = 0
        BTs01r05obchodneMeno.EnterStop = False
        BTs01r05obchodneMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r05obchodneMeno, "BTs01r05obchodneMeno")
        BTs01r05obchodneMeno.MenuManager = BarManagerEdit
        BTs01r05obchodneMeno.Name = "BTs01r05obchodneMeno"
        BTs01r05obchodneMeno.NoUpAndDown = True
        BTs01r05obchodneMeno.ReadOnlyKeepNormalColors = True
        ' 
        ' BTextEdit04sknace
        ' 
        BTextEdit04sknace.EnterIndex = 0
        BTextEdit04sknace.EnterStop = False
        BTextEdit04sknace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEdit04sknace, "BTextEdit04sknace")
        BTextEdit04sknace.MenuManager = BarManagerEdit
        BTextEdit04sknace.Name = "BTextEdit04sknace"
        BTextEdit04sknace.NoUpAndDown = True
        BTextEdit04sknace.ReadOnlyKeepNormalColors = True
        ' 
        ' BTextEdit02ico
        ' 
        BTextEdit02ico.EnterIndex = 0
        BTextEdit02ico.EnterStop = False
        BTextEdit02ico.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEdit02ico, "BTextEdit02ico")
        BTextEdit02ico.MenuManager = BarManagerEdit
        BTextEdit02ico.Name = "BTextEdit02ico"
        BTextEdit02ico.NoUpAndDown = True
        BTextEdit02ico.ReadOnlyKeepNormalColors = True
        ' 
        ' BTextEdit03forma2
        ' 
        BTextEdit03forma2.EnterIndex = 0
        BTextEdit03forma2.EnterStop = False
        BTextEdit03forma2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEdit03forma2, "BTextEdit03forma2")
        BTextEdit03forma2.MenuManager = BarManagerEdit
        BTextEdit03forma2.Name = "BTextEdit03forma2"
        BTextEdit03forma2.NoUpAndDown = True
        BTextEdit03forma2.ReadOnlyKeepNormalColors = True
        ' 
        ' BTextEdit03forma1
        ' 
        BTextEdit03forma1.EnterIndex = 0
        BTextEdit03forma1.EnterStop = False
        BTextEdit03forma1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEdit03forma1, "BTextEdit03forma1")
        BTextEdit03forma1.MenuManager = BarManagerEdit
        BTextEdit03forma1.Name = "BTextEdit03forma1"
        BTextEdit03forma1.NoUpAndDown = True
        BTextEdit03forma1.ReadOnlyKeepNormalColors = True
        ' 
        ' BCheckEditDruhDPdod
        ' 
        BCheckEditDruhDPdod.EnterIndex = 0
        BCheckEditDruhDPdod.EnterStop = False
        BCheckEditDruhDPdod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCheckEditDruhDPdod, "BCheckEditDruhDPdod")
        BCheckEditDruhDPdod.MenuManager = BarManagerEdit
        BCheckEditDruhDPdod.Name = "BCheckEditDruhDPdod"
        TryCast(BCheckEditDruhDPdod.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BCheckEditDruhDPdod.Properties.Caption")
        ' 
        ' BCheckEditDruhDPopr
        ' 
        BCheckEditDruhDPopr.EnterIndex = 0
        BCheckEditDruhDPopr.EnterStop = False
        BCheckEditDruhDPopr.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCheckEditDruhDPopr, "BCheckEditDruhDPopr")
        BCheckEditDruhDPopr.MenuManager = BarManagerEdit
        BCheckEditDruhDPopr.Name = "BCheckEditDruhDPopr"
        TryCast(BCheckEditDruhDPopr.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BCheckEditDruhDPopr.Properties.Caption")
        ' 
        ' BDateEditDatumDpDo
        ' 
        resources.ApplyResources(BDateEditDatumDpDo, "BDateEditDatumDpDo")
        BDateEditDatumDpDo.EnterIndex = 0
        BDateEditDatumDpDo.EnterStop = False
        BDateEditDatumDpDo.HodnotaAutomatickyPamatat = False
        BDateEditDatumDpDo.MenuManager = BarManagerEdit
        BDateEditDatumDpDo.Name = "BDateEditDatumDpDo"
        BDateEditDatumDpDo.NoUpAndDown = True
        CType(BDateEditDatumDpDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(BDateEditDatumDpDo.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BDateEditDatumDpDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BDateEditDatumDpDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        ' 
        ' BCs01R17pocet
        ' 
        BCs01R17pocet.EnterIndex = 0
        BCs01R17pocet.EnterStop = False
        BCs01R17pocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCs01R17pocet, "BCs01R17pocet")
        BCs01R17pocet.MenuManager = BarManagerEdit
        BCs01R17pocet.Name = "BCs01R17pocet"
        BCs01R17pocet.NemenitDisabledColor = False
        BCs01R17pocet.NezobrazovatKalkulacku = True
        BCs01R17pocet.NezobrazovatNulu = False
        CType(BCs01R17pocet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs01R17pocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BCs01R17pocet.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' BTextEditB01DIC
        ' 
        BTextEditB01DIC.EnterIndex = 0
        BTextEditB01DIC.EnterStop = False
        BTextEditB01DIC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEditB01DIC, "BTextEditB01DIC")
        BTextEditB01DIC.MenuManager = BarManagerEdit
        BTextEditB01DIC.Name = "BTextEditB01DIC"
        BTextEditB01DIC.NoUpAndDown = True
        BTextEditB01DIC.ReadOnlyKeepNormalColors = True
        ' 
        ' BDateEditDatumDpOd
        ' 
        resources.ApplyResources(BDateEditDatumDpOd, "BDateEditDatumDpOd")
        BDateEditDatumDpOd.EnterIndex = 0
        BDateEditDatumDpOd.EnterStop = False
        BDateEditDatumDpOd.HodnotaAutomatickyPamatat = False
        BDateEditDatumDpOd.MenuManager = BarManagerEdit
        BDateEditDatumDpOd.Name = "BDateEditDatumDpOd"
        BDateEditDatumDpOd.NoUpAndDown = True
        CType(BDateEditDatumDpOd.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(BDateEditDatumDpOd.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BDateEditDatumDpOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BDateEditDatumDpOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        ' 
        ' BCheckEditDruhDP1
        ' 
        BCheckEditDruhDP1.EnterIndex = 0
        BCheckEditDruhDP1.EnterStop = False
        BCheckEditDruhDP1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCheckEditDruhDP1, "BCheckEditDruhDP1")
        BCheckEditDruhDP1.MenuManager = BarManagerEdit
        BCheckEditDruhDP1.Name = "BCheckEditDruhDP1"
        TryCast(BCheckEditDruhDP1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BCheckEditDruhDP1.Properties.Caption")
        ' 
        ' PictureBox1
        ' 
        PictureBox1.Image = My.Resources.Resources.dppo21_01
        resources.ApplyResources(PictureBox1, "PictureBox1")
        PictureBox1.Name = "PictureBox1"
        PictureBox1.TabStop = False
        ' 
        ' BCheckEditZamknuty
        ' 
        BCheckEditZamknuty.EnterIndex = 0
        BCheckEditZamknuty.EnterStop = False
        BCheckEditZamknuty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCheckEditZamknuty, "BCheckEditZamknuty")
        BCheckEditZamknuty.Name = "BCheckEditZamknuty"
        TryCast(BCheckEditZamknuty.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Caption = resources.GetString("BCheckEditZamknuty.Properties.Caption")
        BCheckEditZamknuty.StyleController = BLayoutControl1
        ' 
        ' BTextEditPopis
        ' 
        BTextEditPopis.EnterIndex = 0
        BTextEditPopis.EnterMoveNextControl = True
        BTextEditPopis.EnterStop = False
        BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEditPopis, "BTextEditPopis")
        BTextEditPopis.MenuManager = BarManagerEdit
        BTextEditPopis.Name = "BTextEditPopis"
        BTextEditPopis.NoUpAndDown = True
        BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        BTextEditPopis.ReadOnlyKeepNormalColors = True
        BTextEditPopis.StyleController = BLayoutControl1
        ' 
        ' LayoutControlGroup1
        ' 
        resources.ApplyResources(LayoutControlGroup1, "LayoutControlGroup1")
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BTabbedGroup1})
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(785, 391)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' BTabbedGroup1
        ' 
        BTabbedGroup1.Location = New Point(0, 0)
        BTabbedGroup1.Name = "BTabbedGroup1"
        BTabbedGroup1.SelectedTabPage = BLayoutControlGroup1
        BTabbedGroup1.Size = New Size(765, 371)
        BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlGroup1, Strana1, Strana2, Strana4, BLayoutControlGroup2, BLayoutControlGroup3, BLayoutControlGroup4, BLayoutControlGroup5, BLayoutControlGroup6, BLayoutControlGroup7, BLayoutControlGroup8, BLayoutControlGroup9, BLayoutControlGroup10, BLayoutControlGroup11, BLayoutControlGroup12, BLayoutControlGroup13, BLayoutControlGroup14})
        ' 
        ' BLayoutControlGroup1
        ' 
        BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1, SimpleLabelItem1, LayoutControlItem6, BLayoutControlItem17})
        BLayoutControlGroup1.Location = New Point(0, 0)
        BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        BLayoutControlGroup1.Size = New Size(741, 324)
        resources.ApplyResources(BLayoutControlGroup1, "BLayoutControlGroup1")
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = BTextEditPopis
        resources.ApplyResources(LayoutControlItem1, "LayoutControlItem1")
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(741, 24)
        LayoutControlItem1.TextSize = New Size(143, 13)
        ' 
        ' SimpleLabelItem1
        ' 
        SimpleLabelItem1.AllowHotTrack = False
        SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        SimpleLabelItem1.Location = New Point(0, 48)
        SimpleLabelItem1.Name = "SimpleLabelItem1"
        SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        SimpleLabelItem1.Size = New Size(741, 28)
        resources.ApplyResources(SimpleLabelItem1, "SimpleLabelItem1")
        SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        SimpleLabelItem1.TextSize = New Size(70, 13)
        SimpleLabelItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ' 
        ' LayoutControlItem6
        ' 
        LayoutControlItem6.Control = BCheckEditZamknuty
        LayoutControlItem6.Location = New Point(0, 76)
        LayoutControlItem6.Name = "LayoutControlItem6"
        LayoutControlItem6.Size = New Size(741, 248)
        LayoutControlItem6.TextSize = New Size(0, 0)
        LayoutControlItem6.TextVisible = False
        LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ' 
        ' BLayoutControlItem17
        ' 
        BLayoutControlItem17.Control = ButtonEditCestaNaUlozenieXML
        BLayoutControlItem17.Location = New Point(0, 24)
        BLayoutControlItem17.Name = "BLayoutControlItem17"
        BLayoutControlItem17.Size = New Size(741, 24)
        resources.ApplyResources(BLayoutControlItem17, "BLayoutControlItem17")
        BLayoutControlItem17.TextSize = New Size(143, 13)
        ' 
        ' Strana1
        ' 
        Strana1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem1})
        Strana1.Location = New Point(0, 0)
        Strana1.Name = "Strana1"
        Strana1.Size = New Size(741, 324)
        resources.ApplyResources(Strana1, "Strana1")
        ' 
        ' BLayoutControlItem1
        ' 
        BLayoutControlItem1.Control = XtraScrollableControl1
        BLayoutControlItem1.Location = New Point(0, 0)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(741, 324)
        BLayoutControlItem1.TextSize = New Size(0, 0)
        BLayoutControlItem1.TextVisible = False
        ' 
        ' Strana2
        ' 
        Strana2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem2})
        Strana2.Location = New Point(0, 0)
        Strana2.Name = "Strana2"
        Strana2.Size = New Size(741, 324)
        resources.ApplyResources(Strana2, "Strana2")
        ' 
        ' BLayoutControlItem2
        ' 
        BLayoutControlItem2.Control = XtraScrollableControl2
        BLayoutControlItem2.Location = New Point(0, 0)
        BLayoutControlItem2.Name = "BLayoutControlItem2"
        BLayoutControlItem2.Size = New Size(741, 324)
        BLayoutControlItem2.TextSize = New Size(0, 0)
        BLayoutControlItem2.TextVisible = False
        ' 
        ' Strana4
        ' 
        Strana4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem3})
        Strana4.Location = New Point(0, 0)
        Strana4.Name = "Strana4"
        Strana4.Size = New Size(741, 324)
        resources.ApplyResources(Strana4, "Strana4")
        ' 
        ' BLayoutControlItem3
        ' 
        BLayoutControlItem3.Control = XtraScrollableControl3
        BLayoutControlItem3.Location = New Point(0, 0)
        BLayoutControlItem3.Name = "BLayoutControlItem3"
        BLayoutControlItem3.Size = New Size(741, 324)
        BLayoutControlItem3.TextSize = New Size(0, 0)
        BLayoutControlItem3.TextVisible = False
        ' 
        ' BLayoutControlGroup2
        ' 
        BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem4})
        BLayoutControlGroup2.Location = New Point(0, 0)
        BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        BLayoutControlGroup2.Size = New Size(741, 324)
        resources.ApplyResources(BLayoutControlGroup2, "BLayoutControlGroup2")
        ' 
        ' BLayoutControlItem4
        ' 
        BLayoutControlItem4.Control = XtraScrollableControl4
        BLayoutControlItem4.Location = New Point(0, 0)
        BLayoutControlItem4.Name = "BLayoutControlItem4"
        BLayoutControlItem4.Size = New Size(741, 324)
        BLayoutControlItem4.TextSize = New Size(0, 0)
        BLayoutControlItem4.TextVisible = False
        ' 
        ' BLayoutControlGroup3
        ' 
        BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem5})
        BLayoutControlGroup3.Location = New Point(0, 0)
        BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        BLayoutControlGroup3.Size = New Size(741, 324)
        resources.ApplyResources(BLayoutControlGroup3, "BLayoutControlGroup3")
        ' 
        ' BLayoutControlItem5
        ' 
        BLayoutControlItem5.Control = XtraScrollableControl5
        BLayoutControlItem5.Location = New Point(0, 0)
        BLayoutControlItem5.Name = "BLayoutControlItem5"
        BLayoutControlItem5.Size = New Size(741, 324)
        BLayoutControlItem5.TextSize = New Size(0, 0)
        BLayoutControlItem5.TextVisible = False
        ' 
        ' BLayoutControlGroup4
        ' 
        BLayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem6})
        BLayoutControlGroup4.Location = New Point(0, 0)
        BLayoutControlGroup4.Name = "BLayoutControlGroup4"
        BLayoutControlGroup4.Size = New Size(741, 324)
        resources.ApplyResources(BLayoutControlGroup4, "BLayoutControlGroup4")
        ' 
        ' BLayoutControlItem6
        ' 
        BLayoutControlItem6.Control = XtraScrollableControl6
        BLayoutControlItem6.Location = New Point(0, 0)
        BLayoutControlItem6.Name = "BLayoutControlItem6"
        BLayoutControlItem6.Size = New Size(741, 324)
        BLayoutControlItem6.TextSize = New Size(0, 0)
        BLayoutControlItem6.TextVisible = False
        ' 
        ' BLayoutControlGroup5
        ' 
        BLayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem7})
        BLayoutControlGroup5.Location = New Point(0, 0)
        BLayoutControlGroup5.Name = "BLayoutControlGroup5"
        BLayoutControlGroup5.Size = New Size(741, 324)
        resources.ApplyResources(BLayoutControlGroup5, "BLayoutControlGroup5")
        ' 
        ' BLayoutControlItem7
        ' 
        BLayoutControlItem7.Control = XtraScrollableControl7
        BLayoutControlItem7.Location = New Point(0, 0)
        BLayoutControlItem7.Name = "BLayoutControlItem7"
        BLayoutControlItem7.Size = New Size(741, 324)
        BLayoutControlItem7.TextSize = New Size(0, 0)
        BLayoutControlItem7.TextVisible = False
        ' 
        ' BLayoutControlGroup6
        ' 
        BLayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem8})
        BLayoutControlGroup6.Location = New Point(0, 0)
        BLayoutControlGroup6.Name = "BLayoutControlGroup6"
        BLayoutControlGroup6.Size = New Size(741, 324)
        resources.ApplyResources(BLayoutControlGroup6, "BLayoutControlGroup6")
        ' 
        ' BLayoutControlItem8
        ' 
        BLayoutControlItem8.Control = XtraScrollableControl8
        BLayoutControlItem8.Location = New Point(0, 0)
        BLayoutControlItem8.Name = "BLayoutControlItem8"
        BLayoutControlItem8.Size = New Size(741, 324)
        BLayoutControlItem8.TextSize = New Size(0, 0)
        BLayoutControlItem8.TextVisible = False
        ' 
        ' BLayoutControlGroup7
        ' 
        BLayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem9})
        BLayoutControlGroup7.Location = New Point(0, 0)
        BLayoutControlGroup7.Name = "BLayoutControlGroup7"
        BLayoutControlGroup7.Size = New Size(741, 324)
        resources.ApplyResources(BLayoutControlGroup7, "BLayoutControlGroup7")
        ' 
        ' BLayoutControlItem9
        ' 
        BLayoutControlItem9.Control = XtraScrollableControl9
        BLayoutControlItem9.Location = New Point(0, 0)
        BLayoutControlItem9.Name = "BLayoutControlItem9"
        BLayoutControlItem9.Size = New Size(741, 324)
        BLayoutControlItem9.TextSize = New Size(0, 0)
        BLayoutControlItem9.TextVisible = False
        ' 
        ' BLayoutControlGroup8
        ' 
        BLayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem10})
        BLayoutControlGroup8.Location = New Point(0, 0)
        BLayoutControlGroup8.Name = "BLayoutControlGroup8"
        BLayoutControlGroup8.Size = New Size(741, 324)
        resources.ApplyResources(BLayoutControlGroup8, "BLayoutControlGroup8")
        ' 
        ' BLayoutControlItem10
        ' 
        BLayoutControlItem10.Control = XtraScrollableControl10
        BLayoutControlItem10.Location = New Point(0, 0)
        BLayoutControlItem10.Name = "BLayoutControlItem10"
        BLayoutControlItem10.Size = New Size(741, 324)
        BLayoutControlItem10.TextSize = New Size(0, 0)
        BLayoutControlItem10.TextVisible = False
        ' 
        ' BLayoutControlGroup9
        ' 
        BLayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem11})
        BLayoutControlGroup9.Location = New Point(0, 0)
        BLayoutControlGroup9.Name = "BLayoutControlGroup9"
        BLayoutControlGroup9.Size = New Size(741, 324)
        resources.ApplyResources(BLayoutControlGroup9, "BLayoutControlGroup9")
        ' 
        ' BLayoutControlItem11
        ' 
        BLayoutControlItem11.Control = XtraScrollableControl11
        BLayoutControlItem11.Location = New Point(0, 0)
        BLayoutControlItem11.Name = "BLayoutControlItem11"
        BLayoutControlItem11.Size = New Size(741, 324)
        BLayoutControlItem11.TextSize = New Size(0, 0)
        BLayoutControlItem11.TextVisible = False
        ' 
        ' BLayoutControlGroup10
        ' 
        BLayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem12})
        BLayoutControlGroup10.Location = New Point(0, 0)
        BLayoutControlGroup10.Name = "BLayoutControlGroup10"
        BLayoutControlGroup10.Size = New Size(741, 324)
        resources.ApplyResources(BLayoutControlGroup10, "BLayoutControlGroup10")
        ' 
        ' BLayoutControlItem12
        ' 
        BLayoutControlItem12.Control = XtraScrollableControl12
        BLayoutControlItem12.Location = New Point(0, 0)
        BLayoutControlItem12.Name = "BLayoutControlItem12"
        BLayoutControlItem12.Size = New Size(741, 324)
        BLayoutControlItem12.TextSize = New Size(0, 0)
        BLayoutControlItem12.TextVisible = False
        ' 
        ' BLayoutControlGroup11
        ' 
        BLayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem13})
        BLayoutControlGroup11.Location = New Point(0, 0)
        BLayoutControlGroup11.Name = "BLayoutControlGroup11"
        BLayoutControlGroup11.Size = New Size(741, 324)
        resources.ApplyResources(BLayoutControlGroup11, "BLayoutControlGroup11")
        ' 
        ' BLayoutControlItem13
        ' 
        BLayoutControlItem13.Control = XtraScrollableControl13
        BLayoutControlItem13.Location = New Point(0, 0)
        BLayoutControlItem13.Name = "BLayoutControlItem13"
        BLayoutControlItem13.Size = New Size(741, 324)
        BLayoutControlItem13.TextSize = New Size(0, 0)
        BLayoutControlItem13.TextVisible = False
        ' 
        ' BLayoutControlGroup12
        ' 
        BLayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem14})
        BLayoutControlGroup12.Location = New Point(0, 0)
        BLayoutControlGroup12.Name = "BLayoutControlGroup12"
        BLayoutControlGroup12.Size = New Size(741, 324)
        resources.ApplyResources(BLayoutControlGroup12, "BLayoutControlGroup12")
        ' 
        ' BLayoutControlItem14
        ' 
        BLayoutControlItem14.Control = XtraScrollableControl14
        BLayoutControlItem14.Location = New Point(0, 0)
        BLayoutControlItem14.Name = "BLayoutControlItem14"
        BLayoutControlItem14.Size = New Size(741, 324)
        BLayoutControlItem14.TextSize = New Size(0, 0)
        BLayoutControlItem14.TextVisible = False
        ' 
        ' BLayoutControlGroup13
        ' 
        BLayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem15})
        BLayoutControlGroup13.Location = New Point(0, 0)
        BLayoutControlGroup13.Name = "BLayoutControlGroup13"
        BLayoutControlGroup13.Size = New Size(741, 324)
        resources.ApplyResources(BLayoutControlGroup13, "BLayoutControlGroup13")
        ' 
        ' BLayoutControlItem15
        ' 
        BLayoutControlItem15.Control = XtraScrollableControl15
        BLayoutControlItem15.Location = New Point(0, 0)
        BLayoutControlItem15.Name = "BLayoutControlItem15"
        BLayoutControlItem15.Size = New Size(741, 324)
        BLayoutControlItem15.TextSize = New Size(0, 0)
        BLayoutControlItem15.TextVisible = False
        ' 
        ' BLayoutControlGroup14
        ' 
        BLayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem16})
        BLayoutControlGroup14.Location = New Point(0, 0)
        BLayoutControlGroup14.Name = "BLayoutControlGroup14"
        BLayoutControlGroup14.Size = New Size(741, 324)
        resources.ApplyResources(BLayoutControlGroup14, "BLayoutControlGroup14")
        ' 
        ' BLayoutControlItem16
        ' 
        BLayoutControlItem16.Control = XtraScrollableControl16
        BLayoutControlItem16.Location = New Point(0, 0)
        BLayoutControlItem16.Name = "BLayoutControlItem16"
        BLayoutControlItem16.Size = New Size(741, 324)
        BLayoutControlItem16.TextSize = New Size(0, 0)
        BLayoutControlItem16.TextVisible = False
        ' 
        ' BarButtonItemNapocetzHK
        ' 
        resources.ApplyResources(BarButtonItemNapocetzHK, "BarButtonItemNapocetzHK")
        BarButtonItemNapocetzHK.Id = 19
        BarButtonItemNapocetzHK.ImageOptions.Image = My.Resources.Resources.autosum_16x16
        BarButtonItemNapocetzHK.Name = "BarButtonItemNapocetzHK"
        ' 
        ' BarButtonItemNapocetVlOrg
        ' 
        resources.ApplyResources(BarButtonItemNapocetVlOrg, "BarButtonItemNapocetVlOrg")
        BarButtonItemNapocetVlOrg.Id = 20
        BarButtonItemNapocetVlOrg.ImageOptions.Image = My.Resources.Resources.BO_Organization
        BarButtonItemNapocetVlOrg.Name = "BarButtonItemNapocetVlOrg"
        ' 
        ' EditDanovePriznanieVykaz2021
        ' 
        resources.ApplyResources(Me, "$this")
        Controls.Add(BLayoutControl1)
        Name = "EditDanovePriznanieVykaz2021"
        Controls.SetChildIndex(UcStyriEditTlacitka1, 0)
        Controls.SetChildIndex(BLayoutControl1, 0)
        CType(BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(ButtonEditCestaNaUlozenieXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        XtraScrollableControl16.ResumeLayout(False)
        CType(BTs16prijimatel3meno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel3cislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel3ulica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel3obec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel3psc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel3forma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel3ico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCs16prijimatel3suma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCs16prijimatel3poradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel2obec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel2psc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel2cislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel2ulica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel2meno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel2forma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel2ico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCs16prijimatel2suma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCs16prijimatel2poradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel1obec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel1psc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel1cislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel1ulica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel1meno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel1forma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16prijimatel1ico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCs16prijimatel1suma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCs16prijimatel1poradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs16dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        XtraScrollableControl15.ResumeLayout(False)
        CType(BTs15cieleProjektu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTs15ciele.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCs15R09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCs15R08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCs15R07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCs15R06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCs15R05s03odpocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCs15R05s02narok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDs15datumR05s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDs15datumR05s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDs15datumR05s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub


End Class
End Namespace
