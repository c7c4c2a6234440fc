Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelZlavyCelkomP
    Inherits ObneDor.Fw.Win.bPanelData

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SimpleLabelCena1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditZalav3Hodn = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZalav2Hodn = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZalav1Hodn = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit1Celkom = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LabelZlava = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemHotnota = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelZlava1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlZakladZnizena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelZlava2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlDphZnizena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelZlava3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlCelkomZnizena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelZlava4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlDphZnizena1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.SimpleLabelCena1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditZalav3Hodn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZalav2Hodn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZalav1Hodn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEdit1Celkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelZlava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemHotnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelZlava1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlZakladZnizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelZlava2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlDphZnizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelZlava3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlCelkomZnizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelZlava4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlDphZnizena1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleLabelCena1
        '
        Me.SimpleLabelCena1.AllowHotTrack = False
        Me.SimpleLabelCena1.CustomizationFormText = "Cena 1"
        Me.SimpleLabelCena1.Location = New System.Drawing.Point(0, 26)
        Me.SimpleLabelCena1.Name = "SimpleLabelCena1"
        Me.SimpleLabelCena1.Size = New System.Drawing.Size(99, 32)
        Me.SimpleLabelCena1.Text = "Cena 1"
        Me.SimpleLabelCena1.TextSize = New System.Drawing.Size(61, 16)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.CustomizationFormText = "Cena 1"
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 26)
        Me.SimpleLabelItem1.Name = "SimpleLabelCena1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(99, 32)
        Me.SimpleLabelItem1.Text = "Cena 1"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(61, 16)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZalav3Hodn)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZalav2Hodn)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZalav1Hodn)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEdit1Celkom)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(765, 524, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(306, 205)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditZalav3Hodn
        '
        Me.BCalcEditZalav3Hodn.EnterIndex = 0
        Me.BCalcEditZalav3Hodn.EnterMoveNextControl = True
        Me.BCalcEditZalav3Hodn.EnterStop = False
        Me.BCalcEditZalav3Hodn.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZalav3Hodn.Location = New System.Drawing.Point(127, 98)
        Me.BCalcEditZalav3Hodn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditZalav3Hodn.Name = "BCalcEditZalav3Hodn"
        Me.BCalcEditZalav3Hodn.NemenitDisabledColor = True
        Me.BCalcEditZalav3Hodn.NezobrazovatKalkulacku = True
        Me.BCalcEditZalav3Hodn.NezobrazovatNulu = True
        Me.BCalcEditZalav3Hodn.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditZalav3Hodn.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditZalav3Hodn.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditZalav3Hodn.StyleController = Me.BLayoutControl1
        Me.BCalcEditZalav3Hodn.TabIndex = 20
        Me.BCalcEditZalav3Hodn.TabStop = False
        Me.BCalcEditZalav3Hodn.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZalav2Hodn
        '
        Me.BCalcEditZalav2Hodn.EnterIndex = 0
        Me.BCalcEditZalav2Hodn.EnterMoveNextControl = True
        Me.BCalcEditZalav2Hodn.EnterStop = False
        Me.BCalcEditZalav2Hodn.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZalav2Hodn.Location = New System.Drawing.Point(127, 66)
        Me.BCalcEditZalav2Hodn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditZalav2Hodn.Name = "BCalcEditZalav2Hodn"
        Me.BCalcEditZalav2Hodn.NemenitDisabledColor = True
        Me.BCalcEditZalav2Hodn.NezobrazovatKalkulacku = True
        Me.BCalcEditZalav2Hodn.NezobrazovatNulu = True
        Me.BCalcEditZalav2Hodn.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditZalav2Hodn.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditZalav2Hodn.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditZalav2Hodn.StyleController = Me.BLayoutControl1
        Me.BCalcEditZalav2Hodn.TabIndex = 19
        Me.BCalcEditZalav2Hodn.TabStop = False
        Me.BCalcEditZalav2Hodn.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZalav1Hodn
        '
        Me.BCalcEditZalav1Hodn.EnterIndex = 0
        Me.BCalcEditZalav1Hodn.EnterMoveNextControl = True
        Me.BCalcEditZalav1Hodn.EnterStop = False
        Me.BCalcEditZalav1Hodn.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZalav1Hodn.Location = New System.Drawing.Point(127, 34)
        Me.BCalcEditZalav1Hodn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEditZalav1Hodn.Name = "BCalcEditZalav1Hodn"
        Me.BCalcEditZalav1Hodn.NemenitDisabledColor = True
        Me.BCalcEditZalav1Hodn.NezobrazovatKalkulacku = True
        Me.BCalcEditZalav1Hodn.NezobrazovatNulu = True
        Me.BCalcEditZalav1Hodn.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditZalav1Hodn.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditZalav1Hodn.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditZalav1Hodn.StyleController = Me.BLayoutControl1
        Me.BCalcEditZalav1Hodn.TabIndex = 19
        Me.BCalcEditZalav1Hodn.TabStop = False
        Me.BCalcEditZalav1Hodn.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEdit1Celkom
        '
        Me.BCalcEdit1Celkom.EnterIndex = 0
        Me.BCalcEdit1Celkom.EnterMoveNextControl = True
        Me.BCalcEdit1Celkom.EnterStop = False
        Me.BCalcEdit1Celkom.HodnotaAutomatickyPamatat = False
        Me.BCalcEdit1Celkom.Location = New System.Drawing.Point(127, 130)
        Me.BCalcEdit1Celkom.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCalcEdit1Celkom.Name = "BCalcEdit1Celkom"
        Me.BCalcEdit1Celkom.NemenitDisabledColor = True
        Me.BCalcEdit1Celkom.NezobrazovatKalkulacku = True
        Me.BCalcEdit1Celkom.NezobrazovatNulu = True
        Me.BCalcEdit1Celkom.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEdit1Celkom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEdit1Celkom.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEdit1Celkom.StyleController = Me.BLayoutControl1
        Me.BCalcEdit1Celkom.TabIndex = 19
        Me.BCalcEdit1Celkom.TabStop = False
        Me.BCalcEdit1Celkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(306, 205)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LabelZlava, Me.SimpleLabelItemHotnota, Me.SimpleLabelZlava1, Me.LayoutControlZakladZnizena, Me.SimpleLabelZlava2, Me.LayoutControlDphZnizena, Me.SimpleLabelZlava3, Me.LayoutControlCelkomZnizena, Me.SimpleLabelZlava4, Me.LayoutControlDphZnizena1, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(306, 205)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LabelZlava
        '
        Me.LabelZlava.AllowHotTrack = False
        Me.LabelZlava.Location = New System.Drawing.Point(0, 0)
        Me.LabelZlava.Name = "LabelZlava"
        Me.LabelZlava.Size = New System.Drawing.Size(119, 26)
        Me.LabelZlava.Text = "Zľavy položkové"
        Me.LabelZlava.TextSize = New System.Drawing.Size(109, 13)
        '
        'SimpleLabelItemHotnota
        '
        Me.SimpleLabelItemHotnota.AllowHotTrack = False
        Me.SimpleLabelItemHotnota.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemHotnota.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItemHotnota.CustomizationFormText = "Hodnota"
        Me.SimpleLabelItemHotnota.Location = New System.Drawing.Point(119, 0)
        Me.SimpleLabelItemHotnota.MaxSize = New System.Drawing.Size(85, 26)
        Me.SimpleLabelItemHotnota.MinSize = New System.Drawing.Size(85, 26)
        Me.SimpleLabelItemHotnota.Name = "SimpleLabelItemHotnota"
        Me.SimpleLabelItemHotnota.Size = New System.Drawing.Size(85, 26)
        Me.SimpleLabelItemHotnota.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItemHotnota.Text = "Hodnota"
        Me.SimpleLabelItemHotnota.TextSize = New System.Drawing.Size(109, 13)
        '
        'SimpleLabelZlava1
        '
        Me.SimpleLabelZlava1.AllowHotTrack = False
        Me.SimpleLabelZlava1.CustomizationFormText = "Cena 1"
        Me.SimpleLabelZlava1.Location = New System.Drawing.Point(0, 26)
        Me.SimpleLabelZlava1.MaxSize = New System.Drawing.Size(111, 0)
        Me.SimpleLabelZlava1.MinSize = New System.Drawing.Size(111, 23)
        Me.SimpleLabelZlava1.Name = "SimpleLabelZlava1"
        Me.SimpleLabelZlava1.Size = New System.Drawing.Size(119, 32)
        Me.SimpleLabelZlava1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelZlava1.Text = "Individuálna zľava"
        Me.SimpleLabelZlava1.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlZakladZnizena
        '
        Me.LayoutControlZakladZnizena.Control = Me.BCalcEditZalav1Hodn
        Me.LayoutControlZakladZnizena.CustomizationFormText = "LayoutControlZakladZnizena"
        Me.LayoutControlZakladZnizena.Location = New System.Drawing.Point(119, 26)
        Me.LayoutControlZakladZnizena.MaxSize = New System.Drawing.Size(85, 32)
        Me.LayoutControlZakladZnizena.MinSize = New System.Drawing.Size(85, 32)
        Me.LayoutControlZakladZnizena.Name = "LayoutControlZakladZnizena"
        Me.LayoutControlZakladZnizena.Size = New System.Drawing.Size(85, 32)
        Me.LayoutControlZakladZnizena.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlZakladZnizena.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlZakladZnizena.TextVisible = False
        '
        'SimpleLabelZlava2
        '
        Me.SimpleLabelZlava2.AllowHotTrack = False
        Me.SimpleLabelZlava2.CustomizationFormText = "Cena 2"
        Me.SimpleLabelZlava2.Location = New System.Drawing.Point(0, 58)
        Me.SimpleLabelZlava2.MaxSize = New System.Drawing.Size(111, 0)
        Me.SimpleLabelZlava2.MinSize = New System.Drawing.Size(111, 23)
        Me.SimpleLabelZlava2.Name = "SimpleLabelZlava2"
        Me.SimpleLabelZlava2.Size = New System.Drawing.Size(119, 32)
        Me.SimpleLabelZlava2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelZlava2.Text = "Množstevná zľava"
        Me.SimpleLabelZlava2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelZlava2.TextSize = New System.Drawing.Size(112, 16)
        '
        'LayoutControlDphZnizena
        '
        Me.LayoutControlDphZnizena.Control = Me.BCalcEditZalav2Hodn
        Me.LayoutControlDphZnizena.CustomizationFormText = "LayoutControlDphZnizena"
        Me.LayoutControlDphZnizena.Location = New System.Drawing.Point(119, 58)
        Me.LayoutControlDphZnizena.MaxSize = New System.Drawing.Size(85, 32)
        Me.LayoutControlDphZnizena.MinSize = New System.Drawing.Size(85, 32)
        Me.LayoutControlDphZnizena.Name = "LayoutControlDphZnizena"
        Me.LayoutControlDphZnizena.Size = New System.Drawing.Size(85, 32)
        Me.LayoutControlDphZnizena.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlDphZnizena.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlDphZnizena.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlDphZnizena.TextToControlDistance = 0
        Me.LayoutControlDphZnizena.TextVisible = False
        '
        'SimpleLabelZlava3
        '
        Me.SimpleLabelZlava3.AllowHotTrack = False
        Me.SimpleLabelZlava3.CustomizationFormText = "Cena 3"
        Me.SimpleLabelZlava3.Location = New System.Drawing.Point(0, 90)
        Me.SimpleLabelZlava3.MaxSize = New System.Drawing.Size(111, 0)
        Me.SimpleLabelZlava3.MinSize = New System.Drawing.Size(111, 23)
        Me.SimpleLabelZlava3.Name = "SimpleLabelZlava3"
        Me.SimpleLabelZlava3.Size = New System.Drawing.Size(119, 32)
        Me.SimpleLabelZlava3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelZlava3.Text = "Tovarovo-odber.zľava"
        Me.SimpleLabelZlava3.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlCelkomZnizena
        '
        Me.LayoutControlCelkomZnizena.Control = Me.BCalcEditZalav3Hodn
        Me.LayoutControlCelkomZnizena.CustomizationFormText = "LayoutControlCelkomZnizena"
        Me.LayoutControlCelkomZnizena.Location = New System.Drawing.Point(119, 90)
        Me.LayoutControlCelkomZnizena.MaxSize = New System.Drawing.Size(85, 32)
        Me.LayoutControlCelkomZnizena.MinSize = New System.Drawing.Size(85, 32)
        Me.LayoutControlCelkomZnizena.Name = "LayoutControlCelkomZnizena"
        Me.LayoutControlCelkomZnizena.Size = New System.Drawing.Size(85, 32)
        Me.LayoutControlCelkomZnizena.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlCelkomZnizena.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlCelkomZnizena.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlCelkomZnizena.TextToControlDistance = 0
        Me.LayoutControlCelkomZnizena.TextVisible = False
        '
        'SimpleLabelZlava4
        '
        Me.SimpleLabelZlava4.AllowHotTrack = False
        Me.SimpleLabelZlava4.Location = New System.Drawing.Point(0, 122)
        Me.SimpleLabelZlava4.MinSize = New System.Drawing.Size(51, 23)
        Me.SimpleLabelZlava4.Name = "SimpleLabelZlava4"
        Me.SimpleLabelZlava4.Size = New System.Drawing.Size(119, 32)
        Me.SimpleLabelZlava4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelZlava4.Text = "Celkom"
        Me.SimpleLabelZlava4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelZlava4.TextSize = New System.Drawing.Size(112, 16)
        '
        'LayoutControlDphZnizena1
        '
        Me.LayoutControlDphZnizena1.Control = Me.BCalcEdit1Celkom
        Me.LayoutControlDphZnizena1.CustomizationFormText = "LayoutControlDphZnizena"
        Me.LayoutControlDphZnizena1.Location = New System.Drawing.Point(119, 122)
        Me.LayoutControlDphZnizena1.MaxSize = New System.Drawing.Size(85, 32)
        Me.LayoutControlDphZnizena1.MinSize = New System.Drawing.Size(85, 32)
        Me.LayoutControlDphZnizena1.Name = "LayoutControlDphZnizena1"
        Me.LayoutControlDphZnizena1.Size = New System.Drawing.Size(85, 32)
        Me.LayoutControlDphZnizena1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlDphZnizena1.Text = "LayoutControlDphZnizena"
        Me.LayoutControlDphZnizena1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlDphZnizena1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlDphZnizena1.TextToControlDistance = 0
        Me.LayoutControlDphZnizena1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 154)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(204, 45)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(204, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(96, 199)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'uPanelZlavyCelkomP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "uPanelZlavyCelkomP"
        Me.Size = New System.Drawing.Size(306, 205)
        CType(Me.SimpleLabelCena1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditZalav3Hodn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZalav2Hodn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZalav1Hodn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit1Celkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelZlava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemHotnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelZlava1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlZakladZnizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelZlava2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlDphZnizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelZlava3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlCelkomZnizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelZlava4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlDphZnizena1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditZalav1Hodn As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlZakladZnizena As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelCena1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditZalav2Hodn As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlDphZnizena As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZalav3Hodn As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlCelkomZnizena As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelZlava1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelZlava2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelZlava3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemHotnota As DevExpress.XtraLayout.SimpleLabelItem
    Public WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelZlava4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEdit1Celkom As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlDphZnizena1 As Fw.Win.bLayoutControlItem
    Public WithEvents LabelZlava As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
