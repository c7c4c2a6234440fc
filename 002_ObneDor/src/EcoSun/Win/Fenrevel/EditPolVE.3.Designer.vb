Namespace EcoSun.Win.Fenrevel
Partial Class EditPolVE
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditPol

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolVE))
        '
        'LaySumaDPHZah
        '
        Me.LaySumaDPHZah.Control = Me.BCalcEditSumaDPHZah
        resources.ApplyResources(Me.LaySumaDPHZah, "LaySumaDPHZah")
        Me.LaySumaDPHZah.Location = New System.Drawing.Point(376, 302)
        Me.LaySumaDPHZah.MaxSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDPHZah.MinSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDPHZah.Name = "LaySumaDPHZah"
        Me.LaySumaDPHZah.Size = New System.Drawing.Size(103, 30)
        Me.LaySumaDPHZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaDPHZah.TextVisible = False
        Me.LaySumaDPHZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(234, 302)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 30)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditSumaDoklBez
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.ImageOptions.Image = CType(resources.GetObject("LayoutControlItem10.ImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 332)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCalcEditSumaDoklDPH
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(131, 332)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextVisible = False
        '
        'LaySumaDoklBezZah
        '
        Me.LaySumaDoklBezZah.Control = Me.BCalcEditSumaDoklBezZah
        Me.LaySumaDoklBezZah.Location = New System.Drawing.Point(244, 332)
        Me.LaySumaDoklBezZah.MaxSize = New System.Drawing.Size(132, 30)
        Me.LaySumaDoklBezZah.MinSize = New System.Drawing.Size(132, 30)
        Me.LaySumaDoklBezZah.Name = "LaySumaDoklBezZah"
        Me.LaySumaDoklBezZah.Size = New System.Drawing.Size(132, 30)
        Me.LaySumaDoklBezZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LaySumaDoklBezZah, "LaySumaDoklBezZah")
        Me.LaySumaDoklBezZah.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LaySumaDoklBezZah.TextSize = New System.Drawing.Size(26, 13)
        Me.LaySumaDoklBezZah.TextToControlDistance = 5
        Me.LaySumaDoklBezZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LaySumaDoklDPHZah
        '
        Me.LaySumaDoklDPHZah.Control = Me.BCalcEditSumaDoklDPHZah
        resources.ApplyResources(Me.LaySumaDoklDPHZah, "LaySumaDoklDPHZah")
        Me.LaySumaDoklDPHZah.Location = New System.Drawing.Point(376, 332)
        Me.LaySumaDoklDPHZah.MaxSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDoklDPHZah.MinSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDoklDPHZah.Name = "LaySumaDoklDPHZah"
        Me.LaySumaDoklDPHZah.Size = New System.Drawing.Size(103, 30)
        Me.LaySumaDoklDPHZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaDoklDPHZah.TextVisible = False
        Me.LaySumaDoklDPHZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(234, 332)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 30)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 301)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(479, 1)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 80)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(479, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemStav
        '
        Me.BLayoutControlItemStav.Control = Me.BLabelControlStav
        Me.BLayoutControlItemStav.ImageOptions.Image = My.Resources.SkladTovar
        Me.BLayoutControlItemStav.Location = New System.Drawing.Point(0, 271)
        Me.BLayoutControlItemStav.Name = "BLayoutControlItemStav"
        Me.BLayoutControlItemStav.Size = New System.Drawing.Size(171, 30)
        resources.ApplyResources(Me.BLayoutControlItemStav, "BLayoutControlItemStav")
        Me.BLayoutControlItemStav.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemStav.TextLocation = DevExpress.Utils.Locations.Left
        Me.BLayoutControlItemStav.TextSize = New System.Drawing.Size(24, 16)
        Me.BLayoutControlItemStav.TextToControlDistance = 5
        '
        'layInfoText
        '
        Me.layInfoText.Control = Me.BLabelInfo
        resources.ApplyResources(Me.layInfoText, "layInfoText")
        Me.layInfoText.Location = New System.Drawing.Point(171, 271)
        Me.layInfoText.MinSize = New System.Drawing.Size(82, 26)
        Me.layInfoText.Name = "layInfoText"
        Me.layInfoText.Size = New System.Drawing.Size(195, 30)
        Me.layInfoText.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layInfoText.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 4)
        Me.layInfoText.TextVisible = False
        '
        'BLayoutControlItemNeuplanitZlavu
        '
        resources.ApplyResources(Me.BLayoutControlItemNeuplanitZlavu, "BLayoutControlItemNeuplanitZlavu")
        Me.BLayoutControlItemNeuplanitZlavu.Control = Me.BCheckEditNeuplatnitTOZlavu
        Me.BLayoutControlItemNeuplanitZlavu.Location = New System.Drawing.Point(366, 271)
        Me.BLayoutControlItemNeuplanitZlavu.Name = "BLayoutControlItemNeuplanitZlavu"
        Me.BLayoutControlItemNeuplanitZlavu.Size = New System.Drawing.Size(113, 30)
        Me.BLayoutControlItemNeuplanitZlavu.TextVisible = False
        '
        'BLayoutControlZlava
        '
        Me.BLayoutControlZlava.Control = Me.BCalcEditZlava
        Me.BLayoutControlZlava.Location = New System.Drawing.Point(232, 180)
        Me.BLayoutControlZlava.Name = "BLayoutControlZlava"
        Me.BLayoutControlZlava.Size = New System.Drawing.Size(151, 31)
        resources.ApplyResources(Me.BLayoutControlZlava, "BLayoutControlZlava")
        Me.BLayoutControlZlava.TextSize = New System.Drawing.Size(52, 13)
        '
        'laySarze
        '
        Me.laySarze.Control = Me.BSimpleButtonSarze
        Me.laySarze.Location = New System.Drawing.Point(383, 180)
        Me.laySarze.Name = "laySarze"
        Me.laySarze.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 4, 5)
        Me.laySarze.Size = New System.Drawing.Size(96, 31)
        Me.laySarze.TextVisible = False
        '
        'BLayoutControlItemPrirazkaPercento
        '
        Me.BLayoutControlItemPrirazkaPercento.Control = Me.BCalcEditPrirazkaPercento
        resources.ApplyResources(Me.BLayoutControlItemPrirazkaPercento, "BLayoutControlItemPrirazkaPercento")
        Me.BLayoutControlItemPrirazkaPercento.Location = New System.Drawing.Point(0, 211)
        Me.BLayoutControlItemPrirazkaPercento.Name = "BLayoutControlItemPrirazkaPercento"
        Me.BLayoutControlItemPrirazkaPercento.Size = New System.Drawing.Size(159, 30)
        Me.BLayoutControlItemPrirazkaPercento.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(159, 211)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(73, 30)
        '
        'layClenenie
        '
        Me.layClenenie.Control = Me.BLookUpEditXpcClenenie
        Me.layClenenie.Location = New System.Drawing.Point(232, 211)
        Me.layClenenie.Name = "layClenenie"
        Me.layClenenie.Size = New System.Drawing.Size(247, 60)
        resources.ApplyResources(Me.layClenenie, "layClenenie")
        Me.layClenenie.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItemCisloPovodnejFA
        '
        Me.LayoutControlItemCisloPovodnejFA.Control = Me.BTextEditCisloPovodnejFA
        Me.LayoutControlItemCisloPovodnejFA.Location = New System.Drawing.Point(231, 0)
        Me.LayoutControlItemCisloPovodnejFA.Name = "LayoutControlItemCisloPovodnejFA"
        Me.LayoutControlItemCisloPovodnejFA.Size = New System.Drawing.Size(248, 30)
        resources.ApplyResources(Me.LayoutControlItemCisloPovodnejFA, "LayoutControlItemCisloPovodnejFA")
        Me.LayoutControlItemCisloPovodnejFA.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemCisloPovodnejFA.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItemCisloPovodnejFA.TextToControlDistance = 5
        '
        'GroupText
        '
        Me.GroupText.CaptionImageOptions.Image = CType(resources.GetObject("GroupText.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupText, "GroupText")
        Me.GroupText.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21})
        Me.GroupText.Location = New System.Drawing.Point(0, 0)
        Me.GroupText.Name = "GroupText"
        Me.GroupText.OptionsItemText.TextToControlDistance = 5
        Me.GroupText.Size = New System.Drawing.Size(479, 362)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.RTFpanelPol
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(479, 362)
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'GroupZlavy
        '
        Me.GroupZlavy.CaptionImageOptions.Image = My.Resources.zlavy
        Me.GroupZlavy.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.GroupZlavy.Location = New System.Drawing.Point(0, 0)
        Me.GroupZlavy.Name = "GroupZlavy"
        Me.GroupZlavy.OptionsItemText.TextToControlDistance = 5
        Me.GroupZlavy.Size = New System.Drawing.Size(479, 362)
        resources.ApplyResources(Me.GroupZlavy, "GroupZlavy")
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelZlavy1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(479, 362)
        Me.LayoutControlItem7.TextVisible = False
        '
        'BLayoutControlGroupIntrastat
        '
        Me.BLayoutControlGroupIntrastat.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BEmptySpaceItem1, Me.layEditIntrastatHmotnost, Me.BLayoutControlItemColnySadzobnik, Me.layEditIntrastatFakturovanaSuma})
        Me.BLayoutControlGroupIntrastat.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroupIntrastat.Name = "BLayoutControlGroupIntrastat"
        Me.BLayoutControlGroupIntrastat.Size = New System.Drawing.Size(479, 362)
        resources.ApplyResources(Me.BLayoutControlGroupIntrastat, "BLayoutControlGroupIntrastat")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXpcKrajinaPovodu
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(238, 30)
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(238, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(241, 362)
        '
        'layEditIntrastatHmotnost
        '
        Me.layEditIntrastatHmotnost.Control = Me.BCalcEditIntrastatHmotnost
        resources.ApplyResources(Me.layEditIntrastatHmotnost, "layEditIntrastatHmotnost")
        Me.layEditIntrastatHmotnost.Location = New System.Drawing.Point(0, 30)
        Me.layEditIntrastatHmotnost.Name = "layEditIntrastatHmotnost"
        Me.layEditIntrastatHmotnost.Size = New System.Drawing.Size(238, 30)
        Me.layEditIntrastatHmotnost.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layEditIntrastatHmotnost.TextSize = New System.Drawing.Size(50, 20)
        Me.layEditIntrastatHmotnost.TextToControlDistance = 5
        '
        'BLayoutControlItemColnySadzobnik
        '
        Me.BLayoutControlItemColnySadzobnik.Control = Me.BLookUpEditXpcColnySadzobnik
        resources.ApplyResources(Me.BLayoutControlItemColnySadzobnik, "BLayoutControlItemColnySadzobnik")
        Me.BLayoutControlItemColnySadzobnik.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlItemColnySadzobnik.Name = "BLayoutControlItemColnySadzobnik"
        Me.BLayoutControlItemColnySadzobnik.Size = New System.Drawing.Size(238, 272)
        Me.BLayoutControlItemColnySadzobnik.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemColnySadzobnik.TextSize = New System.Drawing.Size(77, 13)
        Me.BLayoutControlItemColnySadzobnik.TextToControlDistance = 5
        '
        'layEditIntrastatFakturovanaSuma
        '
        Me.layEditIntrastatFakturovanaSuma.Control = Me.BCalcEditIntrastatFakturovanaSuma
        resources.ApplyResources(Me.layEditIntrastatFakturovanaSuma, "layEditIntrastatFakturovanaSuma")
        Me.layEditIntrastatFakturovanaSuma.Location = New System.Drawing.Point(0, 60)
        Me.layEditIntrastatFakturovanaSuma.Name = "layEditIntrastatFakturovanaSuma"
        Me.layEditIntrastatFakturovanaSuma.Size = New System.Drawing.Size(238, 30)
        Me.layEditIntrastatFakturovanaSuma.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layEditIntrastatFakturovanaSuma.TextSize = New System.Drawing.Size(61, 13)
        Me.layEditIntrastatFakturovanaSuma.TextToControlDistance = 5
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 17
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'ButtonPrepocetNafty
        '
        resources.ApplyResources(Me.ButtonPrepocetNafty, "ButtonPrepocetNafty")
        Me.ButtonPrepocetNafty.Id = 18
        Me.ButtonPrepocetNafty.Name = "ButtonPrepocetNafty"
        '
        'BarButtonItemZadatCelkovuSumu
        '
        resources.ApplyResources(Me.BarButtonItemZadatCelkovuSumu, "BarButtonItemZadatCelkovuSumu")
        Me.BarButtonItemZadatCelkovuSumu.Id = 19
        Me.BarButtonItemZadatCelkovuSumu.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.BarButtonItemZadatCelkovuSumu.Name = "BarButtonItemZadatCelkovuSumu"
        '
        'BarButtonItemZadatPrirazku
        '
        resources.ApplyResources(Me.BarButtonItemZadatPrirazku, "BarButtonItemZadatPrirazku")
        Me.BarButtonItemZadatPrirazku.Id = 20
        Me.BarButtonItemZadatPrirazku.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.BarButtonItemZadatPrirazku.Name = "BarButtonItemZadatPrirazku"
        Me.BarButtonItemZadatPrirazku.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.True
        '
        'btnZadatCenuBezSpotrebnejDane
        '
        resources.ApplyResources(Me.btnZadatCenuBezSpotrebnejDane, "btnZadatCenuBezSpotrebnejDane")
        Me.btnZadatCenuBezSpotrebnejDane.Id = 21
        Me.btnZadatCenuBezSpotrebnejDane.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnZadatCenuBezSpotrebnejDane.Name = "btnZadatCenuBezSpotrebnejDane"
        '
        'btnZadatCenuSoSpotrebnouDanou
        '
        resources.ApplyResources(Me.btnZadatCenuSoSpotrebnouDanou, "btnZadatCenuSoSpotrebnouDanou")
        Me.btnZadatCenuSoSpotrebnouDanou.Id = 22
        Me.btnZadatCenuSoSpotrebnouDanou.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnZadatCenuSoSpotrebnouDanou.Name = "btnZadatCenuSoSpotrebnouDanou"
        '
        'BImageComboBoxEdittypJZO
        '
        Me.BImageComboBoxEdittypJZO.EnterIndex = 0
        Me.BImageComboBoxEdittypJZO.EnterStop = False
        Me.BImageComboBoxEdittypJZO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEdittypJZO, "BImageComboBoxEdittypJZO")
        Me.BImageComboBoxEdittypJZO.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEdittypJZO.Name = "BImageComboBoxEdittypJZO"
        Me.BImageComboBoxEdittypJZO.NoUpAndDown = True
        Me.BImageComboBoxEdittypJZO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEdittypJZO.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemtypJZO
        '
        Me.BLayoutControlItemtypJZO.Control = Me.BImageComboBoxEdittypJZO
        Me.BLayoutControlItemtypJZO.Location = New System.Drawing.Point(0, 241)
        Me.BLayoutControlItemtypJZO.Name = "BLayoutControlItemtypJZO"
        Me.BLayoutControlItemtypJZO.Size = New System.Drawing.Size(232, 30)
        resources.ApplyResources(Me.BLayoutControlItemtypJZO, "BLayoutControlItemtypJZO")
        Me.BLayoutControlItemtypJZO.TextSize = New System.Drawing.Size(52, 13)
        '
        'EditPolVE
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.EnterCyklus = ObneDor.Fw.Win.bXtraForm.eEnterCyklus.VypnuteCyklovanie
        Me.Name = "EditPolVE"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPoslPredCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaBezSD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaBezDphNakupNP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpotrebnaDanZKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRenviniaVC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMnozstevnyPredaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloPovodnejFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcClenenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyska.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKomin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeuplatnitTOZlavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaBez.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaDPHZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaBezZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDPHZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDoklBez.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDoklDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDoklBezZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDoklDPHZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrirazkaPercento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriemCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNakupCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcKrajinaPovodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditIntrastatHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcColnySadzobnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditIntrastatFakturovanaSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPovodCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNakupnaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPriemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyska, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKomín, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMnozstevnyPredajInfoText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMnozstevnyPredaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRenviniaVC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySpotrebnaDanZKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenaBezSD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMnozstvoDalsieMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayMarzaZNakupnejRezervacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCenaDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenaZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenaZahDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVyrCisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLayZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaBezZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDPHZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDoklBezZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDoklDPHZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layInfoText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNeuplanitZlavu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlZlava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrirazkaPercento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layClenenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisloPovodnejFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupZlavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupIntrastat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEditIntrastatHmotnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemColnySadzobnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEditIntrastatFakturovanaSuma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEdittypJZO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemtypJZO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
