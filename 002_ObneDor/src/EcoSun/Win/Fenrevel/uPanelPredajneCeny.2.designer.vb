Namespace EcoSun.Win.Fenrevel
    Partial Class uPanelPredajneCeny
        Inherits ObneDor.Fw.Win.bXtraUserControl

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponentPart2()

            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelPredajneCeny))
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditCenaBezDph8S)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditCenaSDph8S)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BDateEditPlatnostCeny8)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditPrirazka1)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditPrirazka2)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditPrirazka3)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditPrirazka4)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditPrirazka5)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditPrirazka6)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditPrirazka7)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditPrirazka8)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BLabelPrirRealna2)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BLabelPrirRealna3)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BLabelPrirRealna4)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BLabelPrirRealna5)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BLabelPrirRealna6)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BLabelPrirRealna7)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BLabelPrirRealna8)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCheckButtonPresunCenu2)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCheckButtonPresunCenu3)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCheckButtonPresunCenu4)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCheckButtonPresunCenu5)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCheckButtonPresunCenu6)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCheckButtonPresunCenu7)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCheckButtonPresunCenu8)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditCenaNakupnaBezDPH)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditPriemerna)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditCenaNakupnaSDPH)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BDateEditDatZmenNakCen)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditNakCenBezS)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditNakCenSDPHS)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BSimpleButton2)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCheckEditBlok2)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCheckEditBlok3)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCheckEditBlok4)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCheckEditBlok5)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCheckEditBlok6)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCheckEditBlok7)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCheckEditBlok8)
            Me.BLayoutControlPredajneCeny.Controls.Add(Me.BCalcEditDoporucenaPrirazka)
            Me.BLayoutControlPredajneCeny.Dock = System.Windows.Forms.DockStyle.Fill
            Me.BLayoutControlPredajneCeny.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemK2, Me.BLayoutControlItemK3, Me.BLayoutControlItemK4, Me.BLayoutControlItemK5, Me.BLayoutControlItemK6, Me.BLayoutControlItemK7, Me.BLayoutControlItemK8, Me.BLayoutControlItemK1})
            Me.BLayoutControlPredajneCeny.Location = New System.Drawing.Point(0, 0)
            Me.BLayoutControlPredajneCeny.Name = "BLayoutControlPredajneCeny"
            Me.BLayoutControlPredajneCeny.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1167, 130, 451, 487)
            Me.BLayoutControlPredajneCeny.OptionsFocus.AllowFocusGroups = false
            Me.BLayoutControlPredajneCeny.OptionsView.UseSkinIndents = false
            Me.BLayoutControlPredajneCeny.Root = Me.LayoutControlGroup1
            Me.BLayoutControlPredajneCeny.Size = New System.Drawing.Size(842, 477)
            Me.BLayoutControlPredajneCeny.TabIndex = 0
            Me.BLayoutControlPredajneCeny.Text = "BLayoutControl1"
            '
            'BCalcEditK3
            '
            Me.BCalcEditK3.EnterIndex = 0
            Me.BCalcEditK3.EnterStop = false
            Me.BCalcEditK3.HodnotaAutomatickyPamatat = false
            Me.BCalcEditK3.Location = New System.Drawing.Point(35, 289)
            Me.BCalcEditK3.Name = "BCalcEditK3"
            Me.BCalcEditK3.NemenitDisabledColor = false
            Me.BCalcEditK3.NezobrazovatKalkulacku = true
            Me.BCalcEditK3.NezobrazovatNulu = false
            Me.BCalcEditK3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditK3.Size = New System.Drawing.Size(772, 20)
            Me.BCalcEditK3.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditK3.TabIndex = 56
            Me.BCalcEditK3.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditK4
            '
            Me.BCalcEditK4.EnterIndex = 0
            Me.BCalcEditK4.EnterStop = false
            Me.BCalcEditK4.HodnotaAutomatickyPamatat = false
            Me.BCalcEditK4.Location = New System.Drawing.Point(35, 319)
            Me.BCalcEditK4.Name = "BCalcEditK4"
            Me.BCalcEditK4.NemenitDisabledColor = false
            Me.BCalcEditK4.NezobrazovatKalkulacku = true
            Me.BCalcEditK4.NezobrazovatNulu = false
            Me.BCalcEditK4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditK4.Size = New System.Drawing.Size(772, 20)
            Me.BCalcEditK4.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditK4.TabIndex = 55
            Me.BCalcEditK4.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditK5
            '
            Me.BCalcEditK5.EnterIndex = 0
            Me.BCalcEditK5.EnterStop = false
            Me.BCalcEditK5.HodnotaAutomatickyPamatat = false
            Me.BCalcEditK5.Location = New System.Drawing.Point(35, 349)
            Me.BCalcEditK5.Name = "BCalcEditK5"
            Me.BCalcEditK5.NemenitDisabledColor = false
            Me.BCalcEditK5.NezobrazovatKalkulacku = true
            Me.BCalcEditK5.NezobrazovatNulu = false
            Me.BCalcEditK5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditK5.Size = New System.Drawing.Size(772, 20)
            Me.BCalcEditK5.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditK5.TabIndex = 54
            Me.BCalcEditK5.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditK6
            '
            Me.BCalcEditK6.EnterIndex = 0
            Me.BCalcEditK6.EnterStop = false
            Me.BCalcEditK6.HodnotaAutomatickyPamatat = false
            Me.BCalcEditK6.Location = New System.Drawing.Point(35, 379)
            Me.BCalcEditK6.Name = "BCalcEditK6"
            Me.BCalcEditK6.NemenitDisabledColor = false
            Me.BCalcEditK6.NezobrazovatKalkulacku = true
            Me.BCalcEditK6.NezobrazovatNulu = false
            Me.BCalcEditK6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditK6.Size = New System.Drawing.Size(772, 20)
            Me.BCalcEditK6.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditK6.TabIndex = 53
            Me.BCalcEditK6.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditK7
            '
            Me.BCalcEditK7.EnterIndex = 0
            Me.BCalcEditK7.EnterStop = false
            Me.BCalcEditK7.HodnotaAutomatickyPamatat = false
            Me.BCalcEditK7.Location = New System.Drawing.Point(35, 409)
            Me.BCalcEditK7.Name = "BCalcEditK7"
            Me.BCalcEditK7.NemenitDisabledColor = false
            Me.BCalcEditK7.NezobrazovatKalkulacku = true
            Me.BCalcEditK7.NezobrazovatNulu = false
            Me.BCalcEditK7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditK7.Size = New System.Drawing.Size(772, 20)
            Me.BCalcEditK7.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditK7.TabIndex = 52
            Me.BCalcEditK7.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditK8
            '
            Me.BCalcEditK8.EnterIndex = 0
            Me.BCalcEditK8.EnterStop = false
            Me.BCalcEditK8.HodnotaAutomatickyPamatat = false
            Me.BCalcEditK8.Location = New System.Drawing.Point(35, 439)
            Me.BCalcEditK8.Name = "BCalcEditK8"
            Me.BCalcEditK8.NemenitDisabledColor = false
            Me.BCalcEditK8.NezobrazovatKalkulacku = true
            Me.BCalcEditK8.NezobrazovatNulu = false
            Me.BCalcEditK8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditK8.Size = New System.Drawing.Size(772, 20)
            Me.BCalcEditK8.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditK8.TabIndex = 51
            Me.BCalcEditK8.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditK2
            '
            Me.BCalcEditK2.EnterIndex = 0
            Me.BCalcEditK2.EnterStop = false
            Me.BCalcEditK2.HodnotaAutomatickyPamatat = false
            Me.BCalcEditK2.Location = New System.Drawing.Point(35, 259)
            Me.BCalcEditK2.Name = "BCalcEditK2"
            Me.BCalcEditK2.NemenitDisabledColor = false
            Me.BCalcEditK2.NezobrazovatKalkulacku = true
            Me.BCalcEditK2.NezobrazovatNulu = false
            Me.BCalcEditK2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditK2.Size = New System.Drawing.Size(772, 20)
            Me.BCalcEditK2.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditK2.TabIndex = 50
            Me.BCalcEditK2.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditK1
            '
            Me.BCalcEditK1.EnterIndex = 0
            Me.BCalcEditK1.EnterStop = false
            Me.BCalcEditK1.HodnotaAutomatickyPamatat = false
            Me.BCalcEditK1.Location = New System.Drawing.Point(35, 410)
            Me.BCalcEditK1.Name = "BCalcEditK1"
            Me.BCalcEditK1.NemenitDisabledColor = false
            Me.BCalcEditK1.NezobrazovatKalkulacku = true
            Me.BCalcEditK1.NezobrazovatNulu = false
            Me.BCalcEditK1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditK1.Size = New System.Drawing.Size(772, 20)
            Me.BCalcEditK1.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditK1.TabIndex = 49
            Me.BCalcEditK1.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditCenaNakupnaSDPHSON
            '
            Me.BCalcEditCenaNakupnaSDPHSON.EnterIndex = 0
            Me.BCalcEditCenaNakupnaSDPHSON.EnterStop = false
            Me.BCalcEditCenaNakupnaSDPHSON.HodnotaAutomatickyPamatat = false
            Me.BCalcEditCenaNakupnaSDPHSON.Location = New System.Drawing.Point(304, 109)
            Me.BCalcEditCenaNakupnaSDPHSON.Margin = New System.Windows.Forms.Padding(2)
            Me.BCalcEditCenaNakupnaSDPHSON.Name = "BCalcEditCenaNakupnaSDPHSON"
            Me.BCalcEditCenaNakupnaSDPHSON.NemenitDisabledColor = false
            Me.BCalcEditCenaNakupnaSDPHSON.NezobrazovatKalkulacku = true
            Me.BCalcEditCenaNakupnaSDPHSON.NezobrazovatNulu = false
            Me.BCalcEditCenaNakupnaSDPHSON.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditCenaNakupnaSDPHSON.Size = New System.Drawing.Size(82, 20)
            Me.BCalcEditCenaNakupnaSDPHSON.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditCenaNakupnaSDPHSON.TabIndex = 48
            Me.BCalcEditCenaNakupnaSDPHSON.Tag = "10"
            Me.BCalcEditCenaNakupnaSDPHSON.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditCenaNakupCm
            '
            Me.BCalcEditCenaNakupCm.EnterIndex = 0
            Me.BCalcEditCenaNakupCm.EnterStop = false
            Me.BCalcEditCenaNakupCm.HodnotaAutomatickyPamatat = false
            Me.BCalcEditCenaNakupCm.Location = New System.Drawing.Point(214, 133)
            Me.BCalcEditCenaNakupCm.Margin = New System.Windows.Forms.Padding(2)
            Me.BCalcEditCenaNakupCm.Name = "BCalcEditCenaNakupCm"
            Me.BCalcEditCenaNakupCm.NezobrazovatKalkulacku = true
            Me.BCalcEditCenaNakupCm.NezobrazovatNulu = true
            Me.BCalcEditCenaNakupCm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditCenaNakupCm.Size = New System.Drawing.Size(80, 20)
            Me.BCalcEditCenaNakupCm.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditCenaNakupCm.TabIndex = 57
            Me.BCalcEditCenaNakupCm.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditCenaNakupnaBezDPHSON
            '
            Me.BCalcEditCenaNakupnaBezDPHSON.EnterIndex = 0
            Me.BCalcEditCenaNakupnaBezDPHSON.EnterMoveNextControl = true
            Me.BCalcEditCenaNakupnaBezDPHSON.EnterStop = false
            Me.BCalcEditCenaNakupnaBezDPHSON.HodnotaAutomatickyPamatat = false
            Me.BCalcEditCenaNakupnaBezDPHSON.Location = New System.Drawing.Point(214, 109)
            Me.BCalcEditCenaNakupnaBezDPHSON.Margin = New System.Windows.Forms.Padding(2)
            Me.BCalcEditCenaNakupnaBezDPHSON.Name = "BCalcEditCenaNakupnaBezDPHSON"
            Me.BCalcEditCenaNakupnaBezDPHSON.NemenitDisabledColor = false
            Me.BCalcEditCenaNakupnaBezDPHSON.NezobrazovatKalkulacku = true
            Me.BCalcEditCenaNakupnaBezDPHSON.NezobrazovatNulu = false
            Me.BCalcEditCenaNakupnaBezDPHSON.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditCenaNakupnaBezDPHSON.Size = New System.Drawing.Size(80, 20)
            Me.BCalcEditCenaNakupnaBezDPHSON.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditCenaNakupnaBezDPHSON.TabIndex = 47
            Me.BCalcEditCenaNakupnaBezDPHSON.Tag = "10b"
            Me.BCalcEditCenaNakupnaBezDPHSON.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditNakupnyCennikCenaSDPH
            '
            Me.BCalcEditNakupnyCennikCenaSDPH.Enabled = false
            Me.BCalcEditNakupnyCennikCenaSDPH.EnterIndex = 0
            Me.BCalcEditNakupnyCennikCenaSDPH.EnterStop = false
            Me.BCalcEditNakupnyCennikCenaSDPH.HodnotaAutomatickyPamatat = false
            Me.BCalcEditNakupnyCennikCenaSDPH.Location = New System.Drawing.Point(304, 61)
            Me.BCalcEditNakupnyCennikCenaSDPH.Name = "BCalcEditNakupnyCennikCenaSDPH"
            Me.BCalcEditNakupnyCennikCenaSDPH.NemenitDisabledColor = false
            Me.BCalcEditNakupnyCennikCenaSDPH.NezobrazovatKalkulacku = true
            Me.BCalcEditNakupnyCennikCenaSDPH.NezobrazovatNulu = false
            Me.BCalcEditNakupnyCennikCenaSDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditNakupnyCennikCenaSDPH.Properties.DisplayFormat.FormatString = "n2"
            Me.BCalcEditNakupnyCennikCenaSDPH.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.BCalcEditNakupnyCennikCenaSDPH.Properties.Mask.EditMask = "n2"
            Me.BCalcEditNakupnyCennikCenaSDPH.Size = New System.Drawing.Size(82, 20)
            Me.BCalcEditNakupnyCennikCenaSDPH.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditNakupnyCennikCenaSDPH.TabIndex = 46
            Me.BCalcEditNakupnyCennikCenaSDPH.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditNakupnyCennikCenaBezDPH
            '
            Me.BCalcEditNakupnyCennikCenaBezDPH.Enabled = false
            Me.BCalcEditNakupnyCennikCenaBezDPH.EnterIndex = 0
            Me.BCalcEditNakupnyCennikCenaBezDPH.EnterStop = false
            Me.BCalcEditNakupnyCennikCenaBezDPH.HodnotaAutomatickyPamatat = false
            Me.BCalcEditNakupnyCennikCenaBezDPH.Location = New System.Drawing.Point(214, 61)
            Me.BCalcEditNakupnyCennikCenaBezDPH.Name = "BCalcEditNakupnyCennikCenaBezDPH"
            Me.BCalcEditNakupnyCennikCenaBezDPH.NemenitDisabledColor = false
            Me.BCalcEditNakupnyCennikCenaBezDPH.NezobrazovatKalkulacku = true
            Me.BCalcEditNakupnyCennikCenaBezDPH.NezobrazovatNulu = false
            Me.BCalcEditNakupnyCennikCenaBezDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditNakupnyCennikCenaBezDPH.Properties.DisplayFormat.FormatString = "n2"
            Me.BCalcEditNakupnyCennikCenaBezDPH.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.BCalcEditNakupnyCennikCenaBezDPH.Properties.Mask.EditMask = "n2"
            Me.BCalcEditNakupnyCennikCenaBezDPH.Size = New System.Drawing.Size(80, 20)
            Me.BCalcEditNakupnyCennikCenaBezDPH.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditNakupnyCennikCenaBezDPH.TabIndex = 45
            Me.BCalcEditNakupnyCennikCenaBezDPH.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCheckEditBlok1
            '
            Me.BCheckEditBlok1.EnterIndex = 0
            Me.BCheckEditBlok1.EnterStop = false
            Me.BCheckEditBlok1.HodnotaAutomatickyPamatat = false
            Me.BCheckEditBlok1.Location = New System.Drawing.Point(767, 196)
            Me.BCheckEditBlok1.Name = "BCheckEditBlok1"
            Me.BCheckEditBlok1.Properties.Caption = ""
            Me.BCheckEditBlok1.Size = New System.Drawing.Size(20, 20)
            Me.BCheckEditBlok1.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCheckEditBlok1.TabIndex = 44
            '
            'BCalcEditPocetMJ
            '
            Me.BCalcEditPocetMJ.EnterIndex = 0
            Me.BCalcEditPocetMJ.EnterStop = false
            Me.BCalcEditPocetMJ.HodnotaAutomatickyPamatat = false
            Me.BCalcEditPocetMJ.Location = New System.Drawing.Point(165, 437)
            Me.BCalcEditPocetMJ.Name = "BCalcEditPocetMJ"
            Me.BCalcEditPocetMJ.NemenitDisabledColor = false
            Me.BCalcEditPocetMJ.NezobrazovatKalkulacku = true
            Me.BCalcEditPocetMJ.NezobrazovatNulu = false
            Me.BCalcEditPocetMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditPocetMJ.Size = New System.Drawing.Size(43, 20)
            Me.BCalcEditPocetMJ.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditPocetMJ.TabIndex = 43
            Me.BCalcEditPocetMJ.ZobrazovatNulyZaDesCiarkou = false
            '
            'BImageComboBoxEditDruh8
            '
            Me.BImageComboBoxEditDruh8.EnterIndex = 0
            Me.BImageComboBoxEditDruh8.EnterStop = false
            Me.BImageComboBoxEditDruh8.HodnotaAutomatickyPamatat = false
            Me.BImageComboBoxEditDruh8.Location = New System.Drawing.Point(696, 378)
            Me.BImageComboBoxEditDruh8.Name = "BImageComboBoxEditDruh8"
            Me.BImageComboBoxEditDruh8.NoUpAndDown = true
            Me.BImageComboBoxEditDruh8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BImageComboBoxEditDruh8.Size = New System.Drawing.Size(61, 20)
            Me.BImageComboBoxEditDruh8.StyleController = Me.BLayoutControlPredajneCeny
            Me.BImageComboBoxEditDruh8.TabIndex = 42
            '
            'BImageComboBoxEditDruh7
            '
            Me.BImageComboBoxEditDruh7.EnterIndex = 0
            Me.BImageComboBoxEditDruh7.EnterStop = false
            Me.BImageComboBoxEditDruh7.HodnotaAutomatickyPamatat = false
            Me.BImageComboBoxEditDruh7.Location = New System.Drawing.Point(696, 352)
            Me.BImageComboBoxEditDruh7.Name = "BImageComboBoxEditDruh7"
            Me.BImageComboBoxEditDruh7.NoUpAndDown = true
            Me.BImageComboBoxEditDruh7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BImageComboBoxEditDruh7.Size = New System.Drawing.Size(61, 20)
            Me.BImageComboBoxEditDruh7.StyleController = Me.BLayoutControlPredajneCeny
            Me.BImageComboBoxEditDruh7.TabIndex = 41
            '
            'BImageComboBoxEditDruh6
            '
            Me.BImageComboBoxEditDruh6.EnterIndex = 0
            Me.BImageComboBoxEditDruh6.EnterStop = false
            Me.BImageComboBoxEditDruh6.HodnotaAutomatickyPamatat = false
            Me.BImageComboBoxEditDruh6.Location = New System.Drawing.Point(696, 326)
            Me.BImageComboBoxEditDruh6.Name = "BImageComboBoxEditDruh6"
            Me.BImageComboBoxEditDruh6.NoUpAndDown = true
            Me.BImageComboBoxEditDruh6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BImageComboBoxEditDruh6.Size = New System.Drawing.Size(61, 20)
            Me.BImageComboBoxEditDruh6.StyleController = Me.BLayoutControlPredajneCeny
            Me.BImageComboBoxEditDruh6.TabIndex = 40
            '
            'BImageComboBoxEditDruh5
            '
            Me.BImageComboBoxEditDruh5.EnterIndex = 0
            Me.BImageComboBoxEditDruh5.EnterStop = false
            Me.BImageComboBoxEditDruh5.HodnotaAutomatickyPamatat = false
            Me.BImageComboBoxEditDruh5.Location = New System.Drawing.Point(696, 300)
            Me.BImageComboBoxEditDruh5.Name = "BImageComboBoxEditDruh5"
            Me.BImageComboBoxEditDruh5.NoUpAndDown = true
            Me.BImageComboBoxEditDruh5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BImageComboBoxEditDruh5.Size = New System.Drawing.Size(61, 20)
            Me.BImageComboBoxEditDruh5.StyleController = Me.BLayoutControlPredajneCeny
            Me.BImageComboBoxEditDruh5.TabIndex = 39
            '
            'BImageComboBoxEditDruh4
            '
            Me.BImageComboBoxEditDruh4.EnterIndex = 0
            Me.BImageComboBoxEditDruh4.EnterStop = false
            Me.BImageComboBoxEditDruh4.HodnotaAutomatickyPamatat = false
            Me.BImageComboBoxEditDruh4.Location = New System.Drawing.Point(696, 274)
            Me.BImageComboBoxEditDruh4.Name = "BImageComboBoxEditDruh4"
            Me.BImageComboBoxEditDruh4.NoUpAndDown = true
            Me.BImageComboBoxEditDruh4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BImageComboBoxEditDruh4.Size = New System.Drawing.Size(61, 20)
            Me.BImageComboBoxEditDruh4.StyleController = Me.BLayoutControlPredajneCeny
            Me.BImageComboBoxEditDruh4.TabIndex = 38
            '
            'BImageComboBoxEditDruh3
            '
            Me.BImageComboBoxEditDruh3.EnterIndex = 0
            Me.BImageComboBoxEditDruh3.EnterStop = false
            Me.BImageComboBoxEditDruh3.HodnotaAutomatickyPamatat = false
            Me.BImageComboBoxEditDruh3.Location = New System.Drawing.Point(696, 248)
            Me.BImageComboBoxEditDruh3.Name = "BImageComboBoxEditDruh3"
            Me.BImageComboBoxEditDruh3.NoUpAndDown = true
            Me.BImageComboBoxEditDruh3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BImageComboBoxEditDruh3.Size = New System.Drawing.Size(61, 20)
            Me.BImageComboBoxEditDruh3.StyleController = Me.BLayoutControlPredajneCeny
            Me.BImageComboBoxEditDruh3.TabIndex = 37
            '
            'BImageComboBoxEditDruh2
            '
            Me.BImageComboBoxEditDruh2.EnterIndex = 0
            Me.BImageComboBoxEditDruh2.EnterStop = false
            Me.BImageComboBoxEditDruh2.HodnotaAutomatickyPamatat = false
            Me.BImageComboBoxEditDruh2.Location = New System.Drawing.Point(696, 222)
            Me.BImageComboBoxEditDruh2.Name = "BImageComboBoxEditDruh2"
            Me.BImageComboBoxEditDruh2.NoUpAndDown = true
            Me.BImageComboBoxEditDruh2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BImageComboBoxEditDruh2.Size = New System.Drawing.Size(61, 20)
            Me.BImageComboBoxEditDruh2.StyleController = Me.BLayoutControlPredajneCeny
            Me.BImageComboBoxEditDruh2.TabIndex = 36
            '
            'BImageComboBoxEditDruh1
            '
            Me.BImageComboBoxEditDruh1.EnterIndex = 0
            Me.BImageComboBoxEditDruh1.EnterStop = false
            Me.BImageComboBoxEditDruh1.HodnotaAutomatickyPamatat = false
            Me.BImageComboBoxEditDruh1.Location = New System.Drawing.Point(696, 196)
            Me.BImageComboBoxEditDruh1.Name = "BImageComboBoxEditDruh1"
            Me.BImageComboBoxEditDruh1.NoUpAndDown = true
            Me.BImageComboBoxEditDruh1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BImageComboBoxEditDruh1.Size = New System.Drawing.Size(61, 20)
            Me.BImageComboBoxEditDruh1.StyleController = Me.BLayoutControlPredajneCeny
            Me.BImageComboBoxEditDruh1.TabIndex = 35
            '
            'BSimpleButtonHistoria
            '
            Me.BSimpleButtonHistoria.EnterIndex = 0
            Me.BSimpleButtonHistoria.EnterMoveNextControl = true
            Me.BSimpleButtonHistoria.EnterStop = false
            Me.BSimpleButtonHistoria.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonHistoria.ImageOptions.Image"),System.Drawing.Image)
            Me.BSimpleButtonHistoria.Location = New System.Drawing.Point(604, 437)
            Me.BSimpleButtonHistoria.Margin = New System.Windows.Forms.Padding(2)
            Me.BSimpleButtonHistoria.Name = "BSimpleButtonHistoria"
            Me.BSimpleButtonHistoria.PaintDisabledAsEnabled = false
            Me.BSimpleButtonHistoria.Size = New System.Drawing.Size(203, 22)
            Me.BSimpleButtonHistoria.StyleController = Me.BLayoutControlPredajneCeny
            Me.BSimpleButtonHistoria.TabIndex = 1
            Me.BSimpleButtonHistoria.Text = "História všetkých cien"
            '
            'BLabelPrirRealna1
            '
            Me.BLabelPrirRealna1.Appearance.FontSizeDelta = -2
            Me.BLabelPrirRealna1.Appearance.Options.UseFont = true
            Me.BLabelPrirRealna1.Appearance.Options.UseTextOptions = true
            Me.BLabelPrirRealna1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BLabelPrirRealna1.FontAutoSize = false
            Me.BLabelPrirRealna1.Location = New System.Drawing.Point(65, 194)
            Me.BLabelPrirRealna1.Margin = New System.Windows.Forms.Padding(2)
            Me.BLabelPrirRealna1.Name = "BLabelPrirRealna1"
            Me.BLabelPrirRealna1.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
            Me.BLabelPrirRealna1.Size = New System.Drawing.Size(40, 18)
            Me.BLabelPrirRealna1.StyleController = Me.BLayoutControlPredajneCeny
            Me.BLabelPrirRealna1.TabIndex = 34
            Me.BLabelPrirRealna1.Text = "150,35%"
            '
            'BCheckButtonPresunCenu1
            '
            Me.BCheckButtonPresunCenu1.Appearance.Image = My.Resources.Resources.SNAP_16
            Me.BCheckButtonPresunCenu1.Appearance.Options.UseImage = true
            Me.BCheckButtonPresunCenu1.EnterIndex = 0
            Me.BCheckButtonPresunCenu1.EnterMoveNextControl = true
            Me.BCheckButtonPresunCenu1.EnterStop = false
            Me.BCheckButtonPresunCenu1.ImageOptions.Image = CType(resources.GetObject("BCheckButtonPresunCenu1.ImageOptions.Image"),System.Drawing.Image)
            Me.BCheckButtonPresunCenu1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
            Me.BCheckButtonPresunCenu1.Location = New System.Drawing.Point(110, 196)
            Me.BCheckButtonPresunCenu1.Margin = New System.Windows.Forms.Padding(2)
            Me.BCheckButtonPresunCenu1.Name = "BCheckButtonPresunCenu1"
            Me.BCheckButtonPresunCenu1.PaintDisabledAsEnabled = false
            Me.BCheckButtonPresunCenu1.Size = New System.Drawing.Size(29, 22)
            Me.BCheckButtonPresunCenu1.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCheckButtonPresunCenu1.TabIndex = 33
            Me.BCheckButtonPresunCenu1.Tag = "1"
            '
            'BDateEditPlatnostCeny1
            '
            Me.BDateEditPlatnostCeny1.EditValue = Nothing
            Me.BDateEditPlatnostCeny1.EnterIndex = 0
            Me.BDateEditPlatnostCeny1.EnterMoveNextControl = true
            Me.BDateEditPlatnostCeny1.EnterStop = false
            Me.BDateEditPlatnostCeny1.HodnotaAutomatickyPamatat = false
            Me.BDateEditPlatnostCeny1.Location = New System.Drawing.Point(397, 196)
            Me.BDateEditPlatnostCeny1.Margin = New System.Windows.Forms.Padding(2)
            Me.BDateEditPlatnostCeny1.Name = "BDateEditPlatnostCeny1"
            Me.BDateEditPlatnostCeny1.NoUpAndDown = true
            Me.BDateEditPlatnostCeny1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BDateEditPlatnostCeny1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BDateEditPlatnostCeny1.Properties.AppearanceDisabled.Options.UseForeColor = true
            Me.BDateEditPlatnostCeny1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BDateEditPlatnostCeny1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BDateEditPlatnostCeny1.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDateEditPlatnostCeny1.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
            Me.BDateEditPlatnostCeny1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Me.BDateEditPlatnostCeny1.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
            Me.BDateEditPlatnostCeny1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
            Me.BDateEditPlatnostCeny1.Properties.ShowWeekNumbers = true
            Me.BDateEditPlatnostCeny1.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.BDateEditPlatnostCeny1.Size = New System.Drawing.Size(104, 20)
            Me.BDateEditPlatnostCeny1.StyleController = Me.BLayoutControlPredajneCeny
            Me.BDateEditPlatnostCeny1.TabIndex = 23
            '
            'BCalcEditCenaSDph6
            '
            Me.BCalcEditCenaSDph6.EnterIndex = 0
            Me.BCalcEditCenaSDph6.EnterMoveNextControl = true
            Me.BCalcEditCenaSDph6.EnterStop = false
            Me.BCalcEditCenaSDph6.HodnotaAutomatickyPamatat = false
            Me.BCalcEditCenaSDph6.Location = New System.Drawing.Point(305, 326)
            Me.BCalcEditCenaSDph6.Margin = New System.Windows.Forms.Padding(2)
            Me.BCalcEditCenaSDph6.Name = "BCalcEditCenaSDph6"
            Me.BCalcEditCenaSDph6.NemenitDisabledColor = false
            Me.BCalcEditCenaSDph6.NezobrazovatKalkulacku = true
            Me.BCalcEditCenaSDph6.NezobrazovatNulu = false
            Me.BCalcEditCenaSDph6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BCalcEditCenaSDph6.Properties.AppearanceDisabled.Options.UseForeColor = true
            Me.BCalcEditCenaSDph6.Size = New System.Drawing.Size(82, 20)
            Me.BCalcEditCenaSDph6.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditCenaSDph6.TabIndex = 20
            Me.BCalcEditCenaSDph6.Tag = "6"
            Me.BCalcEditCenaSDph6.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditCenaBezDph6
            '
            Me.BCalcEditCenaBezDph6.EnterIndex = 0
            Me.BCalcEditCenaBezDph6.EnterMoveNextControl = true
            Me.BCalcEditCenaBezDph6.EnterStop = false
            Me.BCalcEditCenaBezDph6.HodnotaAutomatickyPamatat = false
            Me.BCalcEditCenaBezDph6.Location = New System.Drawing.Point(214, 326)
            Me.BCalcEditCenaBezDph6.Margin = New System.Windows.Forms.Padding(2)
            Me.BCalcEditCenaBezDph6.Name = "BCalcEditCenaBezDph6"
            Me.BCalcEditCenaBezDph6.NemenitDisabledColor = false
            Me.BCalcEditCenaBezDph6.NezobrazovatKalkulacku = true
            Me.BCalcEditCenaBezDph6.NezobrazovatNulu = false
            Me.BCalcEditCenaBezDph6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BCalcEditCenaBezDph6.Properties.AppearanceDisabled.Options.UseForeColor = true
            Me.BCalcEditCenaBezDph6.Size = New System.Drawing.Size(81, 20)
            Me.BCalcEditCenaBezDph6.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditCenaBezDph6.TabIndex = 20
            Me.BCalcEditCenaBezDph6.Tag = "6B"
            Me.BCalcEditCenaBezDph6.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditCenaSDph5
            '
            Me.BCalcEditCenaSDph5.EnterIndex = 0
            Me.BCalcEditCenaSDph5.EnterMoveNextControl = true
            Me.BCalcEditCenaSDph5.EnterStop = false
            Me.BCalcEditCenaSDph5.HodnotaAutomatickyPamatat = false
            Me.BCalcEditCenaSDph5.Location = New System.Drawing.Point(305, 300)
            Me.BCalcEditCenaSDph5.Margin = New System.Windows.Forms.Padding(2)
            Me.BCalcEditCenaSDph5.Name = "BCalcEditCenaSDph5"
            Me.BCalcEditCenaSDph5.NemenitDisabledColor = false
            Me.BCalcEditCenaSDph5.NezobrazovatKalkulacku = true
            Me.BCalcEditCenaSDph5.NezobrazovatNulu = false
            Me.BCalcEditCenaSDph5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BCalcEditCenaSDph5.Properties.AppearanceDisabled.Options.UseForeColor = true
            Me.BCalcEditCenaSDph5.Size = New System.Drawing.Size(82, 20)
            Me.BCalcEditCenaSDph5.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditCenaSDph5.TabIndex = 20
            Me.BCalcEditCenaSDph5.Tag = "5"
            Me.BCalcEditCenaSDph5.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditCenaBezDph5
            '
            Me.BCalcEditCenaBezDph5.EnterIndex = 0
            Me.BCalcEditCenaBezDph5.EnterMoveNextControl = true
            Me.BCalcEditCenaBezDph5.EnterStop = false
            Me.BCalcEditCenaBezDph5.HodnotaAutomatickyPamatat = false
            Me.BCalcEditCenaBezDph5.Location = New System.Drawing.Point(214, 300)
            Me.BCalcEditCenaBezDph5.Margin = New System.Windows.Forms.Padding(2)
            Me.BCalcEditCenaBezDph5.Name = "BCalcEditCenaBezDph5"
            Me.BCalcEditCenaBezDph5.NemenitDisabledColor = false
            Me.BCalcEditCenaBezDph5.NezobrazovatKalkulacku = true
            Me.BCalcEditCenaBezDph5.NezobrazovatNulu = false
            Me.BCalcEditCenaBezDph5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BCalcEditCenaBezDph5.Properties.AppearanceDisabled.Options.UseForeColor = true
            Me.BCalcEditCenaBezDph5.Size = New System.Drawing.Size(81, 20)
            Me.BCalcEditCenaBezDph5.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditCenaBezDph5.TabIndex = 20
            Me.BCalcEditCenaBezDph5.Tag = "5B"
            Me.BCalcEditCenaBezDph5.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditCenaSDph4
            '
            Me.BCalcEditCenaSDph4.EnterIndex = 0
            Me.BCalcEditCenaSDph4.EnterMoveNextControl = true
            Me.BCalcEditCenaSDph4.EnterStop = false
            Me.BCalcEditCenaSDph4.HodnotaAutomatickyPamatat = false
            Me.BCalcEditCenaSDph4.Location = New System.Drawing.Point(305, 274)
            Me.BCalcEditCenaSDph4.Margin = New System.Windows.Forms.Padding(2)
            Me.BCalcEditCenaSDph4.Name = "BCalcEditCenaSDph4"
            Me.BCalcEditCenaSDph4.NemenitDisabledColor = false
            Me.BCalcEditCenaSDph4.NezobrazovatKalkulacku = true
            Me.BCalcEditCenaSDph4.NezobrazovatNulu = false
            Me.BCalcEditCenaSDph4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BCalcEditCenaSDph4.Properties.AppearanceDisabled.Options.UseForeColor = true
            Me.BCalcEditCenaSDph4.Size = New System.Drawing.Size(82, 20)
            Me.BCalcEditCenaSDph4.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditCenaSDph4.TabIndex = 21
            Me.BCalcEditCenaSDph4.Tag = "4"
            Me.BCalcEditCenaSDph4.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditCenaBezDph4
            '
            Me.BCalcEditCenaBezDph4.EnterIndex = 0
            Me.BCalcEditCenaBezDph4.EnterMoveNextControl = true
            Me.BCalcEditCenaBezDph4.EnterStop = false
            Me.BCalcEditCenaBezDph4.HodnotaAutomatickyPamatat = false
            Me.BCalcEditCenaBezDph4.Location = New System.Drawing.Point(214, 274)
            Me.BCalcEditCenaBezDph4.Margin = New System.Windows.Forms.Padding(2)
            Me.BCalcEditCenaBezDph4.Name = "BCalcEditCenaBezDph4"
            Me.BCalcEditCenaBezDph4.NemenitDisabledColor = false
            Me.BCalcEditCenaBezDph4.NezobrazovatKalkulacku = true
            Me.BCalcEditCenaBezDph4.NezobrazovatNulu = false
            Me.BCalcEditCenaBezDph4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BCalcEditCenaBezDph4.Properties.AppearanceDisabled.Options.UseForeColor = true
            Me.BCalcEditCenaBezDph4.Size = New System.Drawing.Size(81, 20)
            Me.BCalcEditCenaBezDph4.StyleController = Me.BLayoutControlPredajneCeny
            Me.BCalcEditCenaBezDph4.TabIndex = 20
            Me.BCalcEditCenaBezDph4.Tag = "4B"
            Me.BCalcEditCenaBezDph4.ZobrazovatNulyZaDesCiarkou = false
            '
            'BCalcEditCenaSDph3
            '
            Me.BCalcEditCenaSDph3.EnterIndex = 0
            Me.BCalcEditCenaSDph3.EnterMoveNextControl = true
            Me.BCalcEditCenaSDph3.EnterStop = false
            Me.BCalcEditCenaSDph3.HodnotaAutomatickyPamatat = false
            Me.BCalcEditCenaSDph3.Location = New System.Drawing.Point(305, 248)
        End Sub

    End Class
End Namespace
