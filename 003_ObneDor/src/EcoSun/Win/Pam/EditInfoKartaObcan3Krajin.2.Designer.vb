Namespace EcoSun.Win.Pam
Partial Class EditInfoKartaObcan3Krajin
    Inherits ObneDor.Fw.Win._frmEditDetail


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'panelAdresaPamAdresaMiestaVykonu
        '
        Me.panelAdresaPamAdresaMiestaVykonu.Size = New System.Drawing.Size(800, 63)
        Me.panelAdresaPamAdresaMiestaVykonu.TabIndex = 20
        Me.panelAdresaPamAdresaMiestaVykonu.ZobrazitSupisneOrientacne = False
        '
        'BTextEditSidloVlastna
        '
        Me.BTextEditSidloVlastna.EnterIndex = 0
        Me.BTextEditSidloVlastna.EnterStop = False
        Me.BTextEditSidloVlastna.HodnotaAutomatickyPamatat = False
        Me.BTextEditSidloVlastna.Location = New System.Drawing.Point(72, 993)
        Me.BTextEditSidloVlastna.MenuManager = Me.BarManagerEdit
        Me.BTextEditSidloVlastna.Name = "BTextEditSidloVlastna"
        Me.BTextEditSidloVlastna.NoUpAndDown = True
        Me.BTextEditSidloVlastna.Properties.ReadOnly = True
        Me.BTextEditSidloVlastna.ReadOnlyKeepNormalColors = True
        Me.BTextEditSidloVlastna.Size = New System.Drawing.Size(745, 20)
        Me.BTextEditSidloVlastna.StyleController = Me.BLayoutControl1
        Me.BTextEditSidloVlastna.TabIndex = 19
        '
        'BTextEditOranizaciaVlastna
        '
        Me.BTextEditOranizaciaVlastna.EnterIndex = 0
        Me.BTextEditOranizaciaVlastna.EnterStop = False
        Me.BTextEditOranizaciaVlastna.HodnotaAutomatickyPamatat = False
        Me.BTextEditOranizaciaVlastna.Location = New System.Drawing.Point(288, 969)
        Me.BTextEditOranizaciaVlastna.MenuManager = Me.BarManagerEdit
        Me.BTextEditOranizaciaVlastna.Name = "BTextEditOranizaciaVlastna"
        Me.BTextEditOranizaciaVlastna.NoUpAndDown = True
        Me.BTextEditOranizaciaVlastna.Properties.ReadOnly = True
        Me.BTextEditOranizaciaVlastna.ReadOnlyKeepNormalColors = True
        Me.BTextEditOranizaciaVlastna.Size = New System.Drawing.Size(529, 20)
        Me.BTextEditOranizaciaVlastna.StyleController = Me.BLayoutControl1
        Me.BTextEditOranizaciaVlastna.TabIndex = 18
        '
        'BTextEditICO
        '
        Me.BTextEditICO.EnterIndex = 0
        Me.BTextEditICO.EnterStop = False
        Me.BTextEditICO.HodnotaAutomatickyPamatat = False
        Me.BTextEditICO.Location = New System.Drawing.Point(72, 969)
        Me.BTextEditICO.MenuManager = Me.BarManagerEdit
        Me.BTextEditICO.Name = "BTextEditICO"
        Me.BTextEditICO.NoUpAndDown = True
        Me.BTextEditICO.Properties.ReadOnly = True
        Me.BTextEditICO.ReadOnlyKeepNormalColors = True
        Me.BTextEditICO.Size = New System.Drawing.Size(121, 20)
        Me.BTextEditICO.StyleController = Me.BLayoutControl1
        Me.BTextEditICO.TabIndex = 17
        '
        'BRadioGroupFormaPP
        '
        Me.BRadioGroupFormaPP.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupFormaPP.Location = New System.Drawing.Point(207, 909)
        Me.BRadioGroupFormaPP.MenuManager = Me.BarManagerEdit
        Me.BRadioGroupFormaPP.Name = "BRadioGroupFormaPP"
        Me.BRadioGroupFormaPP.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupFormaPP.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupFormaPP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupFormaPP.Properties.Columns = 1
        Me.BRadioGroupFormaPP.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "formou pracovnej zmluvy3)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "formou dohody o práci vykonávanej mimo pracovného pomeru3)")})
        Me.BRadioGroupFormaPP.Properties.ReadOnly = True
        Me.BRadioGroupFormaPP.Size = New System.Drawing.Size(610, 56)
        Me.BRadioGroupFormaPP.StyleController = Me.BLayoutControl1
        Me.BRadioGroupFormaPP.TabIndex = 16
        '
        'BTextEditProfesiaText
        '
        Me.BTextEditProfesiaText.EnterIndex = 0
        Me.BTextEditProfesiaText.EnterStop = False
        Me.BTextEditProfesiaText.HodnotaAutomatickyPamatat = False
        Me.BTextEditProfesiaText.Location = New System.Drawing.Point(147, 854)
        Me.BTextEditProfesiaText.MenuManager = Me.BarManagerEdit
        Me.BTextEditProfesiaText.Name = "BTextEditProfesiaText"
        Me.BTextEditProfesiaText.NoUpAndDown = True
        Me.BTextEditProfesiaText.ReadOnlyKeepNormalColors = True
        Me.BTextEditProfesiaText.Size = New System.Drawing.Size(670, 20)
        Me.BTextEditProfesiaText.StyleController = Me.BLayoutControl1
        Me.BTextEditProfesiaText.TabIndex = 15
        '
        'BMemoEditSKISCO08
        '
        Me.BMemoEditSKISCO08.Location = New System.Drawing.Point(147, 805)
        Me.BMemoEditSKISCO08.MenuManager = Me.BarManagerEdit
        Me.BMemoEditSKISCO08.Name = "BMemoEditSKISCO08"
        Me.BMemoEditSKISCO08.NoUpAndDown = False
        Me.BMemoEditSKISCO08.Properties.ReadOnly = True
        Me.BMemoEditSKISCO08.Size = New System.Drawing.Size(670, 45)
        Me.BMemoEditSKISCO08.StyleController = Me.BLayoutControl1
        Me.BMemoEditSKISCO08.TabIndex = 14
        '
        'BDateEditDobaUrcita
        '
        Me.BDateEditDobaUrcita.EditValue = Nothing
        Me.BDateEditDobaUrcita.EnterIndex = 0
        Me.BDateEditDobaUrcita.EnterStop = False
        Me.BDateEditDobaUrcita.HodnotaAutomatickyPamatat = False
        Me.BDateEditDobaUrcita.Location = New System.Drawing.Point(572, 757)
        Me.BDateEditDobaUrcita.MenuManager = Me.BarManagerEdit
        Me.BDateEditDobaUrcita.Name = "BDateEditDobaUrcita"
        Me.BDateEditDobaUrcita.NoUpAndDown = True
        Me.BDateEditDobaUrcita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDobaUrcita.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDobaUrcita.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDobaUrcita.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDobaUrcita.Size = New System.Drawing.Size(245, 20)
        Me.BDateEditDobaUrcita.StyleController = Me.BLayoutControl1
        Me.BDateEditDobaUrcita.TabIndex = 13
        '
        'BDateEditZaciatok
        '
        Me.BDateEditZaciatok.EditValue = Nothing
        Me.BDateEditZaciatok.EnterIndex = 0
        Me.BDateEditZaciatok.EnterStop = False
        Me.BDateEditZaciatok.HodnotaAutomatickyPamatat = False
        Me.BDateEditZaciatok.Location = New System.Drawing.Point(572, 733)
        Me.BDateEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BDateEditZaciatok.Name = "BDateEditZaciatok"
        Me.BDateEditZaciatok.NoUpAndDown = True
        Me.BDateEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditZaciatok.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZaciatok.Properties.ReadOnly = True
        Me.BDateEditZaciatok.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZaciatok.Size = New System.Drawing.Size(245, 20)
        Me.BDateEditZaciatok.StyleController = Me.BLayoutControl1
        Me.BDateEditZaciatok.TabIndex = 12
        '
        'BRadioGroupNajvyssieVzdelanie
        '
        Me.BRadioGroupNajvyssieVzdelanie.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupNajvyssieVzdelanie.Location = New System.Drawing.Point(17, 359)
        Me.BRadioGroupNajvyssieVzdelanie.MenuManager = Me.BarManagerEdit
        Me.BRadioGroupNajvyssieVzdelanie.Name = "BRadioGroupNajvyssieVzdelanie"
        Me.BRadioGroupNajvyssieVzdelanie.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupNajvyssieVzdelanie.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupNajvyssieVzdelanie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupNajvyssieVzdelanie.Properties.Columns = 4
        Me.BRadioGroupNajvyssieVzdelanie.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType("A", Char), "Neukončené základné ", True, Nothing, "NeukonceneZakladne"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType("B", Char), "Základné ", True, Nothing, "Zakladne"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType("D", Char), "Nižšie stredné odborné"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType("C", Char), "Stredné odborné "), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType("G", Char), "Úplné stredné odborné"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType("F", Char), "Úplné stredné všeobecné"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType("H", Char), "Vyššie odborné", True, Nothing, "VyssieOdborne"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType("I", Char), "Vysokoškolské 1. stupňa"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType("J", Char), "Vysokoškolské 2. stupňa"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType("K", Char), "Vysokoškolské 3. stupňa")})
        Me.BRadioGroupNajvyssieVzdelanie.Properties.ReadOnly = True
        Me.BRadioGroupNajvyssieVzdelanie.Size = New System.Drawing.Size(800, 80)
        Me.BRadioGroupNajvyssieVzdelanie.StyleController = Me.BLayoutControl1
        Me.BRadioGroupNajvyssieVzdelanie.TabIndex = 10
        '
        'panelAdresaTrvalyPobytZahranicie
        '
        Me.panelAdresaTrvalyPobytZahranicie.Adresa = Nothing
        Me.panelAdresaTrvalyPobytZahranicie.Location = New System.Drawing.Point(17, 253)
        Me.panelAdresaTrvalyPobytZahranicie.MinimumSize = New System.Drawing.Size(150, 63)
        Me.panelAdresaTrvalyPobytZahranicie.Name = "panelAdresaTrvalyPobytZahranicie"
        Me.panelAdresaTrvalyPobytZahranicie.Size = New System.Drawing.Size(800, 71)
        Me.panelAdresaTrvalyPobytZahranicie.TabIndex = 9
        Me.panelAdresaTrvalyPobytZahranicie.ZobrazitSupisneOrientacne = False
        '
        'panelAdresaPobytuSR
        '
        Me.panelAdresaPobytuSR.Adresa = Nothing
        Me.panelAdresaPobytuSR.Location = New System.Drawing.Point(17, 106)
        Me.panelAdresaPobytuSR.MinimumSize = New System.Drawing.Size(150, 63)
        Me.panelAdresaPobytuSR.Name = "panelAdresaPobytuSR"
        Me.panelAdresaPobytuSR.Size = New System.Drawing.Size(800, 88)
        Me.panelAdresaPobytuSR.TabIndex = 8
        Me.panelAdresaPobytuSR.ZobrazitSupisneOrientacne = False
        '
        'BTextEditCisloCestovnehoPasu
        '
        Me.BTextEditCisloCestovnehoPasu.EnterIndex = 0
        Me.BTextEditCisloCestovnehoPasu.EnterStop = False
        Me.BTextEditCisloCestovnehoPasu.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloCestovnehoPasu.Location = New System.Drawing.Point(12, 56)
        Me.BTextEditCisloCestovnehoPasu.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloCestovnehoPasu.Name = "BTextEditCisloCestovnehoPasu"
        Me.BTextEditCisloCestovnehoPasu.NoUpAndDown = True
        Me.BTextEditCisloCestovnehoPasu.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloCestovnehoPasu.Size = New System.Drawing.Size(402, 20)
        Me.BTextEditCisloCestovnehoPasu.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloCestovnehoPasu.TabIndex = 7
        '
        'BTextEditZamestnanec
        '
        Me.BTextEditZamestnanec.Enabled = False
        Me.BTextEditZamestnanec.EnterIndex = 0
        Me.BTextEditZamestnanec.EnterStop = False
        Me.BTextEditZamestnanec.HodnotaAutomatickyPamatat = False
        Me.BTextEditZamestnanec.Location = New System.Drawing.Point(368, 12)
        Me.BTextEditZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BTextEditZamestnanec.Name = "BTextEditZamestnanec"
        Me.BTextEditZamestnanec.NoUpAndDown = True
        Me.BTextEditZamestnanec.ReadOnlyKeepNormalColors = True
        Me.BTextEditZamestnanec.Size = New System.Drawing.Size(454, 20)
        Me.BTextEditZamestnanec.StyleController = Me.BLayoutControl1
        Me.BTextEditZamestnanec.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciZamestnanec, Me.EmptySpaceItem1, Me.lciCisloCestovnehoPasu, Me.lcgAdresaPobytuSR, Me.lcgTrvalyPobytZahranicie, Me.lcgNajvyssieVzdelanie, Me.lcgInfoOzamestnaniNaSR, Me.lcgInfoOZamestnavatelovi, Me.lcgAdresaMiestaVykonu, Me.lcgFirmaPriVyslani, Me.lciKontaktnaOsoba, Me.BLayoutControlItem3, Me.BLayoutControlItem8, Me.BLayoutControlGroup1, Me.BLayoutControlItem55, Me.EmptySpaceItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(834, 1454)
        Me.Root.TextVisible = False
        '
        'lciZamestnanec
        '
        Me.lciZamestnanec.Control = Me.BTextEditZamestnanec
        Me.lciZamestnanec.Location = New System.Drawing.Point(271, 0)
        Me.lciZamestnanec.Name = "lciZamestnanec"
        Me.lciZamestnanec.Size = New System.Drawing.Size(543, 24)
        Me.lciZamestnanec.Text = "Zamestnanec"
        Me.lciZamestnanec.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciZamestnanec.TextSize = New System.Drawing.Size(80, 13)
        Me.lciZamestnanec.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 1424)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(814, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciCisloCestovnehoPasu
        '
        Me.lciCisloCestovnehoPasu.Control = Me.BTextEditCisloCestovnehoPasu
        Me.lciCisloCestovnehoPasu.Location = New System.Drawing.Point(0, 24)
        Me.lciCisloCestovnehoPasu.Name = "lciCisloCestovnehoPasu"
        Me.lciCisloCestovnehoPasu.Size = New System.Drawing.Size(406, 44)
        Me.lciCisloCestovnehoPasu.Text = "Číslo cestovného pasu"
        Me.lciCisloCestovnehoPasu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciCisloCestovnehoPasu.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCisloCestovnehoPasu.TextSize = New System.Drawing.Size(50, 15)
        Me.lciCisloCestovnehoPasu.TextToControlDistance = 5
        '
        'lcgAdresaPobytuSR
        '
        Me.lcgAdresaPobytuSR.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4})
        Me.lcgAdresaPobytuSR.Location = New System.Drawing.Point(0, 68)
        Me.lcgAdresaPobytuSR.Name = "lcgAdresaPobytuSR"
        Me.lcgAdresaPobytuSR.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgAdresaPobytuSR.Size = New System.Drawing.Size(814, 123)
        Me.lcgAdresaPobytuSR.Text = "Adresa pobytu v SR"
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.panelAdresaPobytuSR
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.MaxSize = New System.Drawing.Size(0, 92)
        Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(154, 92)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(804, 92)
        Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'lcgTrvalyPobytZahranicie
        '
        Me.lcgTrvalyPobytZahranicie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem5})
        Me.lcgTrvalyPobytZahranicie.Location = New System.Drawing.Point(0, 215)
        Me.lcgTrvalyPobytZahranicie.Name = "lcgTrvalyPobytZahranicie"
        Me.lcgTrvalyPobytZahranicie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgTrvalyPobytZahranicie.Size = New System.Drawing.Size(814, 106)
        Me.lcgTrvalyPobytZahranicie.Text = "Adresa trvalého pobytu v zahraničí"
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.panelAdresaTrvalyPobytZahranicie
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem5.MaxSize = New System.Drawing.Size(0, 75)
        Me.BLayoutControlItem5.MinSize = New System.Drawing.Size(154, 75)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(804, 75)
        Me.BLayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'lcgNajvyssieVzdelanie
        '
        Me.lcgNajvyssieVzdelanie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.lcgNajvyssieVzdelanie.Location = New System.Drawing.Point(0, 321)
        Me.lcgNajvyssieVzdelanie.Name = "lcgNajvyssieVzdelanie"
        Me.lcgNajvyssieVzdelanie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgNajvyssieVzdelanie.Size = New System.Drawing.Size(814, 115)
        Me.lcgNajvyssieVzdelanie.Text = "Najvyššie dosiahnuté vzdelanie"
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BRadioGroupNajvyssieVzdelanie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(804, 84)
        Me.BLayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'lcgInfoOzamestnaniNaSR
        '
        Me.lcgInfoOzamestnaniNaSR.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDenNastupu, Me.lciPredpokladanyKoniec, Me.lciSkISCO08, Me.lciProfesiaText, Me.BLayoutControlItem6})
        Me.lcgInfoOzamestnaniNaSR.Location = New System.Drawing.Point(0, 705)
        Me.lcgInfoOzamestnaniNaSR.Name = "lcgInfoOzamestnaniNaSR"
        Me.lcgInfoOzamestnaniNaSR.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgInfoOzamestnaniNaSR.Size = New System.Drawing.Size(814, 176)
        Me.lcgInfoOzamestnaniNaSR.Text = "Informácie o zamestnaní / vyslaní na výkon práce na území SR"
        '
        'lciDenNastupu
        '
        Me.lciDenNastupu.Control = Me.BDateEditZaciatok
        Me.lciDenNastupu.Location = New System.Drawing.Point(0, 0)
        Me.lciDenNastupu.Name = "lciDenNastupu"
        Me.lciDenNastupu.Size = New System.Drawing.Size(804, 24)
        Me.lciDenNastupu.Text = "Deň nástupu do zamestnania / Deň začatia vyslania na výkon práce na území SR1):"
        Me.lciDenNastupu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciDenNastupu.TextSize = New System.Drawing.Size(550, 20)
        Me.lciDenNastupu.TextToControlDistance = 5
        '
        'lciPredpokladanyKoniec
        '
        Me.lciPredpokladanyKoniec.Control = Me.BDateEditDobaUrcita
        Me.lciPredpokladanyKoniec.Location = New System.Drawing.Point(0, 24)
        Me.lciPredpokladanyKoniec.Name = "lciPredpokladanyKoniec"
        Me.lciPredpokladanyKoniec.Size = New System.Drawing.Size(804, 24)
        Me.lciPredpokladanyKoniec.Text = "Predpokladaný deň skončenia zamestnania / Predpokladaný deň skončenia vyslania na" & _
    " výkon práce na území SR1):"
        Me.lciPredpokladanyKoniec.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPredpokladanyKoniec.TextSize = New System.Drawing.Size(550, 20)
        Me.lciPredpokladanyKoniec.TextToControlDistance = 5
        '
        'lciSkISCO08
        '
        Me.lciSkISCO08.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciSkISCO08.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lciSkISCO08.Control = Me.BMemoEditSKISCO08
        Me.lciSkISCO08.CustomizationFormText = "Profesia SK ISCO-084): (kód a profesia)"
        Me.lciSkISCO08.Location = New System.Drawing.Point(0, 72)
        Me.lciSkISCO08.Name = "lciSkISCO08"
        Me.lciSkISCO08.ShowInCustomizationForm = False
        Me.lciSkISCO08.Size = New System.Drawing.Size(804, 49)
        Me.lciSkISCO08.Text = "Profesia SK ISCO-084): (kód a profesia)"
        Me.lciSkISCO08.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciSkISCO08.TextSize = New System.Drawing.Size(125, 45)
        Me.lciSkISCO08.TextToControlDistance = 5
        '
        'lciProfesiaText
        '
        Me.lciProfesiaText.Control = Me.BTextEditProfesiaText
        Me.lciProfesiaText.Location = New System.Drawing.Point(0, 121)
        Me.lciProfesiaText.Name = "lciProfesiaText"
        Me.lciProfesiaText.Size = New System.Drawing.Size(804, 24)
        Me.lciProfesiaText.Text = "Profesia text5):"
        Me.lciProfesiaText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciProfesiaText.TextSize = New System.Drawing.Size(125, 20)
        Me.lciProfesiaText.TextToControlDistance = 5
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTextEditDovodSkoncenia
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(804, 24)
        Me.BLayoutControlItem6.Text = "Dôvod skončenia zamestnania / Dôvod skončenia vyslania na výkon práce na území SR" & _
    "1):"
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(550, 20)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'lcgInfoOZamestnavatelovi
        '
        Me.lcgInfoOZamestnavatelovi.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPracovnyVztah, Me.lciIco, Me.lci, Me.lciSidloVlastna})
        Me.lcgInfoOZamestnavatelovi.Location = New System.Drawing.Point(0, 881)
        Me.lcgInfoOZamestnavatelovi.Name = "lcgInfoOZamestnavatelovi"
        Me.lcgInfoOZamestnavatelovi.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgInfoOZamestnavatelovi.Size = New System.Drawing.Size(814, 139)
        Me.lcgInfoOZamestnavatelovi.Text = "Informácie o zamestnávateľovi / Informácie o fyzickej alebo právnickej osobe, u k" & _
    "torej je vykonávaná práca na území SR1)"
        '
        'lciPracovnyVztah
        '
        Me.lciPracovnyVztah.Control = Me.BRadioGroupFormaPP
        Me.lciPracovnyVztah.Location = New System.Drawing.Point(0, 0)
        Me.lciPracovnyVztah.Name = "lciPracovnyVztah"
        Me.lciPracovnyVztah.Size = New System.Drawing.Size(804, 60)
        Me.lciPracovnyVztah.Text = "a) pri pracovnoprávnom vzťahu6)"
        Me.lciPracovnyVztah.TextSize = New System.Drawing.Size(178, 13)
        '
        'lciIco
        '
        Me.lciIco.Control = Me.BTextEditICO
        Me.lciIco.Location = New System.Drawing.Point(0, 60)
        Me.lciIco.Name = "lciIco"
        Me.lciIco.Size = New System.Drawing.Size(180, 24)
        Me.lciIco.Text = "IČO"
        Me.lciIco.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciIco.TextSize = New System.Drawing.Size(50, 20)
        Me.lciIco.TextToControlDistance = 5
        '
        'lci
        '
        Me.lci.Control = Me.BTextEditOranizaciaVlastna
        Me.lci.Location = New System.Drawing.Point(180, 60)
        Me.lci.Name = "lci"
        Me.lci.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 2, 2, 2)
        Me.lci.Size = New System.Drawing.Size(624, 24)
        Me.lci.Text = "Organizácia"
        Me.lci.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lci.TextSize = New System.Drawing.Size(80, 20)
        Me.lci.TextToControlDistance = 5
        '
        'lciSidloVlastna
        '
        Me.lciSidloVlastna.Control = Me.BTextEditSidloVlastna
        Me.lciSidloVlastna.Location = New System.Drawing.Point(0, 84)
        Me.lciSidloVlastna.Name = "lciSidloVlastna"
        Me.lciSidloVlastna.Size = New System.Drawing.Size(804, 24)
        Me.lciSidloVlastna.Text = "Sídlo"
        Me.lciSidloVlastna.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciSidloVlastna.TextSize = New System.Drawing.Size(50, 20)
        Me.lciSidloVlastna.TextToControlDistance = 5
        '
        'lcgAdresaMiestaVykonu
        '
        Me.lcgAdresaMiestaVykonu.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.lciDoplInfoMiestVykonu})
        Me.lcgAdresaMiestaVykonu.Location = New System.Drawing.Point(0, 1020)
        Me.lcgAdresaMiestaVykonu.Name = "lcgAdresaMiestaVykonu"
        Me.lcgAdresaMiestaVykonu.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgAdresaMiestaVykonu.Size = New System.Drawing.Size(814, 138)
        Me.lcgAdresaMiestaVykonu.Text = "Adresa miesta výkonu"
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.panelAdresaPamAdresaMiestaVykonu
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(804, 67)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'lciDoplInfoMiestVykonu
        '
        Me.lciDoplInfoMiestVykonu.Control = Me.BTextEditDoplInfoMiestVykonu
        Me.lciDoplInfoMiestVykonu.Location = New System.Drawing.Point(0, 67)
        Me.lciDoplInfoMiestVykonu.Name = "lciDoplInfoMiestVykonu"
        Me.lciDoplInfoMiestVykonu.Size = New System.Drawing.Size(804, 40)
        Me.lciDoplInfoMiestVykonu.Text = "Ďalšie informácie o mieste výkonu"
        Me.lciDoplInfoMiestVykonu.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDoplInfoMiestVykonu.TextSize = New System.Drawing.Size(178, 13)
        '
        'lcgFirmaPriVyslani
        '
        Me.lcgFirmaPriVyslani.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciVykonIcoZamtel, Me.lciVykonSkNace, Me.lciVykonZamtel, Me.lciAdresaMiestaVykonu, Me.lciVykonOrgSidlo, Me.lciDalsieInfoMiestaVykonu})
        Me.lcgFirmaPriVyslani.Location = New System.Drawing.Point(0, 1158)
        Me.lcgFirmaPriVyslani.Name = "lcgFirmaPriVyslani"
        Me.lcgFirmaPriVyslani.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgFirmaPriVyslani.Size = New System.Drawing.Size(814, 226)
        Me.lcgFirmaPriVyslani.Text = "b) pri vyslaní na výkon práce"
        '
        'lciVykonIcoZamtel
        '
        Me.lciVykonIcoZamtel.Control = Me.BTextEditVykonIcoZamtel
        Me.lciVykonIcoZamtel.Location = New System.Drawing.Point(0, 0)
        Me.lciVykonIcoZamtel.Name = "lciVykonIcoZamtel"
        Me.lciVykonIcoZamtel.Size = New System.Drawing.Size(182, 24)
        Me.lciVykonIcoZamtel.Text = "IČO"
        Me.lciVykonIcoZamtel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciVykonIcoZamtel.TextSize = New System.Drawing.Size(50, 20)
        Me.lciVykonIcoZamtel.TextToControlDistance = 5
        '
        'lciVykonSkNace
        '
        Me.lciVykonSkNace.Control = Me.BSearchLookUpEditXnoVykonSkNace
        Me.lciVykonSkNace.Location = New System.Drawing.Point(0, 24)
        Me.lciVykonSkNace.Name = "lciVykonSkNace"
        Me.lciVykonSkNace.Size = New System.Drawing.Size(804, 24)
        Me.lciVykonSkNace.Text = "SK-NACE"
        Me.lciVykonSkNace.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciVykonSkNace.TextSize = New System.Drawing.Size(50, 20)
        Me.lciVykonSkNace.TextToControlDistance = 5
        '
        'lciVykonZamtel
        '
        Me.lciVykonZamtel.Control = Me.BSearchLookUpEditXnoVykonZamtel
        Me.lciVykonZamtel.Location = New System.Drawing.Point(182, 0)
        Me.lciVykonZamtel.Name = "lciVykonZamtel"
        Me.lciVykonZamtel.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 2, 2, 2)
        Me.lciVykonZamtel.Size = New System.Drawing.Size(622, 24)
        Me.lciVykonZamtel.Text = "Zamestnávateľ"
        Me.lciVykonZamtel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciVykonZamtel.TextSize = New System.Drawing.Size(80, 20)
        Me.lciVykonZamtel.TextToControlDistance = 5
        '
        'lciAdresaMiestaVykonu
        '
        Me.lciAdresaMiestaVykonu.Control = Me.PanelAdresaPamVykonAdresaMiesta
        Me.lciAdresaMiestaVykonu.Location = New System.Drawing.Point(0, 72)
        Me.lciAdresaMiestaVykonu.Name = "lciAdresaMiestaVykonu"
        Me.lciAdresaMiestaVykonu.Size = New System.Drawing.Size(804, 83)
        Me.lciAdresaMiestaVykonu.Text = "Adresa miesta výkonu"
        Me.lciAdresaMiestaVykonu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciAdresaMiestaVykonu.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAdresaMiestaVykonu.TextSize = New System.Drawing.Size(50, 15)
        Me.lciAdresaMiestaVykonu.TextToControlDistance = 1
        '
        'lciVykonOrgSidlo
        '
        Me.lciVykonOrgSidlo.Control = Me.BTextEditVykonSidlo
        Me.lciVykonOrgSidlo.Location = New System.Drawing.Point(0, 48)
        Me.lciVykonOrgSidlo.Name = "lciVykonOrgSidlo"
        Me.lciVykonOrgSidlo.Size = New System.Drawing.Size(804, 24)
        Me.lciVykonOrgSidlo.Text = "Sídlo"
        Me.lciVykonOrgSidlo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciVykonOrgSidlo.TextSize = New System.Drawing.Size(50, 20)
        Me.lciVykonOrgSidlo.TextToControlDistance = 5
        '
        'lciDalsieInfoMiestaVykonu
        '
        Me.lciDalsieInfoMiestaVykonu.Control = Me.BTextEditInfoVykonVyslanie
        Me.lciDalsieInfoMiestaVykonu.Location = New System.Drawing.Point(0, 155)
        Me.lciDalsieInfoMiestaVykonu.Name = "lciDalsieInfoMiestaVykonu"
        Me.lciDalsieInfoMiestaVykonu.Size = New System.Drawing.Size(804, 40)
        Me.lciDalsieInfoMiestaVykonu.Text = "Ďalšie informácie o mieste výkonu"
        Me.lciDalsieInfoMiestaVykonu.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDalsieInfoMiestaVykonu.TextSize = New System.Drawing.Size(178, 13)
        '
        'lciKontaktnaOsoba
        '
        Me.lciKontaktnaOsoba.Control = Me.BSearchLookUpEditXnoKontaktnaOsoba
        Me.lciKontaktnaOsoba.Location = New System.Drawing.Point(0, 1384)
        Me.lciKontaktnaOsoba.Name = "lciKontaktnaOsoba"
        Me.lciKontaktnaOsoba.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 5, 2, 2)
        Me.lciKontaktnaOsoba.Size = New System.Drawing.Size(814, 40)
        Me.lciKontaktnaOsoba.Text = "Kontaktná osoba"
        Me.lciKontaktnaOsoba.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciKontaktnaOsoba.TextSize = New System.Drawing.Size(178, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditCisloKarty
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(271, 24)
        Me.BLayoutControlItem3.Text = "Informačná karta číslo:"
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(120, 20)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BSearchLookUpEditXnoVydanyVstate
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(406, 24)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(408, 44)
        Me.BLayoutControlItem8.Text = "Vydaný v štáte"
        Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(50, 15)
        Me.BLayoutControlItem8.TextToControlDistance = 5
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.EmptySpaceItem2, Me.BLayoutControlItem7, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem15, Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.BLayoutControlItem18, Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.BLayoutControlItem21, Me.BLayoutControlItem22, Me.BLayoutControlItem23, Me.BLayoutControlItem24, Me.BLayoutControlItem25, Me.BLayoutControlItem26, Me.BLayoutControlItem27, Me.BLayoutControlItem28, Me.BLayoutControlItem29, Me.BLayoutControlItem30, Me.BLayoutControlItem31, Me.BLayoutControlItem32, Me.BLayoutControlItem33, Me.BLayoutControlItem34, Me.BLayoutControlItem35, Me.BLayoutControlItem36, Me.BLayoutControlItem37, Me.BLayoutControlItem38, Me.BLayoutControlItem39, Me.BLayoutControlItem40, Me.BLayoutControlItem41, Me.BLayoutControlItem42, Me.BLayoutControlItem43, Me.BLayoutControlItem44, Me.BLayoutControlItem45, Me.BLayoutControlItem46, Me.BLayoutControlItem47, Me.BLayoutControlItem48, Me.BLayoutControlItem49, Me.BLayoutControlItem50, Me.BLayoutControlItem51, Me.BLayoutControlItem52, Me.BLayoutControlItem56, Me.BLayoutControlItem53, Me.BLayoutControlItem54})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 436)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(814, 269)
        Me.BLayoutControlGroup1.Text = "Potvrdenie o možnosti obsadenia voľného pracovného miesta ani povolenie na zamestn" & _
    "anie štátneho príslušníka tretej krajiny ..."
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 180)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(624, 20)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(780, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 224)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditPismA
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditPismB
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 20)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCheckEditPismC1
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 40)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCheckEditPismC2
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCheckEditPismC3
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 80)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCheckEditPismC4
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 100)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
    End Sub


End Class
End Namespace
