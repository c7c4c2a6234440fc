Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTab
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz
    Inherits _frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz))
        Me.BChs01_polLicencie.Properties.Caption = resources.GetString("BChs01_polLicencie.Properties.Caption")

        Me.BChs01_obrat500tis.EnterIndex = 0
        Me.BChs01_obrat500tis.EnterStop = False
        Me.BChs01_obrat500tis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_obrat500tis, "BChs01_obrat500tis")
        Me.BChs01_obrat500tis.MenuManager = Me.BarManagerEdit
        Me.BChs01_obrat500tis.Name = "BChs01_obrat500tis"
        Me.BChs01_obrat500tis.Properties.Caption = resources.GetString("BChs01_obrat500tis.Properties.Caption")

        Me.BChs01_somPlatitel.EnterIndex = 0
        Me.BChs01_somPlatitel.EnterStop = False
        Me.BChs01_somPlatitel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_somPlatitel, "BChs01_somPlatitel")
        Me.BChs01_somPlatitel.MenuManager = Me.BarManagerEdit
        Me.BChs01_somPlatitel.Name = "BChs01_somPlatitel"
        Me.BChs01_somPlatitel.Properties.Caption = resources.GetString("BChs01_somPlatitel.Properties.Caption")

        Me.BChs01_prepojenie.EnterIndex = 0
        Me.BChs01_prepojenie.EnterStop = False
        Me.BChs01_prepojenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_prepojenie, "BChs01_prepojenie")
        Me.BChs01_prepojenie.MenuManager = Me.BarManagerEdit
        Me.BChs01_prepojenie.Name = "BChs01_prepojenie"
        Me.BChs01_prepojenie.Properties.Caption = resources.GetString("BChs01_prepojenie.Properties.Caption")

        Me.BChs01_zapocitanieLicencie.EnterIndex = 0
        Me.BChs01_zapocitanieLicencie.EnterStop = False
        Me.BChs01_zapocitanieLicencie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_zapocitanieLicencie, "BChs01_zapocitanieLicencie")
        Me.BChs01_zapocitanieLicencie.MenuManager = Me.BarManagerEdit
        Me.BChs01_zapocitanieLicencie.Name = "BChs01_zapocitanieLicencie"
        Me.BChs01_zapocitanieLicencie.Properties.Caption = resources.GetString("BChs01_zapocitanieLicencie.Properties.Caption")

        Me.BChs01_obmedzenie.EnterIndex = 0
        Me.BChs01_obmedzenie.EnterStop = False
        Me.BChs01_obmedzenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_obmedzenie, "BChs01_obmedzenie")
        Me.BChs01_obmedzenie.MenuManager = Me.BarManagerEdit
        Me.BChs01_obmedzenie.Name = "BChs01_obmedzenie"
        Me.BChs01_obmedzenie.Properties.Caption = resources.GetString("BChs01_obmedzenie.Properties.Caption")

        Me.BChs01_ukoncujemPar17.EnterIndex = 0
        Me.BChs01_ukoncujemPar17.EnterStop = False
        Me.BChs01_ukoncujemPar17.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_ukoncujemPar17, "BChs01_ukoncujemPar17")
        Me.BChs01_ukoncujemPar17.MenuManager = Me.BarManagerEdit
        Me.BChs01_ukoncujemPar17.Name = "BChs01_ukoncujemPar17"
        Me.BChs01_ukoncujemPar17.Properties.Caption = resources.GetString("BChs01_ukoncujemPar17.Properties.Caption")

        Me.BChs01_uplatnujemPar17.EnterIndex = 0
        Me.BChs01_uplatnujemPar17.EnterStop = False
        Me.BChs01_uplatnujemPar17.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_uplatnujemPar17, "BChs01_uplatnujemPar17")
        Me.BChs01_uplatnujemPar17.MenuManager = Me.BarManagerEdit
        Me.BChs01_uplatnujemPar17.Name = "BChs01_uplatnujemPar17"
        Me.BChs01_uplatnujemPar17.Properties.Caption = resources.GetString("BChs01_uplatnujemPar17.Properties.Caption")

        Me.BTs01r15psc.EnterIndex = 0
        Me.BTs01r15psc.EnterStop = False
        Me.BTs01r15psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r15psc, "BTs01r15psc")
        Me.BTs01r15psc.MenuManager = Me.BarManagerEdit
        Me.BTs01r15psc.Name = "BTs01r15psc"
        Me.BTs01r15psc.NoUpAndDown = True
        Me.BTs01r15psc.ReadOnlyKeepNormalColors = True

        Me.BTs01R14supis.EnterIndex = 0
        Me.BTs01R14supis.EnterStop = False
        Me.BTs01R14supis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R14supis, "BTs01R14supis")
        Me.BTs01R14supis.MenuManager = Me.BarManagerEdit
        Me.BTs01R14supis.Name = "BTs01R14supis"
        Me.BTs01R14supis.NoUpAndDown = True
        Me.BTs01R14supis.ReadOnlyKeepNormalColors = True

        Me.BTs01R16obec.EnterIndex = 0
        Me.BTs01R16obec.EnterStop = False
        Me.BTs01R16obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R16obec, "BTs01R16obec")
        Me.BTs01R16obec.MenuManager = Me.BarManagerEdit
        Me.BTs01R16obec.Name = "BTs01R16obec"
        Me.BTs01R16obec.NoUpAndDown = True
        Me.BTs01R16obec.ReadOnlyKeepNormalColors = True

        Me.BTs01r13ulica.EnterIndex = 0
        Me.BTs01r13ulica.EnterStop = False
        Me.BTs01r13ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r13ulica, "BTs01r13ulica")
        Me.BTs01r13ulica.MenuManager = Me.BarManagerEdit
        Me.BTs01r13ulica.Name = "BTs01r13ulica"
        Me.BTs01r13ulica.NoUpAndDown = True
        Me.BTs01r13ulica.ReadOnlyKeepNormalColors = True

        Me.BTs01r04cinnost.EnterIndex = 0
        Me.BTs01r04cinnost.EnterStop = False
        Me.BTs01r04cinnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r04cinnost, "BTs01r04cinnost")
        Me.BTs01r04cinnost.MenuManager = Me.BarManagerEdit
        Me.BTs01r04cinnost.Name = "BTs01r04cinnost"
        Me.BTs01r04cinnost.NoUpAndDown = True
        Me.BTs01r04cinnost.ReadOnlyKeepNormalColors = True

        Me.BTs01r12email.EnterIndex = 0
        Me.BTs01r12email.EnterStop = False
        Me.BTs01r12email.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r12email, "BTs01r12email")
        Me.BTs01r12email.MenuManager = Me.BarManagerEdit
        Me.BTs01r12email.Name = "BTs01r12email"
        Me.BTs01r12email.NoUpAndDown = True
        Me.BTs01r12email.ReadOnlyKeepNormalColors = True

        Me.BTs01r11telefon.EnterIndex = 0
        Me.BTs01r11telefon.EnterStop = False
        Me.BTs01r11telefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r11telefon, "BTs01r11telefon")
        Me.BTs01r11telefon.MenuManager = Me.BarManagerEdit
        Me.BTs01r11telefon.Name = "BTs01r11telefon"
        Me.BTs01r11telefon.NoUpAndDown = True
        Me.BTs01r11telefon.ReadOnlyKeepNormalColors = True

        Me.BTs01R08psc.EnterIndex = 0
        Me.BTs01R08psc.EnterStop = False
        Me.BTs01R08psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R08psc, "BTs01R08psc")
        Me.BTs01R08psc.MenuManager = Me.BarManagerEdit
        Me.BTs01R08psc.Name = "BTs01R08psc"
        Me.BTs01R08psc.NoUpAndDown = True
        Me.BTs01R08psc.ReadOnlyKeepNormalColors = True

        Me.BTs01R07supis.EnterIndex = 0
        Me.BTs01R07supis.EnterStop = False
        Me.BTs01R07supis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R07supis, "BTs01R07supis")
        Me.BTs01R07supis.MenuManager = Me.BarManagerEdit
        Me.BTs01R07supis.Name = "BTs01R07supis"
        Me.BTs01R07supis.NoUpAndDown = True
        Me.BTs01R07supis.ReadOnlyKeepNormalColors = True

        Me.BTs01r10stat.EnterIndex = 0
        Me.BTs01r10stat.EnterStop = False
        Me.BTs01r10stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r10stat, "BTs01r10stat")
        Me.BTs01r10stat.MenuManager = Me.BarManagerEdit
        Me.BTs01r10stat.Name = "BTs01r10stat"
        Me.BTs01r10stat.NoUpAndDown = True
        Me.BTs01r10stat.ReadOnlyKeepNormalColors = True

        Me.BTs01r09obec.EnterIndex = 0
        Me.BTs01r09obec.EnterStop = False
        Me.BTs01r09obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r09obec, "BTs01r09obec")
        Me.BTs01r09obec.MenuManager = Me.BarManagerEdit
        Me.BTs01r09obec.Name = "BTs01r09obec"
        Me.BTs01r09obec.NoUpAndDown = True
        Me.BTs01r09obec.ReadOnlyKeepNormalColors = True

        Me.BTs01r06ulica.EnterIndex = 0
        Me.BTs01r06ulica.EnterStop = False
        Me.BTs01r06ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r06ulica, "BTs01r06ulica")
        Me.BTs01r06ulica.MenuManager = Me.BarManagerEdit
        Me.BTs01r06ulica.Name = "BTs01r06ulica"
        Me.BTs01r06ulica.NoUpAndDown = True
        Me.BTs01r06ulica.ReadOnlyKeepNormalColors = True

        Me.BTs01r05obchodneMeno.EnterIndex = 0
        Me.BTs01r05obchodneMeno.EnterStop = False
        Me.BTs01r05obchodneMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r05obchodneMeno, "BTs01r05obchodneMeno")
        Me.BTs01r05obchodneMeno.MenuManager = Me.BarManagerEdit
        Me.BTs01r05obchodneMeno.Name = "BTs01r05obchodneMeno"
        Me.BTs01r05obchodneMeno.NoUpAndDown = True
        Me.BTs01r05obchodneMeno.ReadOnlyKeepNormalColors = True

        Me.BTextEdit04sknace.EnterIndex = 0
        Me.BTextEdit04sknace.EnterStop = False
        Me.BTextEdit04sknace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit04sknace, "BTextEdit04sknace")
        Me.BTextEdit04sknace.MenuManager = Me.BarManagerEdit
        Me.BTextEdit04sknace.Name = "BTextEdit04sknace"
        Me.BTextEdit04sknace.NoUpAndDown = True
        Me.BTextEdit04sknace.ReadOnlyKeepNormalColors = True

        Me.BTextEdit02ico.EnterIndex = 0
        Me.BTextEdit02ico.EnterStop = False
        Me.BTextEdit02ico.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit02ico, "BTextEdit02ico")
        Me.BTextEdit02ico.MenuManager = Me.BarManagerEdit
        Me.BTextEdit02ico.Name = "BTextEdit02ico"
        Me.BTextEdit02ico.NoUpAndDown = True
        Me.BTextEdit02ico.ReadOnlyKeepNormalColors = True

        Me.BTextEdit03forma2.EnterIndex = 0
        Me.BTextEdit03forma2.EnterStop = False
        Me.BTextEdit03forma2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit03forma2, "BTextEdit03forma2")
        Me.BTextEdit03forma2.MenuManager = Me.BarManagerEdit
        Me.BTextEdit03forma2.Name = "BTextEdit03forma2"
        Me.BTextEdit03forma2.NoUpAndDown = True
        Me.BTextEdit03forma2.ReadOnlyKeepNormalColors = True

        Me.BTextEdit03forma1.EnterIndex = 0
        Me.BTextEdit03forma1.EnterStop = False
        Me.BTextEdit03forma1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit03forma1, "BTextEdit03forma1")
        Me.BTextEdit03forma1.MenuManager = Me.BarManagerEdit
        Me.BTextEdit03forma1.Name = "BTextEdit03forma1"
        Me.BTextEdit03forma1.NoUpAndDown = True
        Me.BTextEdit03forma1.ReadOnlyKeepNormalColors = True

        Me.BCheckEditDruhDPdod.EnterIndex = 0
        Me.BCheckEditDruhDPdod.EnterStop = False
        Me.BCheckEditDruhDPdod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDPdod, "BCheckEditDruhDPdod")
        Me.BCheckEditDruhDPdod.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDPdod.Name = "BCheckEditDruhDPdod"
        Me.BCheckEditDruhDPdod.Properties.Caption = resources.GetString("BCheckEditDruhDPdod.Properties.Caption")

        Me.BCheckEditDruhDPopr.EnterIndex = 0
        Me.BCheckEditDruhDPopr.EnterStop = False
        Me.BCheckEditDruhDPopr.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDPopr, "BCheckEditDruhDPopr")
        Me.BCheckEditDruhDPopr.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDPopr.Name = "BCheckEditDruhDPopr"
        Me.BCheckEditDruhDPopr.Properties.Caption = resources.GetString("BCheckEditDruhDPopr.Properties.Caption")

        resources.ApplyResources(Me.BDateEditDatumDpDo, "BDateEditDatumDpDo")
        Me.BDateEditDatumDpDo.EnterIndex = 0
        Me.BDateEditDatumDpDo.EnterStop = False
        Me.BDateEditDatumDpDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDpDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumDpDo.Name = "BDateEditDatumDpDo"
        Me.BDateEditDatumDpDo.NoUpAndDown = True
        Me.BDateEditDatumDpDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDpDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]

        Me.BCs01R17pocet.EnterIndex = 0
        Me.BCs01R17pocet.EnterStop = False
        Me.BCs01R17pocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs01R17pocet, "BCs01R17pocet")
        Me.BCs01R17pocet.MenuManager = Me.BarManagerEdit
        Me.BCs01R17pocet.Name = "BCs01R17pocet"
        Me.BCs01R17pocet.NemenitDisabledColor = False
        Me.BCs01R17pocet.NezobrazovatKalkulacku = True
        Me.BCs01R17pocet.NezobrazovatNulu = False
        Me.BCs01R17pocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs01R17pocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs01R17pocet.ZobrazovatNulyZaDesCiarkou = False

        Me.BTextEditB01DIC.EnterIndex = 0
        Me.BTextEditB01DIC.EnterStop = False
        Me.BTextEditB01DIC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB01DIC, "BTextEditB01DIC")
        Me.BTextEditB01DIC.MenuManager = Me.BarManagerEdit
        Me.BTextEditB01DIC.Name = "BTextEditB01DIC"
        Me.BTextEditB01DIC.NoUpAndDown = True
        Me.BTextEditB01DIC.ReadOnlyKeepNormalColors = True

        resources.ApplyResources(Me.BDateEditDatumDpOd, "BDateEditDatumDpOd")
        Me.BDateEditDatumDpOd.EnterIndex = 0
        Me.BDateEditDatumDpOd.EnterStop = False
        Me.BDateEditDatumDpOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDpOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumDpOd.Name = "BDateEditDatumDpOd"
        Me.BDateEditDatumDpOd.NoUpAndDown = True
        Me.BDateEditDatumDpOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDpOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]

        Me.BCheckEditDruhDP1.EnterIndex = 0
        Me.BCheckEditDruhDP1.EnterStop = False
        Me.BCheckEditDruhDP1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDP1, "BCheckEditDruhDP1")
        Me.BCheckEditDruhDP1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDP1.Name = "BCheckEditDruhDP1"
        Me.BCheckEditDruhDP1.Properties.Caption = resources.GetString("BCheckEditDruhDP1.Properties.Caption")

        Me.PictureBox1.Image = Global.ObneDor.My.Resources.Resources.dppo20_01
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False

        Me.BCheckEditZamknuty.EnterIndex = 0
        Me.BCheckEditZamknuty.EnterStop = False
        Me.BCheckEditZamknuty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZamknuty, "BCheckEditZamknuty")
        Me.BCheckEditZamknuty.Name = "BCheckEditZamknuty"
        Me.BCheckEditZamknuty.Properties.Caption = resources.GetString("BCheckEditZamknuty.Properties.Caption")
        Me.BCheckEditZamknuty.StyleController = Me.BLayoutControl1
        'BTextEditPopis
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        'LayoutControlGroup1
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(785, 453)
        Me.LayoutControlGroup1.TextVisible = False
        'BTabbedGroup1
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(765, 433)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.Strana1, Me.Strana2, Me.Strana4, Me.BLayoutControlGroup2, Me.BLayoutControlGroup3, Me.BLayoutControlGroup4, Me.BLayoutControlGroup5, Me.BLayoutControlGroup6, Me.BLayoutControlGroup7, Me.BLayoutControlGroup8, Me.BLayoutControlGroup9, Me.BLayoutControlGroup10, Me.BLayoutControlGroup11, Me.BLayoutControlGroup12, Me.BLayoutControlGroup13, Me.BLayoutControlGroup14})
        'BLayoutControlGroup1
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SimpleLabelItem1, Me.LayoutControlItem6, Me.BLayoutControlItem17})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        'LayoutControlItem1
        Me.LayoutControlItem1.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(741, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(143, 13)
        'SimpleLabelItem1
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 48)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(741, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(70, 13)
        Me.SimpleLabelItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'LayoutControlItem6
        Me.LayoutControlItem6.Control = Me.BCheckEditZamknuty
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(741, 310)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'BLayoutControlItem17
        Me.BLayoutControlItem17.Control = Me.ButtonEditCestaNaUlozenieXML
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(741, 24)
        resources.ApplyResources(Me.BLayoutControlItem17, "BLayoutControlItem17")
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(143, 13)
        'Strana1
        Me.Strana1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Strana1.Location = New System.Drawing.Point(0, 0)
        Me.Strana1.Name = "Strana1"
        Me.Strana1.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.Strana1, "Strana1")
        'BLayoutControlItem1
        Me.BLayoutControlItem1.Control = Me.XtraScrollableControl1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        'Strana2
        Me.Strana2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2})
        Me.Strana2.Location = New System.Drawing.Point(0, 0)
        Me.Strana2.Name = "Strana2"
        Me.Strana2.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.Strana2, "Strana2")
        'BLayoutControlItem2
        Me.BLayoutControlItem2.Control = Me.XtraScrollableControl2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        'Strana4
        Me.Strana4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.Strana4.Location = New System.Drawing.Point(0, 0)
        Me.Strana4.Name = "Strana4"
        Me.Strana4.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.Strana4, "Strana4")
        'BLayoutControlItem3
        Me.BLayoutControlItem3.Control = Me.XtraScrollableControl3
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        'BLayoutControlGroup2
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        'BLayoutControlItem4
        Me.BLayoutControlItem4.Control = Me.XtraScrollableControl4
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        'BLayoutControlGroup3
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem5})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.BLayoutControlGroup3, "BLayoutControlGroup3")
        'BLayoutControlItem5
        Me.BLayoutControlItem5.Control = Me.XtraScrollableControl5
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        'BLayoutControlGroup4
        Me.BLayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem6})
        Me.BLayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup4.Name = "BLayoutControlGroup4"
        Me.BLayoutControlGroup4.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.BLayoutControlGroup4, "BLayoutControlGroup4")
        'BLayoutControlItem6
        Me.BLayoutControlItem6.Control = Me.XtraScrollableControl6
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        'BLayoutControlGroup5
        Me.BLayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem7})
        Me.BLayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup5.Name = "BLayoutControlGroup5"
        Me.BLayoutControlGroup5.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.BLayoutControlGroup5, "BLayoutControlGroup5")
        'BLayoutControlItem7
        Me.BLayoutControlItem7.Control = Me.XtraScrollableControl7
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        'BLayoutControlGroup6
        Me.BLayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem8})
        Me.BLayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup6.Name = "BLayoutControlGroup6"
        Me.BLayoutControlGroup6.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.BLayoutControlGroup6, "BLayoutControlGroup6")
        'BLayoutControlItem8
        Me.BLayoutControlItem8.Control = Me.XtraScrollableControl8
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        'BLayoutControlGroup7
        Me.BLayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem9})
        Me.BLayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup7.Name = "BLayoutControlGroup7"
        Me.BLayoutControlGroup7.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.BLayoutControlGroup7, "BLayoutControlGroup7")
        'BLayoutControlItem9
        Me.BLayoutControlItem9.Control = Me.XtraScrollableControl9
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        'BLayoutControlGroup8
        Me.BLayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem10})
        Me.BLayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup8.Name = "BLayoutControlGroup8"
        Me.BLayoutControlGroup8.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.BLayoutControlGroup8, "BLayoutControlGroup8")
        'BLayoutControlItem10
        Me.BLayoutControlItem10.Control = Me.XtraScrollableControl10
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem10.TextVisible = False
        'BLayoutControlGroup9
        Me.BLayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem11})
        Me.BLayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup9.Name = "BLayoutControlGroup9"
        Me.BLayoutControlGroup9.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.BLayoutControlGroup9, "BLayoutControlGroup9")
        'BLayoutControlItem11
        Me.BLayoutControlItem11.Control = Me.XtraScrollableControl11
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem11.TextVisible = False
        'BLayoutControlGroup10
        Me.BLayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem12})
        Me.BLayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup10.Name = "BLayoutControlGroup10"
        Me.BLayoutControlGroup10.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.BLayoutControlGroup10, "BLayoutControlGroup10")
        'BLayoutControlItem12
        Me.BLayoutControlItem12.Control = Me.XtraScrollableControl12
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem12.TextVisible = False
        'BLayoutControlGroup11
        Me.BLayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem13})
        Me.BLayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup11.Name = "BLayoutControlGroup11"
        Me.BLayoutControlGroup11.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.BLayoutControlGroup11, "BLayoutControlGroup11")
        'BLayoutControlItem13
        Me.BLayoutControlItem13.Control = Me.XtraScrollableControl13
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem13.TextVisible = False
        'BLayoutControlGroup12
        Me.BLayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem14})
        Me.BLayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup12.Name = "BLayoutControlGroup12"
        Me.BLayoutControlGroup12.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.BLayoutControlGroup12, "BLayoutControlGroup12")
        'BLayoutControlItem14
        Me.BLayoutControlItem14.Control = Me.XtraScrollableControl14
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem14.TextVisible = False
        'BLayoutControlGroup13
        Me.BLayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem15})
        Me.BLayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup13.Name = "BLayoutControlGroup13"
        Me.BLayoutControlGroup13.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.BLayoutControlGroup13, "BLayoutControlGroup13")
        'BLayoutControlItem15
        Me.BLayoutControlItem15.Control = Me.XtraScrollableControl15
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem15.TextVisible = False
        'BLayoutControlGroup14
        Me.BLayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem16})
        Me.BLayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup14.Name = "BLayoutControlGroup14"
        Me.BLayoutControlGroup14.Size = New System.Drawing.Size(741, 386)
        resources.ApplyResources(Me.BLayoutControlGroup14, "BLayoutControlGroup14")
        'BLayoutControlItem16
        Me.BLayoutControlItem16.Control = Me.XtraScrollableControl16
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(741, 386)
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem16.TextVisible = False
        'BarButtonItemNapocetzHK
        resources.ApplyResources(Me.BarButtonItemNapocetzHK, "BarButtonItemNapocetzHK")
        Me.BarButtonItemNapocetzHK.Id = 19
        Me.BarButtonItemNapocetzHK.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.autosum_16x16
        Me.BarButtonItemNapocetzHK.Name = "BarButtonItemNapocetzHK"
        'BarButtonItemNapocetVlOrg
        resources.ApplyResources(Me.BarButtonItemNapocetVlOrg, "BarButtonItemNapocetVlOrg")
        Me.BarButtonItemNapocetVlOrg.Id = 20
        Me.BarButtonItemNapocetVlOrg.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Organization
        Me.BarButtonItemNapocetVlOrg.Name = "BarButtonItemNapocetVlOrg"
        'EditDanovePriznanieVykaz
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDanovePriznanieVykaz"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.ButtonEditCestaNaUlozenieXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl16.ResumeLayout(False)
        CType(Me.BTs16prijimatel3meno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel3cislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel3ulica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel3obec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel3psc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel3forma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel3ico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16prijimatel3suma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16prijimatel3poradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel2obec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel2psc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel2cislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel2ulica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel2meno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel2forma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel2ico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16prijimatel2suma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16prijimatel2poradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel1obec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel1psc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel1cislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel1ulica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel1meno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel1forma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel1ico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16prijimatel1suma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16prijimatel1poradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl15.ResumeLayout(False)
        CType(Me.BTs15cieleProjektu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs15ciele.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15R09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15R08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
End Class 'EditDanovePriznanieVykaz
End Namespace 'ObneDor.EcoSun.Win.Pu
