Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: Nasledujúci postup vyžaduje Návrhár systému Windows Form.
    'Môžete ho upraviť používaním Návrhára systému Windows Form.  
    'Nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2024))
        Me.BTs01R09psc.ReadOnlyKeepNormalColors = True
        Me.BTs01R08supisneCislo.EnterIndex = CType(0, Short)
        Me.BTs01R08supisneCislo.EnterStop = False
        Me.BTs01R08supisneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R08supisneCislo, "BTs01R08supisneCislo")
        Me.BTs01R08supisneCislo.MenuManager = Me.BarManagerEdit
        Me.BTs01R08supisneCislo.Name = "BTs01R08supisneCislo"
        Me.BTs01R08supisneCislo.NoUpAndDown = True
        Me.BTs01R08supisneCislo.ReadOnlyKeepNormalColors = True
        Me.BTs01r11stat.EnterIndex = CType(0, Short)
        Me.BTs01r11stat.EnterStop = False
        Me.BTs01r11stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r11stat, "BTs01r11stat")
        Me.BTs01r11stat.MenuManager = Me.BarManagerEdit
        Me.BTs01r11stat.Name = "BTs01r11stat"
        Me.BTs01r11stat.NoUpAndDown = True
        Me.BTs01r11stat.ReadOnlyKeepNormalColors = True
        Me.BTs01r10obecDanovnika.EnterIndex = CType(0, Short)
        Me.BTs01r10obecDanovnika.EnterStop = False
        Me.BTs01r10obecDanovnika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r10obecDanovnika, "BTs01r10obecDanovnika")
        Me.BTs01r10obecDanovnika.MenuManager = Me.BarManagerEdit
        Me.BTs01r10obecDanovnika.Name = "BTs01r10obecDanovnika"
        Me.BTs01r10obecDanovnika.NoUpAndDown = True
        Me.BTs01r10obecDanovnika.ReadOnlyKeepNormalColors = True
        Me.BTs01r07ulica.EnterIndex = CType(0, Short)
        Me.BTs01r07ulica.EnterStop = False
        Me.BTs01r07ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r07ulica, "BTs01r07ulica")
        Me.BTs01r07ulica.MenuManager = Me.BarManagerEdit
        Me.BTs01r07ulica.Name = "BTs01r07ulica"
        Me.BTs01r07ulica.NoUpAndDown = True
        Me.BTs01r07ulica.ReadOnlyKeepNormalColors = True
        Me.BTs01r04priezvisko.EnterIndex = CType(0, Short)
        Me.BTs01r04priezvisko.EnterStop = False
        Me.BTs01r04priezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r04priezvisko, "BTs01r04priezvisko")
        Me.BTs01r04priezvisko.MenuManager = Me.BarManagerEdit
        Me.BTs01r04priezvisko.Name = "BTs01r04priezvisko"
        Me.BTs01r04priezvisko.NoUpAndDown = True
        Me.BTs01r04priezvisko.ReadOnlyKeepNormalColors = True
        Me.BTextEditS01R03SkNaceStr.EnterIndex = CType(0, Short)
        Me.BTextEditS01R03SkNaceStr.EnterStop = False
        Me.BTextEditS01R03SkNaceStr.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditS01R03SkNaceStr, "BTextEditS01R03SkNaceStr")
        Me.BTextEditS01R03SkNaceStr.MenuManager = Me.BarManagerEdit
        Me.BTextEditS01R03SkNaceStr.Name = "BTextEditS01R03SkNaceStr"
        Me.BTextEditS01R03SkNaceStr.NoUpAndDown = True
        Me.BTextEditS01R03SkNaceStr.ReadOnlyKeepNormalColors = True
        Me.BTextEditRokPriznania.EnterIndex = CType(0, Short)
        Me.BTextEditRokPriznania.EnterStop = False
        Me.BTextEditRokPriznania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRokPriznania, "BTextEditRokPriznania")
        Me.BTextEditRokPriznania.MenuManager = Me.BarManagerEdit
        Me.BTextEditRokPriznania.Name = "BTextEditRokPriznania"
        Me.BTextEditRokPriznania.NoUpAndDown = True
        Me.BTextEditRokPriznania.ReadOnlyKeepNormalColors = True
        Me.BCheckEditDruhDPdod.EnterIndex = CType(0, Short)
        Me.BCheckEditDruhDPdod.EnterStop = False
        Me.BCheckEditDruhDPdod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDPdod, "BCheckEditDruhDPdod")
        Me.BCheckEditDruhDPdod.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDPdod.Name = "BCheckEditDruhDPdod"
        Me.BCheckEditDruhDPdod.Properties.Caption = resources.GetString("BCheckEditDruhDPdod.Properties.Caption")
        Me.BCheckEditDruhDPopr.EnterIndex = CType(0, Short)
        Me.BCheckEditDruhDPopr.EnterStop = False
        Me.BCheckEditDruhDPopr.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDPopr, "BCheckEditDruhDPopr")
        Me.BCheckEditDruhDPopr.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDPopr.Name = "BCheckEditDruhDPopr"
        Me.BCheckEditDruhDPopr.Properties.Caption = resources.GetString("BCheckEditDruhDPopr.Properties.Caption")
        resources.ApplyResources(Me.BDateEditDatumPriznaniaDodat, "BDateEditDatumPriznaniaDodat")
        Me.BDateEditDatumPriznaniaDodat.EnterIndex = CType(0, Short)
        Me.BDateEditDatumPriznaniaDodat.EnterStop = False
        Me.BDateEditDatumPriznaniaDodat.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPriznaniaDodat.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumPriznaniaDodat.Name = "BDateEditDatumPriznaniaDodat"
        Me.BDateEditDatumPriznaniaDodat.NoUpAndDown = True
        Me.BDateEditDatumPriznaniaDodat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPriznaniaDodat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPriznaniaDodat.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPriznaniaDodat.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPriznaniaDodat.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPriznaniaDodat.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BTextEditS01R01DIC.EnterIndex = CType(0, Short)
        Me.BTextEditS01R01DIC.EnterStop = False
        Me.BTextEditS01R01DIC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditS01R01DIC, "BTextEditS01R01DIC")
        Me.BTextEditS01R01DIC.MenuManager = Me.BarManagerEdit
        Me.BTextEditS01R01DIC.Name = "BTextEditS01R01DIC"
        Me.BTextEditS01R01DIC.NoUpAndDown = True
        Me.BTextEditS01R01DIC.ReadOnlyKeepNormalColors = True
        resources.ApplyResources(Me.BDateEditS01r02datumNarodenia, "BDateEditS01r02datumNarodenia")
        Me.BDateEditS01r02datumNarodenia.EnterIndex = CType(0, Short)
        Me.BDateEditS01r02datumNarodenia.EnterStop = False
        Me.BDateEditS01r02datumNarodenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditS01r02datumNarodenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditS01r02datumNarodenia.Name = "BDateEditS01r02datumNarodenia"
        Me.BDateEditS01r02datumNarodenia.NoUpAndDown = True
        Me.BDateEditS01r02datumNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditS01r02datumNarodenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditS01r02datumNarodenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditS01r02datumNarodenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditS01r02datumNarodenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditS01r02datumNarodenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCheckEditDruhDP1.EnterIndex = CType(0, Short)
        Me.BCheckEditDruhDP1.EnterStop = False
        Me.BCheckEditDruhDP1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDP1, "BCheckEditDruhDP1")
        Me.BCheckEditDruhDP1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDP1.Name = "BCheckEditDruhDP1"
        Me.BCheckEditDruhDP1.Properties.Caption = resources.GetString("BCheckEditDruhDP1.Properties.Caption")
        Me.PictureBox1.Image = My.Resources.Resources._1
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.BCheckEditZamknuty.EnterIndex = CType(0, Short)
        Me.BCheckEditZamknuty.EnterStop = False
        Me.BCheckEditZamknuty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZamknuty, "BCheckEditZamknuty")
        Me.BCheckEditZamknuty.Name = "BCheckEditZamknuty"
        Me.BCheckEditZamknuty.Properties.Caption = resources.GetString("BCheckEditZamknuty.Properties.Caption")
        Me.BCheckEditZamknuty.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis.EnterIndex = CType(0, Short)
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
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1036, 662)
        Me.LayoutControlGroup1.TextVisible = False
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.Strana1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(1016, 642)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.Strana1, Me.Strana2, Me.Strana4, Me.BLayoutControlGroup2, Me.BLayoutControlGroup3, Me.BLayoutControlGroup4, Me.BLayoutControlGroup5, Me.BLayoutControlGroup6, Me.BLayoutControlGroup7, Me.BLayoutControlGroup8, Me.BLayoutControlGroup9, Me.BLayoutControlGroup10, Me.BLayoutControlGroup11, Me.BLayoutControlGroup12, Me.BLayoutControlGroup13, Me.BLayoutControlGroup14, Me.BLayoutControlGroup15, Me.BLayoutControlGroup16})
        Me.BLayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem10})
        Me.BLayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup8.Name = "BLayoutControlGroup8"
        Me.BLayoutControlGroup8.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup8, "BLayoutControlGroup8")
        Me.BLayoutControlItem10.Control = Me.XtraScrollableControl10
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem10.TextVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SimpleLabelItem1, Me.LayoutControlItem6, Me.BLayoutControlItem17})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        Me.LayoutControlItem1.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(992, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 48)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(992, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(70, 13)
        Me.SimpleLabelItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.LayoutControlItem6.Control = Me.BCheckEditZamknuty
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(992, 519)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BLayoutControlItem17.Control = Me.ButtonEditCestaNaUlozenieXML
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(992, 24)
        resources.ApplyResources(Me.BLayoutControlItem17, "BLayoutControlItem17")
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(143, 13)
        Me.Strana1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Strana1.Location = New System.Drawing.Point(0, 0)
        Me.Strana1.Name = "Strana1"
        Me.Strana1.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.Strana1, "Strana1")
        Me.BLayoutControlItem1.Control = Me.XtraScrollableControl1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        Me.Strana2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.SimpleLabelItem2, Me.BEmptySpaceItem1, Me.SimpleLabelItem3, Me.SimpleLabelItemDieta1, Me.SimpleLabelItemDieta2, Me.SimpleLabelItemDieta3, Me.SimpleLabelItemDieta4, Me.SimpleLabelItemDietaSpolu, Me.SimpleLabelItemZakladDanovnik, Me.SimpleLabelItemZakladDruhaOsoba, Me.SimpleLabelItemPocetDeti, Me.SimpleLabelItemPercentoZoZakladu, Me.BEmptySpaceItem3, Me.BEmptySpaceItem2, Me.SimpleLabelItemPrepocitanyZaklad, Me.SimpleLabelItemZdenníka, Me.BEmptySpaceItem4, Me.SimpleLabelItemss014, Me.SimpleLabelItemss015, Me.SimpleLabelItemss016, Me.SimpleLabelItemss018, Me.SimpleLabelItemSS019, Me.SimpleLabelItemSS020, Me.SimpleLabelItemSS021, Me.SimpleLabelItemSs022, Me.SimpleLabelItemSS023, Me.SimpleLabelItemSSprijmy, Me.SimpleLabelItemSSvydavky})
        Me.Strana2.Location = New System.Drawing.Point(0, 0)
        Me.Strana2.Name = "Strana2"
        Me.Strana2.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.Strana2, "Strana2")
        Me.BLayoutControlItem2.Control = Me.XtraScrollableControl2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(728, 595)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(728, 341)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(143, 13)
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(728, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(264, 52)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(728, 578)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(264, 17)
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemDieta1.AllowHotTrack = False
        Me.SimpleLabelItemDieta1.Location = New System.Drawing.Point(728, 358)
        Me.SimpleLabelItemDieta1.Name = "SimpleLabelItemDieta1"
        Me.SimpleLabelItemDieta1.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemDieta1, "SimpleLabelItemDieta1")
        Me.SimpleLabelItemDieta1.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemDieta2.AllowHotTrack = False
        Me.SimpleLabelItemDieta2.Location = New System.Drawing.Point(728, 375)
        Me.SimpleLabelItemDieta2.Name = "SimpleLabelItemDieta2"
        Me.SimpleLabelItemDieta2.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemDieta2, "SimpleLabelItemDieta2")
        Me.SimpleLabelItemDieta2.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemDieta3.AllowHotTrack = False
        Me.SimpleLabelItemDieta3.Location = New System.Drawing.Point(728, 392)
        Me.SimpleLabelItemDieta3.Name = "SimpleLabelItemDieta3"
        Me.SimpleLabelItemDieta3.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemDieta3, "SimpleLabelItemDieta3")
        Me.SimpleLabelItemDieta3.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemDieta4.AllowHotTrack = False
        Me.SimpleLabelItemDieta4.Location = New System.Drawing.Point(728, 409)
        Me.SimpleLabelItemDieta4.Name = "SimpleLabelItemDieta4"
        Me.SimpleLabelItemDieta4.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemDieta4, "SimpleLabelItemDieta4")
        Me.SimpleLabelItemDieta4.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemDietaSpolu.AllowHotTrack = False
        Me.SimpleLabelItemDietaSpolu.Location = New System.Drawing.Point(728, 426)
        Me.SimpleLabelItemDietaSpolu.Name = "SimpleLabelItemDietaSpolu"
        Me.SimpleLabelItemDietaSpolu.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemDietaSpolu, "SimpleLabelItemDietaSpolu")
        Me.SimpleLabelItemDietaSpolu.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemZakladDanovnik.AllowHotTrack = False
        Me.SimpleLabelItemZakladDanovnik.Location = New System.Drawing.Point(728, 467)
        Me.SimpleLabelItemZakladDanovnik.Name = "SimpleLabelItemZakladDanovnik"
        Me.SimpleLabelItemZakladDanovnik.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemZakladDanovnik, "SimpleLabelItemZakladDanovnik")
        Me.SimpleLabelItemZakladDanovnik.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemZakladDruhaOsoba.AllowHotTrack = False
        Me.SimpleLabelItemZakladDruhaOsoba.Location = New System.Drawing.Point(728, 484)
        Me.SimpleLabelItemZakladDruhaOsoba.Name = "SimpleLabelItemZakladDruhaOsoba"
        Me.SimpleLabelItemZakladDruhaOsoba.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemZakladDruhaOsoba, "SimpleLabelItemZakladDruhaOsoba")
        Me.SimpleLabelItemZakladDruhaOsoba.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemPocetDeti.AllowHotTrack = False
        Me.SimpleLabelItemPocetDeti.Location = New System.Drawing.Point(728, 501)
        Me.SimpleLabelItemPocetDeti.Name = "SimpleLabelItemPocetDeti"
        Me.SimpleLabelItemPocetDeti.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemPocetDeti, "SimpleLabelItemPocetDeti")
        Me.SimpleLabelItemPocetDeti.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemPercentoZoZakladu.AllowHotTrack = False
        Me.SimpleLabelItemPercentoZoZakladu.Location = New System.Drawing.Point(728, 518)
        Me.SimpleLabelItemPercentoZoZakladu.Name = "SimpleLabelItemPercentoZoZakladu"
        Me.SimpleLabelItemPercentoZoZakladu.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemPercentoZoZakladu, "SimpleLabelItemPercentoZoZakladu")
        Me.SimpleLabelItemPercentoZoZakladu.TextSize = New System.Drawing.Size(143, 13)
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(728, 552)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(264, 26)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(728, 443)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(264, 24)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.SimpleLabelItemPrepocitanyZaklad.AllowHotTrack = False
        Me.SimpleLabelItemPrepocitanyZaklad.Location = New System.Drawing.Point(728, 535)
        Me.SimpleLabelItemPrepocitanyZaklad.Name = "SimpleLabelItemPrepocitanyZaklad"
        Me.SimpleLabelItemPrepocitanyZaklad.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemPrepocitanyZaklad, "SimpleLabelItemPrepocitanyZaklad")
        Me.SimpleLabelItemPrepocitanyZaklad.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemZdenníka.AllowHotTrack = False
        Me.SimpleLabelItemZdenníka.Location = New System.Drawing.Point(728, 52)
        Me.SimpleLabelItemZdenníka.Name = "SimpleLabelItemZdenníka"
        Me.SimpleLabelItemZdenníka.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemZdenníka, "SimpleLabelItemZdenníka")
        Me.SimpleLabelItemZdenníka.TextSize = New System.Drawing.Size(143, 13)
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(728, 256)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(264, 85)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.SimpleLabelItemss014.AllowHotTrack = False
        Me.SimpleLabelItemss014.Location = New System.Drawing.Point(728, 69)
        Me.SimpleLabelItemss014.Name = "SimpleLabelItemss014"
        Me.SimpleLabelItemss014.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemss014, "SimpleLabelItemss014")
        Me.SimpleLabelItemss014.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemss015.AllowHotTrack = False
        Me.SimpleLabelItemss015.Location = New System.Drawing.Point(728, 86)
        Me.SimpleLabelItemss015.Name = "SimpleLabelItemss015"
        Me.SimpleLabelItemss015.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemss015, "SimpleLabelItemss015")
        Me.SimpleLabelItemss015.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemss016.AllowHotTrack = False
        Me.SimpleLabelItemss016.Location = New System.Drawing.Point(728, 103)
        Me.SimpleLabelItemss016.Name = "SimpleLabelItemss016"
        Me.SimpleLabelItemss016.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemss016, "SimpleLabelItemss016")
        Me.SimpleLabelItemss016.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemss018.AllowHotTrack = False
        Me.SimpleLabelItemss018.Location = New System.Drawing.Point(728, 137)
        Me.SimpleLabelItemss018.Name = "SimpleLabelItemss018"
        Me.SimpleLabelItemss018.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemss018, "SimpleLabelItemss018")
        Me.SimpleLabelItemss018.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemSS019.AllowHotTrack = False
        Me.SimpleLabelItemSS019.Location = New System.Drawing.Point(728, 154)
        Me.SimpleLabelItemSS019.Name = "SimpleLabelItemSS019"
        Me.SimpleLabelItemSS019.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemSS019, "SimpleLabelItemSS019")
        Me.SimpleLabelItemSS019.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemSS020.AllowHotTrack = False
        Me.SimpleLabelItemSS020.Location = New System.Drawing.Point(728, 171)
        Me.SimpleLabelItemSS020.Name = "SimpleLabelItemSS020"
        Me.SimpleLabelItemSS020.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemSS020, "SimpleLabelItemSS020")
        Me.SimpleLabelItemSS020.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemSS021.AllowHotTrack = False
        Me.SimpleLabelItemSS021.Location = New System.Drawing.Point(728, 188)
        Me.SimpleLabelItemSS021.Name = "SimpleLabelItemSS021"
        Me.SimpleLabelItemSS021.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemSS021, "SimpleLabelItemSS021")
        Me.SimpleLabelItemSS021.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemSs022.AllowHotTrack = False
        Me.SimpleLabelItemSs022.Location = New System.Drawing.Point(728, 205)
        Me.SimpleLabelItemSs022.Name = "SimpleLabelItemSs022"
        Me.SimpleLabelItemSs022.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemSs022, "SimpleLabelItemSs022")
        Me.SimpleLabelItemSs022.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemSS023.AllowHotTrack = False
        Me.SimpleLabelItemSS023.Location = New System.Drawing.Point(728, 222)
        Me.SimpleLabelItemSS023.Name = "SimpleLabelItemSS023"
        Me.SimpleLabelItemSS023.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemSS023, "SimpleLabelItemSS023")
        Me.SimpleLabelItemSS023.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemSSprijmy.AllowHotTrack = False
        Me.SimpleLabelItemSSprijmy.Location = New System.Drawing.Point(728, 120)
        Me.SimpleLabelItemSSprijmy.Name = "SimpleLabelItemSSprijmy"
        Me.SimpleLabelItemSSprijmy.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemSSprijmy, "SimpleLabelItemSSprijmy")
        Me.SimpleLabelItemSSprijmy.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItemSSvydavky.AllowHotTrack = False
        Me.SimpleLabelItemSSvydavky.Location = New System.Drawing.Point(728, 239)
        Me.SimpleLabelItemSSvydavky.Name = "SimpleLabelItemSSvydavky"
        Me.SimpleLabelItemSSvydavky.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemSSvydavky, "SimpleLabelItemSSvydavky")
        Me.SimpleLabelItemSSvydavky.TextSize = New System.Drawing.Size(143, 13)
        Me.Strana4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.Strana4.Location = New System.Drawing.Point(0, 0)
        Me.Strana4.Name = "Strana4"
        Me.Strana4.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.Strana4, "Strana4")
        Me.BLayoutControlItem3.Control = Me.XtraScrollableControl3
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        Me.BLayoutControlItem4.Control = Me.XtraScrollableControl4
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem5})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup3, "BLayoutControlGroup3")
        Me.BLayoutControlItem5.Control = Me.XtraScrollableControl5
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        Me.BLayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem6})
        Me.BLayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup4.Name = "BLayoutControlGroup4"
        Me.BLayoutControlGroup4.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup4, "BLayoutControlGroup4")
        Me.BLayoutControlItem6.Control = Me.XtraScrollableControl6
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        Me.BLayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem7})
        Me.BLayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup5.Name = "BLayoutControlGroup5"
        Me.BLayoutControlGroup5.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup5, "BLayoutControlGroup5")
        Me.BLayoutControlItem7.Control = Me.XtraScrollableControl7
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        Me.BLayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem8})
        Me.BLayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup6.Name = "BLayoutControlGroup6"
        Me.BLayoutControlGroup6.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup6, "BLayoutControlGroup6")
        Me.BLayoutControlItem8.Control = Me.XtraScrollableControl8
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        Me.BLayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem9})
        Me.BLayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup7.Name = "BLayoutControlGroup7"
        Me.BLayoutControlGroup7.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup7, "BLayoutControlGroup7")
        Me.BLayoutControlItem9.Control = Me.XtraScrollableControl9
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        Me.BLayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem11})
        Me.BLayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup9.Name = "BLayoutControlGroup9"
        Me.BLayoutControlGroup9.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup9, "BLayoutControlGroup9")
        Me.BLayoutControlItem11.Control = Me.XtraScrollableControl11
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem11.TextVisible = False
        Me.BLayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem12})
        Me.BLayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup10.Name = "BLayoutControlGroup10"
        Me.BLayoutControlGroup10.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup10, "BLayoutControlGroup10")
        Me.BLayoutControlItem12.Control = Me.XtraScrollableControl12
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem12.TextVisible = False
        Me.BLayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem13})
        Me.BLayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup11.Name = "BLayoutControlGroup11"
        Me.BLayoutControlGroup11.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup11, "BLayoutControlGroup11")
        Me.BLayoutControlItem13.Control = Me.XtraScrollableControl13
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem13.TextVisible = False
        Me.BLayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem14})
        Me.BLayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup12.Name = "BLayoutControlGroup12"
        Me.BLayoutControlGroup12.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup12, "BLayoutControlGroup12")
        Me.BLayoutControlItem14.Control = Me.XtraScrollableControl14
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem14.TextVisible = False
        Me.BLayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem15})
        Me.BLayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup13.Name = "BLayoutControlGroup13"
        Me.BLayoutControlGroup13.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup13, "BLayoutControlGroup13")
        Me.BLayoutControlItem15.Control = Me.XtraScrollableControl15
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
    End Sub

End Class
End Namespace
