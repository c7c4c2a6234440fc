Namespace EcoSun.Win.Pam
Partial Class TlacakELDP
    Inherits TlacakEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakELDP))
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMesiace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlMesiace.SuspendLayout()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRocnePrehl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZaCeluOrganizaciu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSCiastkami, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumTlace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDatumTlace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCGroupKontrolnaZostava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZakazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupZakazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZaStrediska, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlPodlaDruhu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCSkupinyHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrijimatelICO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCGroupPrijimatel2p, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrijimatelSupisneOrientacne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrijimatelObec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrijimatelPSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrijimatelPravnaForma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrijimatelObchodneMeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrijimatelUlica, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BE
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 483)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BF
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 513)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem5.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LayoutControlItem5.Control = Me.BDateEditZrazene
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(547, 41)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(436, 31)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BDateEdit8
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 335)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(547, 28)
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(436, 24)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup17})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(763, 549)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        '
        'LayoutControlGroup17
        '
        Me.LayoutControlGroup17.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemMesiace, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem49, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.LayoutControlItem44, Me.LayoutControlItem46, Me.LayoutControlItem45})
        Me.LayoutControlGroup17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup17.Name = "LayoutControlGroup17"
        Me.LayoutControlGroup17.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup17.Size = New System.Drawing.Size(763, 549)
        '
        'LayoutControlItemMesiace
        '
        Me.LayoutControlItemMesiace.Control = Me.TabControlMesiace
        Me.LayoutControlItemMesiace.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemMesiace.Name = "LayoutControlItemMesiace"
        Me.LayoutControlItemMesiace.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItemMesiace.Size = New System.Drawing.Size(757, 20)
        Me.LayoutControlItemMesiace.TextVisible = False
        '
        'TabControlMesiace
        '
        Me.TabControlMesiace.CausesValidation = False
        Me.TabControlMesiace.Controls.Add(Me.TabPage1)
        Me.TabControlMesiace.Controls.Add(Me.TabPage2)
        Me.TabControlMesiace.Controls.Add(Me.TabPage3)
        Me.TabControlMesiace.Controls.Add(Me.TabPage4)
        Me.TabControlMesiace.Controls.Add(Me.TabPage5)
        Me.TabControlMesiace.Controls.Add(Me.TabPage6)
        Me.TabControlMesiace.Controls.Add(Me.TabPage7)
        Me.TabControlMesiace.Controls.Add(Me.TabPage8)
        Me.TabControlMesiace.Controls.Add(Me.TabPage9)
        Me.TabControlMesiace.Controls.Add(Me.TabPage10)
        Me.TabControlMesiace.Controls.Add(Me.TabPage11)
        Me.TabControlMesiace.Controls.Add(Me.TabPage12)
        resources.ApplyResources(Me.TabControlMesiace, "TabControlMesiace")
        Me.TabControlMesiace.Name = "TabControlMesiace"
        Me.TabControlMesiace.SelectedIndex = 0
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'TabPage12
        '
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BCalcEdit5
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BCalcEdit6
        Me.LayoutControlItem31.Location = New System.Drawing.Point(547, 50)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(210, 41)
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.BCalcEditRocnePrehl
        Me.LayoutControlItem49.Location = New System.Drawing.Point(0, 91)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem49, "LayoutControlItem49")
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'BCalcEditRocnePrehl
        '
        Me.BCalcEditRocnePrehl.EnterIndex = 0
        Me.BCalcEditRocnePrehl.EnterStop = False
        Me.BCalcEditRocnePrehl.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRocnePrehl, "BCalcEditRocnePrehl")
        Me.BCalcEditRocnePrehl.Name = "BCalcEditRocnePrehl"
        Me.BCalcEditRocnePrehl.NemenitDisabledColor = False
        Me.BCalcEditRocnePrehl.NezobrazovatKalkulacku = True
        Me.BCalcEditRocnePrehl.NezobrazovatNulu = False
        Me.BCalcEditRocnePrehl.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditRocnePrehl.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditRocnePrehl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRocnePrehl.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRocnePrehl.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEditRocnePrehl.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRocnePrehl.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEditRocnePrehl.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRocnePrehl.Properties.Precision = 2
        Me.BCalcEditRocnePrehl.Properties.ReadOnly = True
        Me.BCalcEditRocnePrehl.StyleController = Me.BLayoutControl1
        Me.BCalcEditRocnePrehl.ZobrazovatNulyZaDesCiarkou = True
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BCalcEdit9
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 121)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BCalcEdit10
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 151)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BCalcEdit11
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 181)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BCalcEdit12
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 211)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BCalcEdit13
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 241)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BCalcEdit14
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 271)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BCalcEdit15
        Me.LayoutControlItem38.Location = New System.Drawing.Point(547, 301)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(210, 41)
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BCalcEdit16
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 342)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.BCalcEdit17
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 372)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BCalcEdit18
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 402)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.BCalcEdit19
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 432)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BCalcEdit20
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 462)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.BCalcEdit21
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 492)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BDateEdit3
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(547, 41)
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(436, 31)
        Me.LayoutControlItem46.TextToControlDistance = 5
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.BDateEdit1
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 301)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(547, 41)
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(436, 31)
        Me.LayoutControlItem45.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(410, 24)
        '
        'BCheckEditZaCeluOrganizaciu
        '
        Me.BCheckEditZaCeluOrganizaciu.EnterIndex = 0
        Me.BCheckEditZaCeluOrganizaciu.EnterStop = False
        Me.BCheckEditZaCeluOrganizaciu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZaCeluOrganizaciu, "BCheckEditZaCeluOrganizaciu")
        Me.BCheckEditZaCeluOrganizaciu.Name = "BCheckEditZaCeluOrganizaciu"
        Me.BCheckEditZaCeluOrganizaciu.Properties.Caption = resources.GetString("BCheckEditZaCeluOrganizaciu.Properties.Caption")
        Me.BCheckEditZaCeluOrganizaciu.StyleController = Me.BLayoutControl1
        '
        'LayoutZaCeluOrganizaciu
        '
        Me.LayoutZaCeluOrganizaciu.Control = Me.BCheckEditZaCeluOrganizaciu
        Me.LayoutZaCeluOrganizaciu.Location = New System.Drawing.Point(0, 0)
        Me.LayoutZaCeluOrganizaciu.Name = "LayoutZaCeluOrganizaciu"
        Me.LayoutZaCeluOrganizaciu.Size = New System.Drawing.Size(124, 30)
        Me.LayoutZaCeluOrganizaciu.TextVisible = False
        Me.LayoutZaCeluOrganizaciu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BCheckEditSCiastkami
        '
        resources.ApplyResources(Me.BCheckEditSCiastkami, "BCheckEditSCiastkami")
        Me.BCheckEditSCiastkami.EnterIndex = 0
        Me.BCheckEditSCiastkami.EnterStop = False
        Me.BCheckEditSCiastkami.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSCiastkami.Name = "BCheckEditSCiastkami"
        Me.BCheckEditSCiastkami.Properties.Caption = resources.GetString("BCheckEditSCiastkami.Properties.Caption")
        Me.BCheckEditSCiastkami.StyleController = Me.BLayoutControl1
        '
        'LayoutSCiastkami
        '
        Me.LayoutSCiastkami.Control = Me.BCheckEditSCiastkami
        Me.LayoutSCiastkami.Location = New System.Drawing.Point(0, 788)
        Me.LayoutSCiastkami.Name = "LayoutSCiastkami"
        Me.LayoutSCiastkami.Size = New System.Drawing.Size(139, 30)
        Me.LayoutSCiastkami.TextVisible = False
        Me.LayoutSCiastkami.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BDateEditDatumTlace
        '
        resources.ApplyResources(Me.BDateEditDatumTlace, "BDateEditDatumTlace")
        Me.BDateEditDatumTlace.EnterIndex = 0
        Me.BDateEditDatumTlace.EnterStop = False
        Me.BDateEditDatumTlace.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumTlace.Name = "BDateEditDatumTlace"
        Me.BDateEditDatumTlace.NoUpAndDown = True
        Me.BDateEditDatumTlace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumTlace.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumTlace.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumTlace.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumTlace.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumTlace.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumTlace.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemDatumTlace
        '
        Me.LayoutControlItemDatumTlace.Control = Me.BDateEditDatumTlace
        Me.LayoutControlItemDatumTlace.Location = New System.Drawing.Point(0, 433)
        Me.LayoutControlItemDatumTlace.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItemDatumTlace.MinSize = New System.Drawing.Size(240, 30)
        Me.LayoutControlItemDatumTlace.Name = "LayoutControlItemDatumTlace"
        Me.LayoutControlItemDatumTlace.Size = New System.Drawing.Size(264, 30)
        Me.LayoutControlItemDatumTlace.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItemDatumTlace, "LayoutControlItemDatumTlace")
        Me.LayoutControlItemDatumTlace.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemDatumTlace.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItemDatumTlace.TextSize = New System.Drawing.Size(175, OSPnec)
        Me.LayoutControlItemDatumTlace.TextToControlDistance = 5
        Me.LayoutControlItemDatumTlace.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItemDatumTlace
        '
        Me.EmptySpaceItemDatumTlace.Location = New System.Drawing.Point(264, 433)
        Me.EmptySpaceItemDatumTlace.MaxSize = New System.Drawing.Size(0, 30)
        Me.EmptySpaceItemDatumTlace.MinSize = New System.Drawing.Size(UPtel, 30)
        Me.EmptySpaceItemDatumTlace.Name = "EmptySpaceItemDatumTlace"
        Me.EmptySpaceItemDatumTlace.Size = New System.Drawing.Size(503, 30)
        Me.EmptySpaceItemDatumTlace.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItemDatumTlace.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(761, UPtel)
        Me.LCGroupKontrolnaZostava.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem8})
        '
        'LCGroupKontrolnaZostava
        '
        Me.LCGroupKontrolnaZostava.Location = New System.Drawing.Point(0, 1936)
        Me.LCGroupKontrolnaZostava.Name = "LCGroupKontrolnaZostava"
        Me.LCGroupKontrolnaZostava.OptionsItemText.TextToControlDistance = 5
        Me.LCGroupKontrolnaZostava.Size = New System.Drawing.Size(767, 16)
        Me.LCGroupKontrolnaZostava.TextVisible = False
        Me.LCGroupKontrolnaZostava.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BRadioGroupZakazka
        '
        Me.BRadioGroupZakazka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupZakazka, "BRadioGroupZakazka")
        Me.BRadioGroupZakazka.Name = "BRadioGroupZakazka"
        Me.BRadioGroupZakazka.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupZakazka.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupZakazka.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupZakazka.Properties.Columns = 1
        Me.BRadioGroupZakazka.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupZakazka.Properties.Items"), resources.GetString("BRadioGroupZakazka.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupZakazka.Properties.Items2"), resources.GetString("BRadioGroupZakazka.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupZakazka.Properties.Items4"), resources.GetString("BRadioGroupZakazka.Properties.Items5")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupZakazka.Properties.Items6"), resources.GetString("BRadioGroupZakazka.Properties.Items7"))})
        Me.BRadioGroupZakazka.StyleController = Me.BLayoutControl1
        '
        'LayoutZakazky
        '
        Me.LayoutZakazky.Control = Me.BRadioGroupZakazka
        Me.LayoutZakazky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutZakazky.MaxSize = New System.Drawing.Size(0, 114)
        Me.LayoutZakazky.MinSize = New System.Drawing.Size(60, 114)
        Me.LayoutZakazky.Name = "LayoutZakazky"
        Me.LayoutZakazky.Size = New System.Drawing.Size(218, 114)
        Me.LayoutZakazky.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutZakazky.TextVisible = False
        '
        'LayoutControlGroupZakazky
        '
        Me.LayoutControlGroupZakazky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutZakazky, Me.EmptySpaceItem18, Me.EmptySpaceItem19})
        Me.LayoutControlGroupZakazky.Location = New System.Drawing.Point(0, 637)
        Me.LayoutControlGroupZakazky.Name = "LayoutControlGroupZakazky"
        Me.LayoutControlGroupZakazky.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupZakazky.Size = New System.Drawing.Size(767, 151)
        resources.ApplyResources(Me.LayoutControlGroupZakazky, "LayoutControlGroupZakazky")
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(0, 114)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(761, UPtel)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(218, 0)
        Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(0, 114)
        Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(UPtel, 114)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(543, 114)
        Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BCheckEditPoStrediskach
        '
        Me.BCheckEditPoStrediskach.EnterIndex = 0
        Me.BCheckEditPoStrediskach.EnterStop = False
        Me.BCheckEditPoStrediskach.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPoStrediskach, "BCheckEditPoStrediskach")
        Me.BCheckEditPoStrediskach.Name = "BCheckEditPoStrediskach"
        Me.BCheckEditPoStrediskach.Properties.Caption = resources.GetString("BCheckEditPoStrediskach.Properties.Caption")
        Me.BCheckEditPoStrediskach.StyleController = Me.BLayoutControl1
        '
        'LayoutZaStrediska
        '
        Me.LayoutZaStrediska.Control = Me.BCheckEditPoStrediskach
        Me.LayoutZaStrediska.Location = New System.Drawing.Point(0, 211)
        Me.LayoutZaStrediska.MaxSize = New System.Drawing.Size(235, 30)
        Me.LayoutZaStrediska.MinSize = New System.Drawing.Size(235, 30)
        Me.LayoutZaStrediska.Name = "LayoutZaStrediska"
        Me.LayoutZaStrediska.Size = New System.Drawing.Size(235, 30)
        Me.LayoutZaStrediska.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutZaStrediska.TextVisible = False
        '
        'BCheckEditPodlaDruhuZamestnania
        '
        Me.BCheckEditPodlaDruhuZamestnania.EnterIndex = 0
        Me.BCheckEditPodlaDruhuZamestnania.EnterStop = False
        Me.BCheckEditPodlaDruhuZamestnania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPodlaDruhuZamestnania, "BCheckEditPodlaDruhuZamestnania")
        Me.BCheckEditPodlaDruhuZamestnania.Name = "BCheckEditPodlaDruhuZamestnania"
        Me.BCheckEditPodlaDruhuZamestnania.Properties.Caption = resources.GetString("BCheckEditPodlaDruhuZamestnania.Properties.Caption")
        Me.BCheckEditPodlaDruhuZamestnania.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlPodlaDruhu
        '
        Me.BLayoutControlPodlaDruhu.Control = Me.BCheckEditPodlaDruhuZamestnania
        Me.BLayoutControlPodlaDruhu.Location = New System.Drawing.Point(0, 151)
        Me.BLayoutControlPodlaDruhu.Name = "BLayoutControlPodlaDruhu"
        Me.BLayoutControlPodlaDruhu.Size = New System.Drawing.Size(213, 30)
        Me.BLayoutControlPodlaDruhu.TextVisible = False
        '
        'BCheckEditSkupinyHS
        '
        Me.BCheckEditSkupinyHS.EnterIndex = 0
        Me.BCheckEditSkupinyHS.EnterStop = False
        Me.BCheckEditSkupinyHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSkupinyHS, "BCheckEditSkupinyHS")
        Me.BCheckEditSkupinyHS.Name = "BCheckEditSkupinyHS"
        Me.BCheckEditSkupinyHS.Properties.Caption = resources.GetString("BCheckEditSkupinyHS.Properties.Caption")
        Me.BCheckEditSkupinyHS.StyleController = Me.BLayoutControl1
        '
        'BLCSkupinyHS
        '
        Me.BLCSkupinyHS.Control = Me.BCheckEditSkupinyHS
        Me.BLCSkupinyHS.Location = New System.Drawing.Point(0, 60)
        Me.BLCSkupinyHS.Name = "BLCSkupinyHS"
        Me.BLCSkupinyHS.Size = New System.Drawing.Size(199, 30)
        Me.BLCSkupinyHS.TextVisible = False
        '
        'BTextEditP2P_Ico
        '
        Me.BTextEditP2P_Ico.EnterIndex = 0
        Me.BTextEditP2P_Ico.EnterStop = False
        Me.BTextEditP2P_Ico.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditP2P_Ico, "BTextEditP2P_Ico")
        Me.BTextEditP2P_Ico.Name = "BTextEditP2P_Ico"
        Me.BTextEditP2P_Ico.NoUpAndDown = True
        Me.BTextEditP2P_Ico.ReadOnlyKeepNormalColors = True
        Me.BTextEditP2P_Ico.StyleController = Me.BLayoutControl1
        '
        'lciPrijimatelICO
        '
        Me.lciPrijimatelICO.Control = Me.BTextEditP2P_Ico
        Me.lciPrijimatelICO.Location = New System.Drawing.Point(0, 23)
        Me.lciPrijimatelICO.MaxSize = New System.Drawing.Size(0, 31)
        Me.lciPrijimatelICO.MinSize = New System.Drawing.Size(300, 31)
        Me.lciPrijimatelICO.Name = "lciPrijimatelICO"
        Me.lciPrijimatelICO.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 3, 3)
        Me.lciPrijimatelICO.Size = New System.Drawing.Size(761, 31)
        Me.lciPrijimatelICO.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.lciPrijimatelICO, "lciPrijimatelICO")
        Me.lciPrijimatelICO.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPrijimatelICO.TextSize = New System.Drawing.Size(225, 25)
        Me.lciPrijimatelICO.TextToControlDistance = 5
        '
        'BLCGroupPrijimatel2p
        '
        Me.BLCGroupPrijimatel2p.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPrijimatelICO, Me.lciPrijimatelSupisneOrientacne, Me.lciPrijimatelObec, Me.EmptySpaceItem9, Me.lciPrijimatelPSC, Me.lciPrijimatelPravnaForma, Me.lciPrijimatelObchodneMeno, Me.lciPrijimatelUlica, Me.lciPrijimatelSuhlas, Me.SimpleLabelItem1, Me.EmptySpaceItem32, Me.lcgUdajeRodicia})
        Me.BLCGroupPrijimatel2p.Location = New System.Drawing.Point(0, 1483)
        Me.BLCGroupPrijimatel2p.Name = "BLCGroupPrijimatel2p"
        Me.BLCGroupPrijimatel2p.OptionsItemText.TextToControlDistance = 5
        Me.BLCGroupPrijimatel2p.Size = New System.Drawing.Size(767, 443)
        resources.ApplyResources(Me.BLCGroupPrijimatel2p, "BLCGroupPrijimatel2p")
        '
        'lciPrijimatelSupisneOrientacne
        '
        Me.lciPrijimatelSupisneOrientacne.Control = Me.BTextEditP2P_Supisne
        Me.lciPrijimatelSupisneOrientacne.Location = New System.Drawing.Point(0, 147)
        Me.lciPrijimatelSupisneOrientacne.MaxSize = New System.Drawing.Size(0, 31)
        Me.lciPrijimatelSupisneOrientacne.MinSize = New System.Drawing.Size(300, 31)
        Me.lciPrijimatelSupisneOrientacne.Name = "lciPrijimatelSupisneOrientacne"
        Me.lciPrijimatelSupisneOrientacne.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 3, 3)
        Me.lciPrijimatelSupisneOrientacne.Size = New System.Drawing.Size(761, 31)
        Me.lciPrijimatelSupisneOrientacne.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.lciPrijimatelSupisneOrientacne, "lciPrijimatelSupisneOrientacne")
        Me.lciPrijimatelSupisneOrientacne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPrijimatelSupisneOrientacne.TextSize = New System.Drawing.Size(225, 25)
        Me.lciPrijimatelSupisneOrientacne.TextToControlDistance = 5
        '
        'BTextEditP2P_Supisne
        '
        Me.BTextEditP2P_Supisne.EnterIndex = 0
        Me.BTextEditP2P_Supisne.EnterStop = False
        Me.BTextEditP2P_Supisne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditP2P_Supisne, "BTextEditP2P_Supisne")
        Me.BTextEditP2P_Supisne.Name = "BTextEditP2P_Supisne"
        Me.BTextEditP2P_Supisne.NoUpAndDown = True
        Me.BTextEditP2P_Supisne.ReadOnlyKeepNormalColors = True
        Me.BTextEditP2P_Supisne.StyleController = Me.BLayoutControl1
        '
        'lciPrijimatelObec
        '
        Me.lciPrijimatelObec.Control = Me.BTextEditP2P_Obec
        Me.lciPrijimatelObec.Location = New System.Drawing.Point(0, 209)
        Me.lciPrijimatelObec.MaxSize = New System.Drawing.Size(0, 31)
        Me.lciPrijimatelObec.MinSize = New System.Drawing.Size(300, 31)
        Me.lciPrijimatelObec.Name = "lciPrijimatelObec"
        Me.lciPrijimatelObec.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 3, 3)
        Me.lciPrijimatelObec.Size = New System.Drawing.Size(761, 31)
        Me.lciPrijimatelObec.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.lciPrijimatelObec, "lciPrijimatelObec")
        Me.lciPrijimatelObec.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPrijimatelObec.TextSize = New System.Drawing.Size(225, 25)
        Me.lciPrijimatelObec.TextToControlDistance = 5
        '
        'BTextEditP2P_Obec
        '
        Me.BTextEditP2P_Obec.EnterIndex = 0
        Me.BTextEditP2P_Obec.EnterStop = False
        Me.BTextEditP2P_Obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditP2P_Obec, "BTextEditP2P_Obec")
        Me.BTextEditP2P_Obec.Name = "BTextEditP2P_Obec"
        Me.BTextEditP2P_Obec.NoUpAndDown = True
        Me.BTextEditP2P_Obec.ReadOnlyKeepNormalColors = True
        Me.BTextEditP2P_Obec.StyleController = Me.BLayoutControl1
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 406)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(761, UPtel)
        '
        'lciPrijimatelPSC
        '
        Me.lciPrijimatelPSC.Control = Me.BTextEditP2P_PSC
        Me.lciPrijimatelPSC.Location = New System.Drawing.Point(0, 178)
        Me.lciPrijimatelPSC.MaxSize = New System.Drawing.Size(0, 31)
        Me.lciPrijimatelPSC.MinSize = New System.Drawing.Size(300, 31)
        Me.lciPrijimatelPSC.Name = "lciPrijimatelPSC"
        Me.lciPrijimatelPSC.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 3, 3)
        Me.lciPrijimatelPSC.Size = New System.Drawing.Size(761, 31)
        Me.lciPrijimatelPSC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.lciPrijimatelPSC, "lciPrijimatelPSC")
        Me.lciPrijimatelPSC.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPrijimatelPSC.TextSize = New System.Drawing.Size(225, 25)
        Me.lciPrijimatelPSC.TextToControlDistance = 5
        '
        'BTextEditP2P_PSC
        '
        Me.BTextEditP2P_PSC.EnterIndex = 0
        Me.BTextEditP2P_PSC.EnterStop = False
        Me.BTextEditP2P_PSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditP2P_PSC, "BTextEditP2P_PSC")
        Me.BTextEditP2P_PSC.Name = "BTextEditP2P_PSC"
        Me.BTextEditP2P_PSC.NoUpAndDown = True
        Me.BTextEditP2P_PSC.ReadOnlyKeepNormalColors = True
        Me.BTextEditP2P_PSC.StyleController = Me.BLayoutControl1
        '
        'lciPrijimatelPravnaForma
        '
        Me.lciPrijimatelPravnaForma.Control = Me.BTextEditP2P_PravnaForma
        Me.lciPrijimatelPravnaForma.Location = New System.Drawing.Point(0, 54)
        Me.lciPrijimatelPravnaForma.MaxSize = New System.Drawing.Size(0, 31)
        Me.lciPrijimatelPravnaForma.MinSize = New System.Drawing.Size(300, 31)
        Me.lciPrijimatelPravnaForma.Name = "lciPrijimatelPravnaForma"
        Me.lciPrijimatelPravnaForma.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 3, 3)
        Me.lciPrijimatelPravnaForma.Size = New System.Drawing.Size(761, 31)
        Me.lciPrijimatelPravnaForma.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.lciPrijimatelPravnaForma, "lciPrijimatelPravnaForma")
        Me.lciPrijimatelPravnaForma.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPrijimatelPravnaForma.TextSize = New System.Drawing.Size(225, 25)
        Me.lciPrijimatelPravnaForma.TextToControlDistance = 5
        '
        'BTextEditP2P_PravnaForma
        '
        Me.BTextEditP2P_PravnaForma.EnterIndex = 0
        Me.BTextEditP2P_PravnaForma.EnterStop = False
        Me.BTextEditP2P_PravnaForma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditP2P_PravnaForma, "BTextEditP2P_PravnaForma")
        Me.BTextEditP2P_PravnaForma.Name = "BTextEditP2P_PravnaForma"
        Me.BTextEditP2P_PravnaForma.NoUpAndDown = True
        Me.BTextEditP2P_PravnaForma.ReadOnlyKeepNormalColors = True
        Me.BTextEditP2P_PravnaForma.StyleController = Me.BLayoutControl1
        '
        'lciPrijimatelObchodneMeno
        '
        Me.lciPrijimatelObchodneMeno.Control = Me.BTextEditP2P_ObchodneMeno
        Me.lciPrijimatelObchodneMeno.Location = New System.Drawing.Point(0, 85)
        Me.lciPrijimatelObchodneMeno.MaxSize = New System.Drawing.Size(0, 31)
        Me.lciPrijimatelObchodneMeno.MinSize = New System.Drawing.Size(300, 31)
        Me.lciPrijimatelObchodneMeno.Name = "lciPrijimatelObchodneMeno"
        Me.lciPrijimatelObchodneMeno.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 3, 3)
        Me.lciPrijimatelObchodneMeno.Size = New System.Drawing.Size(761, 31)
        Me.lciPrijimatelObchodneMeno.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.lciPrijimatelObchodneMeno, "lciPrijimatelObchodneMeno")
        Me.lciPrijimatelObchodneMeno.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPrijimatelObchodneMeno.TextSize = New System.Drawing.Size(225, 25)
        Me.lciPrijimatelObchodneMeno.TextToControlDistance = 5
        '
        'BTextEditP2P_ObchodneMeno
        '
        Me.BTextEditP2P_ObchodneMeno.EnterIndex = 0
        Me.BTextEditP2P_ObchodneMeno.EnterStop = False
        Me.BTextEditP2P_ObchodneMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditP2P_ObchodneMeno, "BTextEditP2P_ObchodneMeno")
        Me.BTextEditP2P_ObchodneMeno.Name = "BTextEditP2P_ObchodneMeno"
        Me.BTextEditP2P_ObchodneMeno.NoUpAndDown = True
        Me.BTextEditP2P_ObchodneMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditP2P_ObchodneMeno.StyleController = Me.BLayoutControl1
        '
        'lciPrijimatelUlica
        '
        Me.lciPrijimatelUlica.Control = Me.BTextEditP2P_Ulica
        Me.lciPrijimatelUlica.Location = New System.Drawing.Point(0, 116)
        Me.lciPrijimatelUlica.MaxSize = New System.Drawing.Size(0, 31)
        Me.lciPrijimatelUlica.MinSize = New System.Drawing.Size(300, 31)
        Me.lciPrijimatelUlica.Name = "lciPrijimatelUlica"
        Me.lciPrijimatelUlica.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 3, 3)
        Me.lciPrijimatelUlica.Size = New System.Drawing.Size(761, 31)
        Me.lciPrijimatelUlica.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.lciPrijimatelUlica, "lciPrijimatelUlica")
        Me.lciPrijimatelUlica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPrijimatelUlica.TextSize = New System.Drawing.Size(225, 25)
        Me.lciPrijimatelUlica.TextToControlDistance = 5
        '
        'BTextEditP2P_Ulica
        '
        Me.BTextEditP2P_Ulica.EnterIndex = 0
        Me.BTextEditP2P_Ulica.EnterStop = False
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMesiace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlMesiace.ResumeLayout(False)
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRocnePrehl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZaCeluOrganizaciu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSCiastkami, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumTlace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDatumTlace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCGroupKontrolnaZostava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZakazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupZakazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZaStrediska, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlPodlaDruhu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCSkupinyHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrijimatelICO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCGroupPrijimatel2p, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrijimatelSupisneOrientacne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrijimatelObec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrijimatelPSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrijimatelPravnaForma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrijimatelObchodneMeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrijimatelUlica, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
End Namespace
