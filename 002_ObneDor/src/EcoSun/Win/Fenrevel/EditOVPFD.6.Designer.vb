Namespace EcoSun.Win.Fenrevel
Partial Class EditOVPFD
    Inherits EditDokladExterny

    'POZOR: Nasledujúca procedúra je potrebná pre Návrhar formulárov systému Windows.
    'Môže sa upravovať cez Návrhára formulárov systému Windows.  Nevytvárajte ju
    'pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOVPFD))
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(831, 261)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditVlICDPH
        Me.LayoutControlItem22.Location = New System.Drawing.Point(523, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(308, 24)
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditVS_OBJV
        Me.LayoutControlItem9.Location = New System.Drawing.Point(254, 72)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(259, 24)
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItemStavOBJ
        '
        Me.BLayoutControlItemStavOBJ.Control = Me.BImageComboBoxEditStavOBJ
        Me.BLayoutControlItemStavOBJ.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemStavOBJ.Name = "BLayoutControlItemStavOBJ"
        Me.BLayoutControlItemStavOBJ.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemStavOBJ.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemStavOBJ, "BLayoutControlItemStavOBJ")
        Me.BLayoutControlItemStavOBJ.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditVytvorilPF
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(523, 48)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItemMail
        '
        Me.BLayoutControlItemMail.Control = Me.BButtonEditMail
        Me.BLayoutControlItemMail.Location = New System.Drawing.Point(254, 120)
        Me.BLayoutControlItemMail.Name = "BLayoutControlItemMail"
        Me.BLayoutControlItemMail.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemMail.Size = New System.Drawing.Size(259, 30)
        resources.ApplyResources(Me.BLayoutControlItemMail, "BLayoutControlItemMail")
        Me.BLayoutControlItemMail.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItemHmotnost
        '
        Me.BLayoutControlItemHmotnost.Control = Me.BCalcEditHmotnost
        Me.BLayoutControlItemHmotnost.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemHmotnost.Name = "BLayoutControlItemHmotnost"
        Me.BLayoutControlItemHmotnost.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemHmotnost.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemHmotnost, "BLayoutControlItemHmotnost")
        Me.BLayoutControlItemHmotnost.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(244, 0)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 150)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(513, 0)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 150)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 190)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(831, 41)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemObjem
        '
        Me.BLayoutControlItemObjem.Control = Me.BCalcEditObjem
        resources.ApplyResources(Me.BLayoutControlItemObjem, "BLayoutControlItemObjem")
        Me.BLayoutControlItemObjem.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemObjem.Name = "BLayoutControlItemObjem"
        Me.BLayoutControlItemObjem.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemObjem.Size = New System.Drawing.Size(244, 24)
        Me.BLayoutControlItemObjem.TextSize = New System.Drawing.Size(67, 13)
        '
        'lcZodpovedny
        '
        Me.lcZodpovedny.Control = Me.BLookUpEditXnoZodpovedny
        resources.ApplyResources(Me.lcZodpovedny, "lcZodpovedny")
        Me.lcZodpovedny.Location = New System.Drawing.Point(523, 72)
        Me.lcZodpovedny.Name = "lcZodpovedny"
        Me.lcZodpovedny.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lcZodpovedny.Size = New System.Drawing.Size(308, 24)
        Me.lcZodpovedny.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BImageComboDphVypocet
        Me.LayoutControlItem1.Location = New System.Drawing.Point(254, 48)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(259, 24)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItemPlocha
        '
        Me.BLayoutControlItemPlocha.Control = Me.BCalcEditPlocha
        Me.BLayoutControlItemPlocha.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemPlocha.Name = "BLayoutControlItemPlocha"
        Me.BLayoutControlItemPlocha.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemPlocha.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemPlocha, "BLayoutControlItemPlocha")
        Me.BLayoutControlItemPlocha.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEditKS
        Me.LayoutControlItem18.Location = New System.Drawing.Point(254, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(259, 24)
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItemZadatVelicinyManualne
        '
        Me.BLayoutControlItemZadatVelicinyManualne.Control = Me.BCheckEditZadatVelicinyManualne
        Me.BLayoutControlItemZadatVelicinyManualne.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemZadatVelicinyManualne.Name = "BLayoutControlItemZadatVelicinyManualne"
        Me.BLayoutControlItemZadatVelicinyManualne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemZadatVelicinyManualne.Size = New System.Drawing.Size(244, 30)
        Me.BLayoutControlItemZadatVelicinyManualne.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZadatVelicinyManualne.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 150)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(831, 10)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditPercentoSkonta
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 160)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(111, 30)
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(46, 13)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCalcEditSkonto
        resources.ApplyResources(Me.BLayoutControlItem12, "BLayoutControlItem12")
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(111, 160)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(133, 30)
        Me.BLayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(33, 13)
        Me.BLayoutControlItem12.TextToControlDistance = 5
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditPriUhradeXDni
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(244, 160)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(133, 30)
        Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItem8.TextToControlDistance = 5
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BImageComboBoxEditSkontoDatum
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(377, 160)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(286, 30)
        Me.BLayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(15, 13)
        Me.BLayoutControlItem11.TextToControlDistance = 5
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(663, 160)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(168, 30)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditPociatocnyStav
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 231)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(244, 30)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(244, 231)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(587, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditZalohaPercento
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditZaloha
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(254, 24)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(259, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditVytvorilOBJ
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(523, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEditCOP
        Me.LayoutControlItem23.Location = New System.Drawing.Point(254, 96)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(259, 24)
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditAkcia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(523, 126)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(308, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BSearchLookUpPartner
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(523, 96)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(308, 30)
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(67, 13)
        '
        'SplitterItemPolozky
        '
        Me.SplitterItemPolozky.AllowHotTrack = True
        Me.SplitterItemPolozky.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItemPolozky.Location = New System.Drawing.Point(0, 311)
        Me.SplitterItemPolozky.Name = "SplitterItemPolozky"
        Me.SplitterItemPolozky.Size = New System.Drawing.Size(855, 10)
        '
        'BDateEdit3
        '
        resources.ApplyResources(Me.BDateEdit3, "BDateEdit3")
        Me.BDateEdit3.EnterIndex = 0
        Me.BDateEdit3.EnterMoveNextControl = True
        Me.BDateEdit3.EnterStop = False
        Me.BDateEdit3.HodnotaAutomatickyPamatat = False
        Me.BDateEdit3.Name = "BDateEdit3"
        Me.BDateEdit3.NoUpAndDown = False
        Me.BDateEdit3.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEdit3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEdit3.Properties.Mask.EditMask = resources.GetString("BDateEdit3.Properties.Mask.EditMask")
        Me.BDateEdit3.Properties.Mask.MaskType = CType(resources.GetObject("BDateEdit3.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEdit3.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEdit3.Properties.ShowWeekNumbers = True
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BTextEditOrganizaciaText1
        '
        Me.BTextEditOrganizaciaText1.Location = New System.Drawing.Point(0, 0)
        Me.BTextEditOrganizaciaText1.MenuManager = Me.BarManagerEdit
        Me.BTextEditOrganizaciaText1.Name = "BTextEditOrganizaciaText1"
        Me.BTextEditOrganizaciaText1.Properties.ReadOnly = True
        Me.BTextEditOrganizaciaText1.Size = New System.Drawing.Size(200, 20)
        Me.BTextEditOrganizaciaText1.StyleController = Me.BLayoutControl1
        Me.BTextEditOrganizaciaText1.TabIndex = 239
        '
        'BLayoutControlItemOrganizaciaText1
        '
        Me.BLayoutControlItemOrganizaciaText1.Control = Me.BTextEditOrganizaciaText1
        Me.BLayoutControlItemOrganizaciaText1.Name = "BLayoutControlItemOrganizaciaText1"
        Me.BLayoutControlItemOrganizaciaText1.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItemOrganizaciaText1.Text = "Text 1"
        Me.BLayoutControlItemOrganizaciaText1.TextSize = New System.Drawing.Size(60, 13)
        '
        'BTextEditOrganizaciaText2
        '
        Me.BTextEditOrganizaciaText2.Location = New System.Drawing.Point(0, 0)
        Me.BTextEditOrganizaciaText2.MenuManager = Me.BarManagerEdit
        Me.BTextEditOrganizaciaText2.Name = "BTextEditOrganizaciaText2"
        Me.BTextEditOrganizaciaText2.Properties.ReadOnly = True
        Me.BTextEditOrganizaciaText2.Size = New System.Drawing.Size(200, 20)
        Me.BTextEditOrganizaciaText2.StyleController = Me.BLayoutControl1
        Me.BTextEditOrganizaciaText2.TabIndex = 240
        '
        'BLayoutControlItemOrganizaciaText2
        '
        Me.BLayoutControlItemOrganizaciaText2.Control = Me.BTextEditOrganizaciaText2
        Me.BLayoutControlItemOrganizaciaText2.Name = "BLayoutControlItemOrganizaciaText2"
        Me.BLayoutControlItemOrganizaciaText2.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItemOrganizaciaText2.Text = "Text 2"
        Me.BLayoutControlItemOrganizaciaText2.TextSize = New System.Drawing.Size(60, 13)
        '
        'BTextEditOrganizaciaText3
        '
        Me.BTextEditOrganizaciaText3.Location = New System.Drawing.Point(0, 0)
        Me.BTextEditOrganizaciaText3.MenuManager = Me.BarManagerEdit
        Me.BTextEditOrganizaciaText3.Name = "BTextEditOrganizaciaText3"
        Me.BTextEditOrganizaciaText3.Properties.ReadOnly = True
        Me.BTextEditOrganizaciaText3.Size = New System.Drawing.Size(200, 20)
        Me.BTextEditOrganizaciaText3.StyleController = Me.BLayoutControl1
        Me.BTextEditOrganizaciaText3.TabIndex = 241
        '
        'BLayoutControlItemOrganizaciaText3
        '
        Me.BLayoutControlItemOrganizaciaText3.Control = Me.BTextEditOrganizaciaText3
        Me.BLayoutControlItemOrganizaciaText3.Name = "BLayoutControlItemOrganizaciaText3"
        Me.BLayoutControlItemOrganizaciaText3.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItemOrganizaciaText3.Text = "Text 3"
        Me.BLayoutControlItemOrganizaciaText3.TextSize = New System.Drawing.Size(60, 13)
        '
        'BTextEditOrganizaciaText4
        '
        Me.BTextEditOrganizaciaText4.Location = New System.Drawing.Point(0, 0)
        Me.BTextEditOrganizaciaText4.MenuManager = Me.BarManagerEdit
        Me.BTextEditOrganizaciaText4.Name = "BTextEditOrganizaciaText4"
        Me.BTextEditOrganizaciaText4.Properties.ReadOnly = True
        Me.BTextEditOrganizaciaText4.Size = New System.Drawing.Size(200, 20)
        Me.BTextEditOrganizaciaText4.StyleController = Me.BLayoutControl1
        Me.BTextEditOrganizaciaText4.TabIndex = 242
        '
        'BLayoutControlItemOrganizaciaText4
        '
        Me.BLayoutControlItemOrganizaciaText4.Control = Me.BTextEditOrganizaciaText4
        Me.BLayoutControlItemOrganizaciaText4.Name = "BLayoutControlItemOrganizaciaText4"
        Me.BLayoutControlItemOrganizaciaText4.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItemOrganizaciaText4.Text = "Text 4"
        Me.BLayoutControlItemOrganizaciaText4.TextSize = New System.Drawing.Size(60, 13)
        '
        'BTextEditOrganizaciaText5
        '
        Me.BTextEditOrganizaciaText5.Location = New System.Drawing.Point(0, 0)
        Me.BTextEditOrganizaciaText5.MenuManager = Me.BarManagerEdit
        Me.BTextEditOrganizaciaText5.Name = "BTextEditOrganizaciaText5"
        Me.BTextEditOrganizaciaText5.Properties.ReadOnly = True
        Me.BTextEditOrganizaciaText5.Size = New System.Drawing.Size(200, 20)
        Me.BTextEditOrganizaciaText5.StyleController = Me.BLayoutControl1
        Me.BTextEditOrganizaciaText5.TabIndex = 243
        '
        'BLayoutControlItemOrganizaciaText5
        '
        Me.BLayoutControlItemOrganizaciaText5.Control = Me.BTextEditOrganizaciaText5
        Me.BLayoutControlItemOrganizaciaText5.Name = "BLayoutControlItemOrganizaciaText5"
        Me.BLayoutControlItemOrganizaciaText5.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItemOrganizaciaText5.Text = "Text 5"
        Me.BLayoutControlItemOrganizaciaText5.TextSize = New System.Drawing.Size(60, 13)
        '
        'EditOVPFD
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IsMdiContainer = True
        Me.Name = "EditOVPFD"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BDateEditDatumVyzdvihnutia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyzdvihnutia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditEdiExpImp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVodic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSPZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVlastnaAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZaloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZalohaPercento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPociatocnyStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZadatVelicinyManualne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlocha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditStavOBJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditAkcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVS_OBJV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoAdresaDorucenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFiltKartLenZaDodavatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboDphVypocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControlOV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControlOV.ResumeLayout(False)
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCMCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCMZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqPripad1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqOsoba2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqPripad1View1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKoeficient1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKoeficient2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSplatnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSplatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVlICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatDanExpedicia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatDanExpedicia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUctPln.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditFaktAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVytvorilOBJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVytvorilPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercentoSkonta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSkonto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriUhradeXDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSkontoDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditFormaUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOsoba2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKoeficient1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKoeficient2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSPZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVodic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupVycislenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCMZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCMCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupObjv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSplatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCtrlTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutFakturacnaAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisloPF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisloOBJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutAdresaDorucenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStavOBJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHmotnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlocha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZadatVelicinyManualne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOrganizaciaText1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOrganizaciaText1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOrganizaciaText2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOrganizaciaText2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOrganizaciaText3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOrganizaciaText3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOrganizaciaText4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOrganizaciaText4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOrganizaciaText5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOrganizaciaText5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
