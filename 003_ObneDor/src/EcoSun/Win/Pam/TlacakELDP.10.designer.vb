Namespace EcoSun.Win.Pam
    Partial Public Class TlacakELDP
        Inherits TlacakEcoSun

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponentPart11()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakELDP))
            Me.BTextEditP2P_Ulica.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditP2P_Ulica, "BTextEditP2P_Ulica")
            Me.BTextEditP2P_Ulica.Name = "BTextEditP2P_Ulica"
            Me.BTextEditP2P_Ulica.NoUpAndDown = True
            Me.BTextEditP2P_Ulica.ReadOnlyKeepNormalColors = True
            Me.BTextEditP2P_Ulica.StyleController = Me.BLayoutControl1
            '
            'lciPrijimatelSuhlas
            '
            Me.lciPrijimatelSuhlas.Control = Me.BCheckEditPrijimatelSuhlas
            Me.lciPrijimatelSuhlas.Location = New System.Drawing.Point(0, 240)
            Me.lciPrijimatelSuhlas.Name = "lciPrijimatelSuhlas"
            Me.lciPrijimatelSuhlas.Size = New System.Drawing.Size(333, 30)
            Me.lciPrijimatelSuhlas.TextVisible = False
            '
            'BCheckEditPrijimatelSuhlas
            '
            Me.BCheckEditPrijimatelSuhlas.EnterIndex = 0
            Me.BCheckEditPrijimatelSuhlas.EnterStop = False
            Me.BCheckEditPrijimatelSuhlas.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEditPrijimatelSuhlas, "BCheckEditPrijimatelSuhlas")
            Me.BCheckEditPrijimatelSuhlas.Name = "BCheckEditPrijimatelSuhlas"
            Me.BCheckEditPrijimatelSuhlas.Properties.Caption = resources.GetString("BCheckEditPrijimatelSuhlas.Properties.Caption")
            Me.BCheckEditPrijimatelSuhlas.StyleController = Me.BLayoutControl1
            '
            'SimpleLabelItem1
            '
            Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
            Me.SimpleLabelItem1.MaxSize = New System.Drawing.Size(0, 23)
            Me.SimpleLabelItem1.MinSize = New System.Drawing.Size(511, 23)
            Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
            Me.SimpleLabelItem1.Size = New System.Drawing.Size(761, 23)
            Me.SimpleLabelItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
            Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(501, OSPnec)
            '
            'EmptySpaceItem32
            '
            Me.EmptySpaceItem32.Location = New System.Drawing.Point(333, 240)
            Me.EmptySpaceItem32.MaxSize = New System.Drawing.Size(0, 30)
            Me.EmptySpaceItem32.MinSize = New System.Drawing.Size(UPtel, 30)
            Me.EmptySpaceItem32.Name = "EmptySpaceItem32"
            Me.EmptySpaceItem32.Size = New System.Drawing.Size(428, 30)
            Me.EmptySpaceItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'lcgUdajeRodicia
            '
            Me.lcgUdajeRodicia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem57, Me.BLayoutControlItem58, Me.BLayoutControlItem59, Me.BLayoutControlItem62, Me.BLayoutControlItem61, Me.BLayoutControlItem60, Me.BLayoutControlItem63})
            Me.lcgUdajeRodicia.Location = New System.Drawing.Point(0, 270)
            Me.lcgUdajeRodicia.Name = "lcgUdajeRodicia"
            Me.lcgUdajeRodicia.Size = New System.Drawing.Size(761, 136)
            resources.ApplyResources(Me.lcgUdajeRodicia, "lcgUdajeRodicia")
            Me.lcgUdajeRodicia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            '
            'BLayoutControlItem57
            '
            Me.BLayoutControlItem57.Control = Me.BTextEditRC2Perc1
            Me.BLayoutControlItem57.Location = New System.Drawing.Point(0, 0)
            Me.BLayoutControlItem57.Name = "BLayoutControlItem57"
            Me.BLayoutControlItem57.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.BLayoutControlItem57.Size = New System.Drawing.Size(179, 49)
            resources.ApplyResources(Me.BLayoutControlItem57, "BLayoutControlItem57")
            Me.BLayoutControlItem57.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItem57.TextLocation = DevExpress.Utils.Locations.Top
            Me.BLayoutControlItem57.TextSize = New System.Drawing.Size(50, 20)
            Me.BLayoutControlItem57.TextToControlDistance = 5
            '
            'BTextEditRC2Perc1
            '
            Me.BTextEditRC2Perc1.EnterIndex = 0
            Me.BTextEditRC2Perc1.EnterStop = False
            Me.BTextEditRC2Perc1.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditRC2Perc1, "BTextEditRC2Perc1")
            Me.BTextEditRC2Perc1.Name = "BTextEditRC2Perc1"
            Me.BTextEditRC2Perc1.NoUpAndDown = True
            Me.BTextEditRC2Perc1.ReadOnlyKeepNormalColors = True
            Me.BTextEditRC2Perc1.StyleController = Me.BLayoutControl1
            '
            'BLayoutControlItem58
            '
            Me.BLayoutControlItem58.Control = Me.BTextEditPriezvisko2Perc1
            Me.BLayoutControlItem58.Location = New System.Drawing.Point(179, 0)
            Me.BLayoutControlItem58.Name = "BLayoutControlItem58"
            Me.BLayoutControlItem58.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.BLayoutControlItem58.Size = New System.Drawing.Size(283, 49)
            resources.ApplyResources(Me.BLayoutControlItem58, "BLayoutControlItem58")
            Me.BLayoutControlItem58.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItem58.TextLocation = DevExpress.Utils.Locations.Top
            Me.BLayoutControlItem58.TextSize = New System.Drawing.Size(50, 20)
            Me.BLayoutControlItem58.TextToControlDistance = 5
            '
            'BTextEditPriezvisko2Perc1
            '
            Me.BTextEditPriezvisko2Perc1.EnterIndex = 0
            Me.BTextEditPriezvisko2Perc1.EnterStop = False
            Me.BTextEditPriezvisko2Perc1.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditPriezvisko2Perc1, "BTextEditPriezvisko2Perc1")
            Me.BTextEditPriezvisko2Perc1.Name = "BTextEditPriezvisko2Perc1"
            Me.BTextEditPriezvisko2Perc1.NoUpAndDown = True
            Me.BTextEditPriezvisko2Perc1.ReadOnlyKeepNormalColors = True
            Me.BTextEditPriezvisko2Perc1.StyleController = Me.BLayoutControl1
            '
            'BLayoutControlItem59
            '
            Me.BLayoutControlItem59.Control = Me.BTextEditMeno2Perc1
            Me.BLayoutControlItem59.Location = New System.Drawing.Point(462, 0)
            Me.BLayoutControlItem59.Name = "BLayoutControlItem59"
            Me.BLayoutControlItem59.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.BLayoutControlItem59.Size = New System.Drawing.Size(293, 49)
            resources.ApplyResources(Me.BLayoutControlItem59, "BLayoutControlItem59")
            Me.BLayoutControlItem59.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItem59.TextLocation = DevExpress.Utils.Locations.Top
            Me.BLayoutControlItem59.TextSize = New System.Drawing.Size(50, 20)
            Me.BLayoutControlItem59.TextToControlDistance = 5
            '
            'BTextEditMeno2Perc1
            '
            Me.BTextEditMeno2Perc1.EnterIndex = 0
            Me.BTextEditMeno2Perc1.EnterStop = False
            Me.BTextEditMeno2Perc1.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditMeno2Perc1, "BTextEditMeno2Perc1")
            Me.BTextEditMeno2Perc1.Name = "BTextEditMeno2Perc1"
            Me.BTextEditMeno2Perc1.NoUpAndDown = True
            Me.BTextEditMeno2Perc1.ReadOnlyKeepNormalColors = True
            Me.BTextEditMeno2Perc1.StyleController = Me.BLayoutControl1
            '
            'BLayoutControlItem62
            '
            Me.BLayoutControlItem62.Control = Me.BTextEditMeno2Perc2
            Me.BLayoutControlItem62.Location = New System.Drawing.Point(462, 49)
            Me.BLayoutControlItem62.Name = "BLayoutControlItem62"
            Me.BLayoutControlItem62.Size = New System.Drawing.Size(293, 30)
            Me.BLayoutControlItem62.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItem62.TextToControlDistance = 0
            Me.BLayoutControlItem62.TextVisible = False
            '
            'BTextEditMeno2Perc2
            '
            Me.BTextEditMeno2Perc2.EnterIndex = 0
            Me.BTextEditMeno2Perc2.EnterStop = False
            Me.BTextEditMeno2Perc2.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditMeno2Perc2, "BTextEditMeno2Perc2")
            Me.BTextEditMeno2Perc2.Name = "BTextEditMeno2Perc2"
            Me.BTextEditMeno2Perc2.NoUpAndDown = True
            Me.BTextEditMeno2Perc2.ReadOnlyKeepNormalColors = True
            Me.BTextEditMeno2Perc2.StyleController = Me.BLayoutControl1
            '
            'BLayoutControlItem61
            '
            Me.BLayoutControlItem61.Control = Me.BTextEditPriezvisko2Perc2
            Me.BLayoutControlItem61.Location = New System.Drawing.Point(179, 49)
            Me.BLayoutControlItem61.Name = "BLayoutControlItem61"
            Me.BLayoutControlItem61.Size = New System.Drawing.Size(283, 30)
            Me.BLayoutControlItem61.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItem61.TextToControlDistance = 0
            Me.BLayoutControlItem61.TextVisible = False
            '
            'BTextEditPriezvisko2Perc2
            '
            Me.BTextEditPriezvisko2Perc2.EnterIndex = 0
            Me.BTextEditPriezvisko2Perc2.EnterStop = False
            Me.BTextEditPriezvisko2Perc2.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditPriezvisko2Perc2, "BTextEditPriezvisko2Perc2")
            Me.BTextEditPriezvisko2Perc2.Name = "BTextEditPriezvisko2Perc2"
            Me.BTextEditPriezvisko2Perc2.NoUpAndDown = True
            Me.BTextEditPriezvisko2Perc2.ReadOnlyKeepNormalColors = True
            Me.BTextEditPriezvisko2Perc2.StyleController = Me.BLayoutControl1
            '
            'BLayoutControlItem60
            '
            Me.BLayoutControlItem60.Control = Me.BTextEditRC2Perc2
            Me.BLayoutControlItem60.Location = New System.Drawing.Point(0, 49)
            Me.BLayoutControlItem60.Name = "BLayoutControlItem60"
            Me.BLayoutControlItem60.Size = New System.Drawing.Size(179, 30)
            Me.BLayoutControlItem60.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItem60.TextToControlDistance = 0
            Me.BLayoutControlItem60.TextVisible = False
            '
            'BTextEditRC2Perc2
            '
            Me.BTextEditRC2Perc2.EnterIndex = 0
            Me.BTextEditRC2Perc2.EnterStop = False
            Me.BTextEditRC2Perc2.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditRC2Perc2, "BTextEditRC2Perc2")
            Me.BTextEditRC2Perc2.Name = "BTextEditRC2Perc2"
            Me.BTextEditRC2Perc2.NoUpAndDown = True
            Me.BTextEditRC2Perc2.ReadOnlyKeepNormalColors = True
            Me.BTextEditRC2Perc2.StyleController = Me.BLayoutControl1
            '
            'BLayoutControlItem63
            '
            Me.BLayoutControlItem63.Control = Me.BCheckEditZverenaStarostlivost
            Me.BLayoutControlItem63.Location = New System.Drawing.Point(0, 79)
            Me.BLayoutControlItem63.Name = "BLayoutControlItem63"
            Me.BLayoutControlItem63.Size = New System.Drawing.Size(755, 30)
            Me.BLayoutControlItem63.TextVisible = False
            '
            'BCheckEditZverenaStarostlivost
            '
            Me.BCheckEditZverenaStarostlivost.EnterIndex = 0
            Me.BCheckEditZverenaStarostlivost.EnterStop = False
            Me.BCheckEditZverenaStarostlivost.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEditZverenaStarostlivost, "BCheckEditZverenaStarostlivost")
            Me.BCheckEditZverenaStarostlivost.Name = "BCheckEditZverenaStarostlivost"
            Me.BCheckEditZverenaStarostlivost.Properties.Caption = resources.GetString("BCheckEditZverenaStarostlivost.Properties.Caption")
            Me.BCheckEditZverenaStarostlivost.StyleController = Me.BLayoutControl1
            '
            'EmptySpaceItem12
            '
            Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 186)
            Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
            Me.EmptySpaceItem12.Size = New System.Drawing.Size(382, UPtel)
            '
            'BCheckEditRekapMzdovePolozky
            '
            Me.BCheckEditRekapMzdovePolozky.EnterIndex = 0
            Me.BCheckEditRekapMzdovePolozky.EnterStop = False
            Me.BCheckEditRekapMzdovePolozky.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEditRekapMzdovePolozky, "BCheckEditRekapMzdovePolozky")
            Me.BCheckEditRekapMzdovePolozky.Name = "BCheckEditRekapMzdovePolozky"
            Me.BCheckEditRekapMzdovePolozky.Properties.Caption = resources.GetString("BCheckEditRekapMzdovePolozky.Properties.Caption")
            Me.BCheckEditRekapMzdovePolozky.StyleController = Me.BLayoutControl1
            '
            'BLControlItemMzdovePolozky
            '
            Me.BLControlItemMzdovePolozky.Control = Me.BCheckEditRekapMzdovePolozky
            Me.BLControlItemMzdovePolozky.Location = New System.Drawing.Point(0, 90)
            Me.BLControlItemMzdovePolozky.Name = "BLControlItemMzdovePolozky"
            Me.BLControlItemMzdovePolozky.Size = New System.Drawing.Size(205, 30)
            Me.BLControlItemMzdovePolozky.TextVisible = False
            '
            'BImageComboBoxEditTriedenie
            '
            Me.BImageComboBoxEditTriedenie.EnterIndex = 0
            Me.BImageComboBoxEditTriedenie.EnterStop = False
            Me.BImageComboBoxEditTriedenie.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BImageComboBoxEditTriedenie, "BImageComboBoxEditTriedenie")
            Me.BImageComboBoxEditTriedenie.Name = "BImageComboBoxEditTriedenie"
            Me.BImageComboBoxEditTriedenie.NoUpAndDown = True
            Me.BImageComboBoxEditTriedenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTriedenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BImageComboBoxEditTriedenie.StyleController = Me.BLayoutControl1
            '
            'BLCTriedenie
            '
            Me.BLCTriedenie.Control = Me.BImageComboBoxEditTriedenie
            Me.BLCTriedenie.Location = New System.Drawing.Point(0, 241)
            Me.BLCTriedenie.MaxSize = New System.Drawing.Size(0, 31)
            Me.BLCTriedenie.MinSize = New System.Drawing.Size(402, 31)
            Me.BLCTriedenie.Name = "BLCTriedenie"
            Me.BLCTriedenie.Size = New System.Drawing.Size(767, 31)
            Me.BLCTriedenie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            resources.ApplyResources(Me.BLCTriedenie, "BLCTriedenie")
            Me.BLCTriedenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLCTriedenie.TextSize = New System.Drawing.Size(175, 21)
            Me.BLCTriedenie.TextToControlDistance = 5
            '
            'BCheckEditSobota
            '
            Me.BCheckEditSobota.EnterIndex = 0
            Me.BCheckEditSobota.EnterStop = False
            Me.BCheckEditSobota.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEditSobota, "BCheckEditSobota")
            Me.BCheckEditSobota.Name = "BCheckEditSobota"
            Me.BCheckEditSobota.Properties.Caption = resources.GetString("BCheckEditSobota.Properties.Caption")
            Me.BCheckEditSobota.StyleController = Me.BLayoutControl1
            '
            'BLayoutControlItem8
            '
            Me.BLayoutControlItem8.Control = Me.BCheckEditSobota
            Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 0)
            Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
            Me.BLayoutControlItem8.Size = New System.Drawing.Size(72, 30)
            Me.BLayoutControlItem8.TextVisible = False
            '
            'BCheckEditNedela
            '
            Me.BCheckEditNedela.EnterIndex = 0
            Me.BCheckEditNedela.EnterStop = False
            Me.BCheckEditNedela.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEditNedela, "BCheckEditNedela")
            Me.BCheckEditNedela.Name = "BCheckEditNedela"
            Me.BCheckEditNedela.Properties.Caption = resources.GetString("BCheckEditNedela.Properties.Caption")
            Me.BCheckEditNedela.StyleController = Me.BLayoutControl1
            '
            'BLayoutControlItem9
            '
            Me.BLayoutControlItem9.Control = Me.BCheckEditNedela
            Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 30)
            Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
            Me.BLayoutControlItem9.Size = New System.Drawing.Size(72, 30)
            Me.BLayoutControlItem9.TextVisible = False
            '
            'BLGroupSoNe
            '
            Me.BLGroupSoNe.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem9, Me.BLayoutControlItem8, Me.EmptySpaceItem27})
            Me.BLGroupSoNe.Location = New System.Drawing.Point(0, 550)
            Me.BLGroupSoNe.Name = "BLGroupSoNe"
            Me.BLGroupSoNe.OptionsItemText.TextToControlDistance = 5
            Me.BLGroupSoNe.Size = New System.Drawing.Size(767, 87)
            resources.ApplyResources(Me.BLGroupSoNe, "BLGroupSoNe")
            '
            'EmptySpaceItem27
            '
            Me.EmptySpaceItem27.Location = New System.Drawing.Point(72, 0)
            Me.EmptySpaceItem27.MaxSize = New System.Drawing.Size(0, 60)
            Me.EmptySpaceItem27.MinSize = New System.Drawing.Size(UPtel, 60)
            Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
            Me.EmptySpaceItem27.Size = New System.Drawing.Size(689, 60)
            Me.EmptySpaceItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'BCheckEditPoZamestnancoch
            '
            Me.BCheckEditPoZamestnancoch.EnterIndex = 0
            Me.BCheckEditPoZamestnancoch.EnterStop = False
            Me.BCheckEditPoZamestnancoch.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEditPoZamestnancoch, "BCheckEditPoZamestnancoch")
            Me.BCheckEditPoZamestnancoch.Name = "BCheckEditPoZamestnancoch"
            Me.BCheckEditPoZamestnancoch.Properties.Caption = resources.GetString("BCheckEditPoZamestnancoch.Properties.Caption")
            Me.BCheckEditPoZamestnancoch.StyleController = Me.BLayoutControl1
            '
            'LayoutControlPoZamestnancoch
            '
            Me.LayoutControlPoZamestnancoch.Control = Me.BCheckEditPoZamestnancoch
            Me.LayoutControlPoZamestnancoch.Location = New System.Drawing.Point(0, 30)
            Me.LayoutControlPoZamestnancoch.Name = "LayoutControlPoZamestnancoch"
            Me.LayoutControlPoZamestnancoch.Size = New System.Drawing.Size(185, 30)
            Me.LayoutControlPoZamestnancoch.TextVisible = False
            '
            'BDateEditVyrovnanieDane
            '
            resources.ApplyResources(Me.BDateEditVyrovnanieDane, "BDateEditVyrovnanieDane")
            Me.BDateEditVyrovnanieDane.EnterIndex = 0
            Me.BDateEditVyrovnanieDane.EnterStop = False
            Me.BDateEditVyrovnanieDane.HodnotaAutomatickyPamatat = False
            Me.BDateEditVyrovnanieDane.Name = "BDateEditVyrovnanieDane"
            Me.BDateEditVyrovnanieDane.NoUpAndDown = True
            Me.BDateEditVyrovnanieDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVyrovnanieDane.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDateEditVyrovnanieDane.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVyrovnanieDane.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDateEditVyrovnanieDane.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDateEditVyrovnanieDane.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.BDateEditVyrovnanieDane.StyleController = Me.BLayoutControl1
            '
            'BLayoutControlItem10
            '
            Me.BLayoutControlItem10.Control = Me.BDateEditVyrovnanieDane
            Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 0)
            Me.BLayoutControlItem10.MaxSize = New System.Drawing.Size(742, 71)
            Me.BLayoutControlItem10.MinSize = New System.Drawing.Size(742, 31)
            Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
            Me.BLayoutControlItem10.Size = New System.Drawing.Size(742, 31)
            Me.BLayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
            Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Left
            Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(450, 21)
            Me.BLayoutControlItem10.TextToControlDistance = 5
            '
            'lcgVyrovnanieDane
            '
            Me.lcgVyrovnanieDane.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem10, Me.EmptySpaceItem6})
            Me.lcgVyrovnanieDane.Location = New System.Drawing.Point(0, 1446)
            Me.lcgVyrovnanieDane.Name = "lcgVyrovnanieDane"
            Me.lcgVyrovnanieDane.OptionsItemText.TextToControlDistance = 5
            Me.lcgVyrovnanieDane.Size = New System.Drawing.Size(767, 37)
            Me.lcgVyrovnanieDane.TextVisible = False
            '
            'EmptySpaceItem6
            '
            Me.EmptySpaceItem6.Location = New System.Drawing.Point(742, 0)
            Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 31)
            Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(UPtel, 31)
            Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
            Me.EmptySpaceItem6.Size = New System.Drawing.Size(19, 31)
            Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'BCheckEditMincFPsVyplNaUcet
            '
            Me.BCheckEditMincFPsVyplNaUcet.EnterIndex = 0
            Me.BCheckEditMincFPsVyplNaUcet.EnterStop = False
            Me.BCheckEditMincFPsVyplNaUcet.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEditMincFPsVyplNaUcet, "BCheckEditMincFPsVyplNaUcet")
            Me.BCheckEditMincFPsVyplNaUcet.Name = "BCheckEditMincFPsVyplNaUcet"
            Me.BCheckEditMincFPsVyplNaUcet.Properties.Caption = resources.GetString("BCheckEditMincFPsVyplNaUcet.Properties.Caption")
            Me.BCheckEditMincFPsVyplNaUcet.StyleController = Me.BLayoutControl1
            '
            'lciMincovkaFinPrispevkuHotovost
            '
            Me.lciMincovkaFinPrispevkuHotovost.Control = Me.BCheckEditMincFPsVyplNaUcet
            Me.lciMincovkaFinPrispevkuHotovost.Location = New System.Drawing.Point(0, 818)
            Me.lciMincovkaFinPrispevkuHotovost.Name = "lciMincovkaFinPrispevkuHotovost"
            Me.lciMincovkaFinPrispevkuHotovost.Size = New System.Drawing.Size(255, 30)
            Me.lciMincovkaFinPrispevkuHotovost.TextVisible = False
            '
            'medzeraObdobieODDO
            '
            Me.medzeraObdobieODDO.Location = New System.Drawing.Point(567, 403)
            Me.medzeraObdobieODDO.MaxSize = New System.Drawing.Size(0, 30)
            Me.medzeraObdobieODDO.MinSize = New System.Drawing.Size(UPtel, 30)
            Me.medzeraObdobieODDO.Name = "medzeraObdobieODDO"
            Me.medzeraObdobieODDO.Size = New System.Drawing.Size(200, 30)
            Me.medzeraObdobieODDO.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'medzeraObdobieODDO2
            '
            Me.medzeraObdobieODDO2.Location = New System.Drawing.Point(318, 403)
            Me.medzeraObdobieODDO2.MaxSize = New System.Drawing.Size(25, 0)
            Me.medzeraObdobieODDO2.MinSize = New System.Drawing.Size(25, UPtel)
            Me.medzeraObdobieODDO2.Name = "medzeraObdobieODDO2"
            Me.medzeraObdobieODDO2.Size = New System.Drawing.Size(25, 30)
            Me.medzeraObdobieODDO2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'BImageComboBoxEditMesOD
            '
            Me.BImageComboBoxEditMesOD.EnterIndex = 0
            Me.BImageComboBoxEditMesOD.EnterStop = False
            Me.BImageComboBoxEditMesOD.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BImageComboBoxEditMesOD, "BImageComboBoxEditMesOD")
            Me.BImageComboBoxEditMesOD.Name = "BImageComboBoxEditMesOD"
            Me.BImageComboBoxEditMesOD.NoUpAndDown = True
            Me.BImageComboBoxEditMesOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditMesOD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BImageComboBoxEditMesOD.StyleController = Me.BLayoutControl1
            '
            'lciObdobieOD
            '
            Me.lciObdobieOD.Control = Me.BImageComboBoxEditMesOD
            Me.lciObdobieOD.Location = New System.Drawing.Point(0, 403)
            Me.lciObdobieOD.MaxSize = New System.Drawing.Size(318, 30)
            Me.lciObdobieOD.MinSize = New System.Drawing.Size(318, 30)
            Me.lciObdobieOD.Name = "lciObdobieOD"
            Me.lciObdobieOD.Size = New System.Drawing.Size(318, 30)
            Me.lciObdobieOD.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            resources.ApplyResources(Me.lciObdobieOD, "lciObdobieOD")
            Me.lciObdobieOD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.lciObdobieOD.TextSize = New System.Drawing.Size(175, 20)
            Me.lciObdobieOD.TextToControlDistance = 5
            '
            'BImageComboBoxEditMesDO
            '
            Me.BImageComboBoxEditMesDO.EnterIndex = 0
            Me.BImageComboBoxEditMesDO.EnterStop = False
            Me.BImageComboBoxEditMesDO.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BImageComboBoxEditMesDO, "BImageComboBoxEditMesDO")
            Me.BImageComboBoxEditMesDO.Name = "BImageComboBoxEditMesDO"
            Me.BImageComboBoxEditMesDO.NoUpAndDown = True
            Me.BImageComboBoxEditMesDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditMesDO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BImageComboBoxEditMesDO.StyleController = Me.BLayoutControl1
            '
            'lciObdobieDO
            '
            Me.lciObdobieDO.Control = Me.BImageComboBoxEditMesDO
            Me.lciObdobieDO.Location = New System.Drawing.Point(343, 403)
            Me.lciObdobieDO.MaxSize = New System.Drawing.Size(224, 30)
            Me.lciObdobieDO.MinSize = New System.Drawing.Size(224, 30)
            Me.lciObdobieDO.Name = "lciObdobieDO"
            Me.lciObdobieDO.Size = New System.Drawing.Size(224, 30)
            Me.lciObdobieDO.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            resources.ApplyResources(Me.lciObdobieDO, "lciObdobieDO")
            Me.lciObdobieDO.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.lciObdobieDO.TextSize = New System.Drawing.Size(80, 20)
            Me.lciObdobieDO.TextToControlDistance = 5
            '
            'esiZaCeluOraganizaciu
            '
            Me.esiZaCeluOraganizaciu.Location = New System.Drawing.Point(445, 0)
            Me.esiZaCeluOraganizaciu.MaxSize = New System.Drawing.Size(0, 30)
            Me.esiZaCeluOraganizaciu.MinSize = New System.Drawing.Size(UPtel, 30)
            Me.esiZaCeluOraganizaciu.Name = "esiZaCeluOraganizaciu"
            Me.esiZaCeluOraganizaciu.Size = New System.Drawing.Size(322, 30)
            Me.esiZaCeluOraganizaciu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.esiZaCeluOraganizaciu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            '
            'textPotvrdenia
            '
            Me.textPotvrdenia.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
            Me.textPotvrdenia.AppearanceItemCaption.Options.UseForeColor = True
            Me.textPotvrdenia.Location = New System.Drawing.Point(0, 497)
            Me.textPotvrdenia.MaxSize = New System.Drawing.Size(0, 23)
            Me.textPotvrdenia.MinSize = New System.Drawing.Size(511, 23)
            Me.textPotvrdenia.Name = "textPotvrdenia"
            Me.textPotvrdenia.Size = New System.Drawing.Size(767, 23)
            Me.textPotvrdenia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            resources.ApplyResources(Me.textPotvrdenia, "textPotvrdenia")
            Me.textPotvrdenia.TextSize = New System.Drawing.Size(501, OSPnec)
            '
            'esiTlacMzdovychPoloziek
            '
            Me.esiTlacMzdovychPoloziek.Location = New System.Drawing.Point(205, 90)
            Me.esiTlacMzdovychPoloziek.MaxSize = New System.Drawing.Size(0, 30)
            Me.esiTlacMzdovychPoloziek.MinSize = New System.Drawing.Size(UPtel, 30)
            Me.esiTlacMzdovychPoloziek.Name = "esiTlacMzdovychPoloziek"
            Me.esiTlacMzdovychPoloziek.Size = New System.Drawing.Size(562, 30)
            Me.esiTlacMzdovychPoloziek.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'esiZaSkupinyHS
            '
            Me.esiZaSkupinyHS.Location = New System.Drawing.Point(199, 60)
            Me.esiZaSkupinyHS.MaxSize = New System.Drawing.Size(0, 30)
            Me.esiZaSkupinyHS.MinSize = New System.Drawing.Size(UPtel, 30)
            Me.esiZaSkupinyHS.Name = "esiZaSkupinyHS"
            Me.esiZaSkupinyHS.Size = New System.Drawing.Size(568, 30)
            Me.esiZaSkupinyHS.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'esiPoZamestnancoch
            '
            Me.esiPoZamestnancoch.Location = New System.Drawing.Point(185, 30)
            Me.esiPoZamestnancoch.MaxSize = New System.Drawing.Size(0, 30)
            Me.esiPoZamestnancoch.MinSize = New System.Drawing.Size(UPtel, 30)
            Me.esiPoZamestnancoch.Name = "esiPoZamestnancoch"
            Me.esiPoZamestnancoch.Size = New System.Drawing.Size(582, 30)
            Me.esiPoZamestnancoch.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'esiCenaPracePodlaDruhu
            '
            Me.esiCenaPracePodlaDruhu.Location = New System.Drawing.Point(213, 151)
            Me.esiCenaPracePodlaDruhu.MaxSize = New System.Drawing.Size(0, 30)
            Me.esiCenaPracePodlaDruhu.MinSize = New System.Drawing.Size(UPtel, 30)
            Me.esiCenaPracePodlaDruhu.Name = "esiCenaPracePodlaDruhu"
            Me.esiCenaPracePodlaDruhu.Size = New System.Drawing.Size(554, 30)
            Me.esiCenaPracePodlaDruhu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'esiPoStrediskach
            '
            Me.esiPoStrediskach.Location = New System.Drawing.Point(401, 211)
            Me.esiPoStrediskach.MaxSize = New System.Drawing.Size(0, 30)
            Me.esiPoStrediskach.MinSize = New System.Drawing.Size(UPtel, 30)
            Me.esiPoStrediskach.Name = "esiPoStrediskach"
            Me.esiPoStrediskach.Size = New System.Drawing.Size(366, 30)
            Me.esiPoStrediskach.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'esiZaslatElektronicky
            '
            Me.esiZaslatElektronicky.Location = New System.Drawing.Point(276, 520)
            Me.esiZaslatElektronicky.MaxSize = New System.Drawing.Size(0, 30)
            Me.esiZaslatElektronicky.MinSize = New System.Drawing.Size(UPtel, 30)
            Me.esiZaslatElektronicky.Name = "esiZaslatElektronicky"
            Me.esiZaslatElektronicky.Size = New System.Drawing.Size(491, 30)
            Me.esiZaslatElektronicky.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'esiTlacSVyplNaUcet
            '
            Me.esiTlacSVyplNaUcet.Location = New System.Drawing.Point(255, 818)
            Me.esiTlacSVyplNaUcet.MaxSize = New System.Drawing.Size(0, 30)
            Me.esiTlacSVyplNaUcet.MinSize = New System.Drawing.Size(UPtel, 30)
            Me.esiTlacSVyplNaUcet.Name = "esiTlacSVyplNaUcet"
            Me.esiTlacSVyplNaUcet.Size = New System.Drawing.Size(512, 30)
            Me.esiTlacSVyplNaUcet.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'esiMincovkaSciastkami
            '
            Me.esiMincovkaSciastkami.Location = New System.Drawing.Point(139, 788)
            Me.esiMincovkaSciastkami.MaxSize = New System.Drawing.Size(0, 30)
            Me.esiMincovkaSciastkami.MinSize = New System.Drawing.Size(UPtel, 30)
            Me.esiMincovkaSciastkami.Name = "esiMincovkaSciastkami"
            Me.esiMincovkaSciastkami.Size = New System.Drawing.Size(628, 30)
            Me.esiMincovkaSciastkami.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.esiMincovkaSciastkami.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            '
            'EmptySpaceItem21
            '
            Me.EmptySpaceItem21.Location = New System.Drawing.Point(0, 30)
            Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
            Me.EmptySpaceItem21.Size = New System.Drawing.Size(746, UPtel)
            '
            'BCheckEdit17
            '
            Me.BCheckEdit17.EnterIndex = 0
            Me.BCheckEdit17.EnterStop = False
            Me.BCheckEdit17.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit17, "BCheckEdit17")
            Me.BCheckEdit17.Name = "BCheckEdit17"
            Me.BCheckEdit17.Properties.Caption = resources.GetString("BCheckEdit17.Properties.Caption")
            '
            'BCheckEdit21
            '
            Me.BCheckEdit21.EnterIndex = 0
            Me.BCheckEdit21.EnterStop = False
            Me.BCheckEdit21.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit21, "BCheckEdit21")
            Me.BCheckEdit21.Name = "BCheckEdit21"
            Me.BCheckEdit21.Properties.Caption = resources.GetString("BCheckEdit21.Properties.Caption")
            '
            'BCheckEdit141
            '
            Me.BCheckEdit141.EnterIndex = 0
            Me.BCheckEdit141.EnterStop = False
            Me.BCheckEdit141.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit141, "BCheckEdit141")
            Me.BCheckEdit141.Name = "BCheckEdit141"
            Me.BCheckEdit141.Properties.Caption = resources.GetString("BCheckEdit141.Properties.Caption")
            '
            'BCheckEdit121
            '
            Me.BCheckEdit121.EnterIndex = 0
            Me.BCheckEdit121.EnterStop = False
            Me.BCheckEdit121.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit121, "BCheckEdit121")
            Me.BCheckEdit121.Name = "BCheckEdit121"
            Me.BCheckEdit121.Properties.Caption = resources.GetString("BCheckEdit121.Properties.Caption")
            '
            'BCheckEdit41
            '
            Me.BCheckEdit41.EnterIndex = 0
            Me.BCheckEdit41.EnterStop = False
            Me.BCheckEdit41.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit41, "BCheckEdit41")
            Me.BCheckEdit41.Name = "BCheckEdit41"
            Me.BCheckEdit41.Properties.Caption = resources.GetString("BCheckEdit41.Properties.Caption")
            '
            'BCheckEdit81
            '
            Me.BCheckEdit81.EnterIndex = 0
            Me.BCheckEdit81.EnterStop = False
            Me.BCheckEdit81.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit81, "BCheckEdit81")
            Me.BCheckEdit81.Name = "BCheckEdit81"
            Me.BCheckEdit81.Properties.Caption = resources.GetString("BCheckEdit81.Properties.Caption")
            '
            'BCheckEdit111
            '
            Me.BCheckEdit111.EnterIndex = 0
            Me.BCheckEdit111.EnterStop = False
            Me.BCheckEdit111.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit111, "BCheckEdit111")
            Me.BCheckEdit111.Name = "BCheckEdit111"
            Me.BCheckEdit111.Properties.Caption = resources.GetString("BCheckEdit111.Properties.Caption")
            '
            'D011
            '
            Me.D011.EnterIndex = 0
            Me.D011.EnterStop = False
            Me.D011.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.D011, "D011")
            Me.D011.Name = "D011"
            Me.D011.Properties.Caption = resources.GetString("D011.Properties.Caption")
            '
            'BCheckEdit61
            '
            Me.BCheckEdit61.EnterIndex = 0
            Me.BCheckEdit61.EnterStop = False
            Me.BCheckEdit61.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit61, "BCheckEdit61")
            Me.BCheckEdit61.Name = "BCheckEdit61"
            Me.BCheckEdit61.Properties.Caption = resources.GetString("BCheckEdit61.Properties.Caption")
            '
            'BCheckEdit91
            '
            Me.BCheckEdit91.EnterIndex = 0
            Me.BCheckEdit91.EnterStop = False
            Me.BCheckEdit91.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit91, "BCheckEdit91")
            Me.BCheckEdit91.Name = "BCheckEdit91"
            Me.BCheckEdit91.Properties.Caption = resources.GetString("BCheckEdit91.Properties.Caption")
            '
            'BCheckEdit131
            '
            Me.BCheckEdit131.EnterIndex = 0
            Me.BCheckEdit131.EnterStop = False
            Me.BCheckEdit131.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit131, "BCheckEdit131")
            Me.BCheckEdit131.Name = "BCheckEdit131"
            Me.BCheckEdit131.Properties.Caption = resources.GetString("BCheckEdit131.Properties.Caption")
            '
            'BCheckEdit151
            '
            Me.BCheckEdit151.EnterIndex = 0
            Me.BCheckEdit151.EnterStop = False
            Me.BCheckEdit151.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit151, "BCheckEdit151")
            Me.BCheckEdit151.Name = "BCheckEdit151"
            Me.BCheckEdit151.Properties.Caption = resources.GetString("BCheckEdit151.Properties.Caption")
            '
            'BCheckEdit101
            '
            Me.BCheckEdit101.EnterIndex = 0
            Me.BCheckEdit101.EnterStop = False
            Me.BCheckEdit101.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit101, "BCheckEdit101")
            Me.BCheckEdit101.Name = "BCheckEdit101"
            Me.BCheckEdit101.Properties.Caption = resources.GetString("BCheckEdit101.Properties.Caption")
            '
            'BCheckEdit31
            '
            Me.BCheckEdit31.EnterIndex = 0
            Me.BCheckEdit31.EnterStop = False
            Me.BCheckEdit31.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit31, "BCheckEdit31")
            Me.BCheckEdit31.Name = "BCheckEdit31"
            Me.BCheckEdit31.Properties.Caption = resources.GetString("BCheckEdit31.Properties.Caption")
            '
            'BCheckEdit71
            '
            Me.BCheckEdit71.EnterIndex = 0
            Me.BCheckEdit71.EnterStop = False
            Me.BCheckEdit71.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit71, "BCheckEdit71")
            Me.BCheckEdit71.Name = "BCheckEdit71"
            Me.BCheckEdit71.Properties.Caption = resources.GetString("BCheckEdit71.Properties.Caption")
            '
            'BCheckEdit51
            '
            Me.BCheckEdit51.EnterIndex = 0
            Me.BCheckEdit51.EnterStop = False
            Me.BCheckEdit51.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEdit51, "BCheckEdit51")
            Me.BCheckEdit51.Name = "BCheckEdit51"
            Me.BCheckEdit51.Properties.Caption = resources.GetString("BCheckEdit51.Properties.Caption")
            '
            'BLayoutControlItem20
            '
            Me.BLayoutControlItem20.Control = Me.D011
            resources.ApplyResources(Me.BLayoutControlItem20, "BLayoutControlItem20")
            Me.BLayoutControlItem20.Location = New System.Drawing.Point(0, 2941)
            Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
            Me.BLayoutControlItem20.Size = New System.Drawing.Size(45, 30)
            Me.BLayoutControlItem20.TextVisible = False
            '
            'BLayoutControlItem21
            '
            Me.BLayoutControlItem21.Control = Me.BCheckEdit17
            resources.ApplyResources(Me.BLayoutControlItem21, "BLayoutControlItem21")
            Me.BLayoutControlItem21.Location = New System.Drawing.Point(405, 2941)
            Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
            Me.BLayoutControlItem21.Size = New System.Drawing.Size(45, 30)
            Me.BLayoutControlItem21.TextVisible = False
            '
            'BLayoutControlItem22
            '
            Me.BLayoutControlItem22.Control = Me.BCheckEdit21
            resources.ApplyResources(Me.BLayoutControlItem22, "BLayoutControlItem22")
            Me.BLayoutControlItem22.Location = New System.Drawing.Point(495, 2941)
            Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
            Me.BLayoutControlItem22.Size = New System.Drawing.Size(45, 30)
            Me.BLayoutControlItem22.TextVisible = False
            '
            'BLayoutControlItem23
            '
            Me.BLayoutControlItem23.Control = Me.BCheckEdit31
            resources.ApplyResources(Me.BLayoutControlItem23, "BLayoutControlItem23")
            Me.BLayoutControlItem23.Location = New System.Drawing.Point(270, 2941)
            Me.BLayoutControlItem23.Name = "BLayoutControlItem23"
            Me.BLayoutControlItem23.Size = New System.Drawing.Size(45, 30)
            Me.BLayoutControlItem23.TextVisible = False
            '
            'BLayoutControlItem24
            '
            Me.BLayoutControlItem24.Control = Me.BCheckEdit41
            resources.ApplyResources(Me.BLayoutControlItem24, "BLayoutControlItem24")
            Me.BLayoutControlItem24.Location = New System.Drawing.Point(90, 2941)
            Me.BLayoutControlItem24.Name = "BLayoutControlItem24"
            Me.BLayoutControlItem24.Size = New System.Drawing.Size(45, 30)
            Me.BLayoutControlItem24.TextVisible = False
            '
            'BLayoutControlItem25
            '
            Me.BLayoutControlItem25.Control = Me.BCheckEdit51
            resources.ApplyResources(Me.BLayoutControlItem25, "BLayoutControlItem25")
            Me.BLayoutControlItem25.Location = New System.Drawing.Point(360, 2941)
            Me.BLayoutControlItem25.Name = "BLayoutControlItem25"
            Me.BLayoutControlItem25.Size = New System.Drawing.Size(45, 30)
            Me.BLayoutControlItem25.TextVisible = False
            '
            'BLayoutControlItem26
            '
            Me.BLayoutControlItem26.Control = Me.BCheckEdit61
            resources.ApplyResources(Me.BLayoutControlItem26, "BLayoutControlItem26")
            Me.BLayoutControlItem26.Location = New System.Drawing.Point(450, 2941)
            Me.BLayoutControlItem26.Name = "BLayoutControlItem26"
            Me.BLayoutControlItem26.Size = New System.Drawing.Size(45, 30)
            Me.BLayoutControlItem26.TextVisible = False
            '
            'BLayoutControlItem27
            '
            Me.BLayoutControlItem27.Control = Me.BCheckEdit71
            resources.ApplyResources(Me.BLayoutControlItem27, "BLayoutControlItem27")
            Me.BLayoutControlItem27.Location = New System.Drawing.Point(540, 2941)
            Me.BLayoutControlItem27.Name = "BLayoutControlItem27"
            Me.BLayoutControlItem27.Size = New System.Drawing.Size(45, 30)
            Me.BLayoutControlItem27.TextVisible = False
            '
            'BLayoutControlItem28
            '
            Me.BLayoutControlItem28.Control = Me.BCheckEdit81
            resources.ApplyResources(Me.BLayoutControlItem28, "BLayoutControlItem28")
            Me.BLayoutControlItem28.Location = New System.Drawing.Point(45, 2941)
            Me.BLayoutControlItem28.Name = "BLayoutControlItem28"
            Me.BLayoutControlItem28.Size = New System.Drawing.Size(45, 30)
            Me.BLayoutControlItem28.TextVisible = False
            '
            'BLayoutControlItem29
            '
            Me.BLayoutControlItem29.Control = Me.BCheckEdit91
            resources.ApplyResources(Me.BLayoutControlItem29, "BLayoutControlItem29")
            Me.BLayoutControlItem29.Location = New System.Drawing.Point(225, 2941)
            Me.BLayoutControlItem29.Name = "BLayoutControlItem29"
            Me.BLayoutControlItem29.Size = New System.Drawing.Size(45, 30)
            Me.BLayoutControlItem29.TextVisible = False
            '
            'BLayoutControlItem30
            '
            Me.BLayoutControlItem30.Control = Me.BCheckEdit101
            resources.ApplyResources(Me.BLayoutControlItem30, "BLayoutControlItem30")
            Me.BLayoutControlItem30.Location = New System.Drawing.Point(135, 2941)
            Me.BLayoutControlItem30.Name = "BLayoutControlItem30"
            Me.BLayoutControlItem30.Size = New System.Drawing.Size(45, 30)
            Me.BLayoutControlItem30.TextVisible = False
        End Sub

    End Class

End Namespace
