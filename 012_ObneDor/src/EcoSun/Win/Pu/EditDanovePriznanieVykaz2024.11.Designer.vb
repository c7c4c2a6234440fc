Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2024))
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
        Me.PictureBox1.Image = My.Resources.Resources.P1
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
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr231)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr221)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr211)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr201)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr19s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr19s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr18s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr18s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr17s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr17s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr16s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr16s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr15s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr15s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr14s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr14s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr131)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr121)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr111)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr101)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr091)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr081)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr071)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr06s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr06s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr05s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr05s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr04s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr04s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr03s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr03s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr02s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17fr02s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr01s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr01s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BTs10dic1)
        Me.XtraScrollableControl101.Controls.Add(Me.PictureBox101)
        resources.ApplyResources(Me.XtraScrollableControl101, "XtraScrollableControl101")
        Me.XtraScrollableControl101.Name = "XtraScrollableControl101"
        Me.BCs10par17Fr231.EnterIndex = 0
        Me.BCs10par17Fr231.EnterStop = False
        Me.BCs10par17Fr231.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr231, "BCs10par17Fr231")
        Me.BCs10par17Fr231.Name = "BCs10par17Fr231"
        Me.BCs10par17Fr231.NemenitDisabledColor = False
        Me.BCs10par17Fr231.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr231.NezobrazovatNulu = False
        Me.BCs10par17Fr231.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr221.EnterIndex = 0
        Me.BCs10par17Fr221.EnterStop = False
        Me.BCs10par17Fr221.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr221, "BCs10par17Fr221")
        Me.BCs10par17Fr221.Name = "BCs10par17Fr221"
        Me.BCs10par17Fr221.NemenitDisabledColor = False
        Me.BCs10par17Fr221.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr221.NezobrazovatNulu = False
        Me.BCs10par17Fr221.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr211.EnterIndex = 0
        Me.BCs10par17Fr211.EnterStop = False
        Me.BCs10par17Fr211.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr211, "BCs10par17Fr211")
        Me.BCs10par17Fr211.Name = "BCs10par17Fr211"
        Me.BCs10par17Fr211.NemenitDisabledColor = False
        Me.BCs10par17Fr211.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr211.NezobrazovatNulu = False
        Me.BCs10par17Fr211.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr211.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr211.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr201.EnterIndex = 0
        Me.BCs10par17Fr201.EnterStop = False
        Me.BCs10par17Fr201.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr201, "BCs10par17Fr201")
        Me.BCs10par17Fr201.Name = "BCs10par17Fr201"
        Me.BCs10par17Fr201.NemenitDisabledColor = False
        Me.BCs10par17Fr201.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr201.NezobrazovatNulu = False
        Me.BCs10par17Fr201.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr201.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr201.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr19s21.EnterIndex = 0
        Me.BCs10par17Fr19s21.EnterStop = False
        Me.BCs10par17Fr19s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr19s21, "BCs10par17Fr19s21")
        Me.BCs10par17Fr19s21.Name = "BCs10par17Fr19s21"
        Me.BCs10par17Fr19s21.NemenitDisabledColor = False
        Me.BCs10par17Fr19s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr19s21.NezobrazovatNulu = False
        Me.BCs10par17Fr19s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr19s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr19s21.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr19s11, "BCs10par17Fr19s11")
        Me.BCs10par17Fr19s11.EnterIndex = 0
        Me.BCs10par17Fr19s11.EnterStop = False
        Me.BCs10par17Fr19s11.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr19s11.Name = "BCs10par17Fr19s11"
        Me.BCs10par17Fr19s11.NemenitDisabledColor = False
        Me.BCs10par17Fr19s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr19s11.NezobrazovatNulu = False
        Me.BCs10par17Fr19s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr19s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr19s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr18s21.EnterIndex = 0
        Me.BCs10par17Fr18s21.EnterStop = False
        Me.BCs10par17Fr18s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr18s21, "BCs10par17Fr18s21")
        Me.BCs10par17Fr18s21.Name = "BCs10par17Fr18s21"
        Me.BCs10par17Fr18s21.NemenitDisabledColor = False
        Me.BCs10par17Fr18s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr18s21.NezobrazovatNulu = False
        Me.BCs10par17Fr18s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr18s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr18s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr18s11.EnterIndex = 0
        Me.BCs10par17Fr18s11.EnterStop = False
        Me.BCs10par17Fr18s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr18s11, "BCs10par17Fr18s11")
        Me.BCs10par17Fr18s11.Name = "BCs10par17Fr18s11"
        Me.BCs10par17Fr18s11.NemenitDisabledColor = False
        Me.BCs10par17Fr18s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr18s11.NezobrazovatNulu = False
        Me.BCs10par17Fr18s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr18s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr18s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr17s21.EnterIndex = 0
        Me.BCs10par17Fr17s21.EnterStop = False
        Me.BCs10par17Fr17s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr17s21, "BCs10par17Fr17s21")
        Me.BCs10par17Fr17s21.Name = "BCs10par17Fr17s21"
        Me.BCs10par17Fr17s21.NemenitDisabledColor = False
        Me.BCs10par17Fr17s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr17s21.NezobrazovatNulu = False
        Me.BCs10par17Fr17s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr17s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr17s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr17s11.EnterIndex = 0
        Me.BCs10par17Fr17s11.EnterStop = False
        Me.BCs10par17Fr17s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr17s11, "BCs10par17Fr17s11")
        Me.BCs10par17Fr17s11.Name = "BCs10par17Fr17s11"
        Me.BCs10par17Fr17s11.NemenitDisabledColor = False
        Me.BCs10par17Fr17s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr17s11.NezobrazovatNulu = False
        Me.BCs10par17Fr17s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr17s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr17s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr16s21.EnterIndex = 0
        Me.BCs10par17Fr16s21.EnterStop = False
        Me.BCs10par17Fr16s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr16s21, "BCs10par17Fr16s21")
        Me.BCs10par17Fr16s21.Name = "BCs10par17Fr16s21"
        Me.BCs10par17Fr16s21.NemenitDisabledColor = False
        Me.BCs10par17Fr16s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr16s21.NezobrazovatNulu = False
        Me.BCs10par17Fr16s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr16s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr16s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr16s11.EnterIndex = 0
        Me.BCs10par17Fr16s11.EnterStop = False
        Me.BCs10par17Fr16s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr16s11, "BCs10par17Fr16s11")
        Me.BCs10par17Fr16s11.Name = "BCs10par17Fr16s11"
        Me.BCs10par17Fr16s11.NemenitDisabledColor = False
        Me.BCs10par17Fr16s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr16s11.NezobrazovatNulu = False
        Me.BCs10par17Fr16s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr16s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr16s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr15s21.EnterIndex = 0
        Me.BCs10par17Fr15s21.EnterStop = False
        Me.BCs10par17Fr15s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr15s21, "BCs10par17Fr15s21")
        Me.BCs10par17Fr15s21.Name = "BCs10par17Fr15s21"
        Me.BCs10par17Fr15s21.NemenitDisabledColor = False
        Me.BCs10par17Fr15s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr15s21.NezobrazovatNulu = False
        Me.BCs10par17Fr15s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr15s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr15s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr15s11.EnterIndex = 0
        Me.BCs10par17Fr15s11.EnterStop = False
        Me.BCs10par17Fr15s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr15s11, "BCs10par17Fr15s11")
        Me.BCs10par17Fr15s11.Name = "BCs10par17Fr15s11"
        Me.BCs10par17Fr15s11.NemenitDisabledColor = False
        Me.BCs10par17Fr15s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr15s11.NezobrazovatNulu = False
        Me.BCs10par17Fr15s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr15s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr15s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr14s21.EnterIndex = 0
        Me.BCs10par17Fr14s21.EnterStop = False
        Me.BCs10par17Fr14s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr14s21, "BCs10par17Fr14s21")
        Me.BCs10par17Fr14s21.Name = "BCs10par17Fr14s21"
        Me.BCs10par17Fr14s21.NemenitDisabledColor = False
        Me.BCs10par17Fr14s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr14s21.NezobrazovatNulu = False
        Me.BCs10par17Fr14s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr14s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr14s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr14s11.EnterIndex = 0
        Me.BCs10par17Fr14s11.EnterStop = False
        Me.BCs10par17Fr14s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr14s11, "BCs10par17Fr14s11")
        Me.BCs10par17Fr14s11.Name = "BCs10par17Fr14s11"
        Me.BCs10par17Fr14s11.NemenitDisabledColor = False
        Me.BCs10par17Fr14s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr14s11.NezobrazovatNulu = False
        Me.BCs10par17Fr14s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr14s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr14s11.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr131, "BCs10par17Fr131")
        Me.BCs10par17Fr131.EnterIndex = 0
        Me.BCs10par17Fr131.EnterStop = False
        Me.BCs10par17Fr131.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr131.Name = "BCs10par17Fr131"
        Me.BCs10par17Fr131.NemenitDisabledColor = False
        Me.BCs10par17Fr131.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr131.NezobrazovatNulu = False
        Me.BCs10par17Fr131.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr131.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr131.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr121, "BCs10par17Fr121")
        Me.BCs10par17Fr121.EnterIndex = 0
        Me.BCs10par17Fr121.EnterStop = False
        Me.BCs10par17Fr121.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr121.Name = "BCs10par17Fr121"
        Me.BCs10par17Fr121.NemenitDisabledColor = False
        Me.BCs10par17Fr121.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr121.NezobrazovatNulu = False
        Me.BCs10par17Fr121.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr121.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr121.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr111.EnterIndex = 0
        Me.BCs10par17Fr111.EnterStop = False
        Me.BCs10par17Fr111.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr111, "BCs10par17Fr111")
        Me.BCs10par17Fr111.Name = "BCs10par17Fr111"
        Me.BCs10par17Fr111.NemenitDisabledColor = False
        Me.BCs10par17Fr111.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr111.NezobrazovatNulu = False
        Me.BCs10par17Fr111.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr111.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr111.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr101.EnterIndex = 0
        Me.BCs10par17Fr101.EnterStop = False
        Me.BCs10par17Fr101.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr101, "BCs10par17Fr101")
        Me.BCs10par17Fr101.Name = "BCs10par17Fr101"
        Me.BCs10par17Fr101.NemenitDisabledColor = False
        Me.BCs10par17Fr101.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr101.NezobrazovatNulu = False
        Me.BCs10par17Fr101.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr101.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr101.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr091.EnterIndex = 0
        Me.BCs10par17Fr091.EnterStop = False
        Me.BCs10par17Fr091.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr091, "BCs10par17Fr091")
        Me.BCs10par17Fr091.Name = "BCs10par17Fr091"
        Me.BCs10par17Fr091.NemenitDisabledColor = False
        Me.BCs10par17Fr091.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr091.NezobrazovatNulu = False
        Me.BCs10par17Fr091.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr091.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr091.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr081.EnterIndex = 0
        Me.BCs10par17Fr081.EnterStop = False
        Me.BCs10par17Fr081.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr081, "BCs10par17Fr081")
        Me.BCs10par17Fr081.Name = "BCs10par17Fr081"
        Me.BCs10par17Fr081.NemenitDisabledColor = False
        Me.BCs10par17Fr081.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr081.NezobrazovatNulu = False
        Me.BCs10par17Fr081.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr081.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr081.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr071.EnterIndex = 0
        Me.BCs10par17Fr071.EnterStop = False
        Me.BCs10par17Fr071.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr071, "BCs10par17Fr071")
        Me.BCs10par17Fr071.Name = "BCs10par17Fr071"
        Me.BCs10par17Fr071.NemenitDisabledColor = False
        Me.BCs10par17Fr071.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr071.NezobrazovatNulu = False
        Me.BCs10par17Fr071.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr071.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr071.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr06s21, "BCs10par17Fr06s21")
        Me.BCs10par17Fr06s21.EnterIndex = 0
        Me.BCs10par17Fr06s21.EnterStop = False
        Me.BCs10par17Fr06s21.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr06s21.Name = "BCs10par17Fr06s21"
        Me.BCs10par17Fr06s21.NemenitDisabledColor = False
        Me.BCs10par17Fr06s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr06s21.NezobrazovatNulu = False
        Me.BCs10par17Fr06s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr06s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr06s21.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr06s11, "BCs10par17Fr06s11")
        Me.BCs10par17Fr06s11.EnterIndex = 0
        Me.BCs10par17Fr06s11.EnterStop = False
        Me.BCs10par17Fr06s11.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr06s11.Name = "BCs10par17Fr06s11"
        Me.BCs10par17Fr06s11.NemenitDisabledColor = False
        Me.BCs10par17Fr06s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr06s11.NezobrazovatNulu = False
        Me.BCs10par17Fr06s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr06s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr06s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr05s21.EnterIndex = 0
        Me.BCs10par17Fr05s21.EnterStop = False
        Me.BCs10par17Fr05s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr05s21, "BCs10par17Fr05s21")
        Me.BCs10par17Fr05s21.Name = "BCs10par17Fr05s21"
        Me.BCs10par17Fr05s21.NemenitDisabledColor = False
        Me.BCs10par17Fr05s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr05s21.NezobrazovatNulu = False
        Me.BCs10par17Fr05s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr05s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr05s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr05s11.EnterIndex = 0
        Me.BCs10par17Fr05s11.EnterStop = False
        Me.BCs10par17Fr05s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr05s11, "BCs10par17Fr05s11")
        Me.BCs10par17Fr05s11.Name = "BCs10par17Fr05s11"
        Me.BCs10par17Fr05s11.NemenitDisabledColor = False
        Me.BCs10par17Fr05s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr05s11.NezobrazovatNulu = False
        Me.BCs10par17Fr05s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr05s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr05s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr04s21.EnterIndex = 0
        Me.BCs10par17Fr04s21.EnterStop = False
        Me.BCs10par17Fr04s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr04s21, "BCs10par17Fr04s21")
        Me.BCs10par17Fr04s21.Name = "BCs10par17Fr04s21"
        Me.BCs10par17Fr04s21.NemenitDisabledColor = False
        Me.BCs10par17Fr04s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr04s21.NezobrazovatNulu = False
        Me.BCs10par17Fr04s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr04s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr04s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr04s11.EnterIndex = 0
        Me.BCs10par17Fr04s11.EnterStop = False
        Me.BCs10par17Fr04s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr04s11, "BCs10par17Fr04s11")
        Me.BCs10par17Fr04s11.Name = "BCs10par17Fr04s11"
        Me.BCs10par17Fr04s11.NemenitDisabledColor = False
        Me.BCs10par17Fr04s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr04s11.NezobrazovatNulu = False
        Me.BCs10par17Fr04s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr04s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr04s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr03s21.EnterIndex = 0
        Me.BCs10par17Fr03s21.EnterStop = False
        Me.BCs10par17Fr03s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr03s21, "BCs10par17Fr03s21")
        Me.BCs10par17Fr03s21.Name = "BCs10par17Fr03s21"
        Me.BCs10par17Fr03s21.NemenitDisabledColor = False
        Me.BCs10par17Fr03s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr03s21.NezobrazovatNulu = False
        Me.BCs10par17Fr03s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr03s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr03s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr03s11.EnterIndex = 0
        Me.BCs10par17Fr03s11.EnterStop = False
        Me.BCs10par17Fr03s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr03s11, "BCs10par17Fr03s11")
        Me.BCs10par17Fr03s11.Name = "BCs10par17Fr03s11"
        Me.BCs10par17Fr03s11.NemenitDisabledColor = False
        Me.BCs10par17Fr03s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr03s11.NezobrazovatNulu = False
        Me.BCs10par17Fr03s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr03s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr03s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr02s21.EnterIndex = 0
        Me.BCs10par17Fr02s21.EnterStop = False
        Me.BCs10par17Fr02s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr02s21, "BCs10par17Fr02s21")
        Me.BCs10par17Fr02s21.Name = "BCs10par17Fr02s21"
        Me.BCs10par17Fr02s21.NemenitDisabledColor = False
        Me.BCs10par17Fr02s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr02s21.NezobrazovatNulu = False

    End Sub

End Class
End Namespace
