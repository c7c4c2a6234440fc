<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parLicKey
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parLicKey))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.TextEditIcoVlastnik = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLinkLabelOrga = New ObneDor.Fw.Win.bLinkLabel()
        Me.BSimpleButtonNacitajLic = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonInfo = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditAK = New ObneDor.Fw.Win.bTextEdit()
        Me.BMemoEdit1 = New ObneDor.Fw.Win.bMemoEdit()
        Me.BSimpleButtonZadajAK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonAKMail = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSpinEditPocDni = New ObneDor.Fw.Win.bSpinEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.TextEditIcoVlastnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.TextEditIcoVlastnik)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelOrga)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNacitajLic)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonInfo)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAK)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZadajAK)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonAKMail)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocDni)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'TextEditIcoVlastnik
        '
        Me.TextEditIcoVlastnik.EnterIndex = 0
        Me.TextEditIcoVlastnik.EnterStop = False
        Me.TextEditIcoVlastnik.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.TextEditIcoVlastnik, "TextEditIcoVlastnik")
        Me.TextEditIcoVlastnik.Name = "TextEditIcoVlastnik"
        Me.TextEditIcoVlastnik.NoUpAndDown = True
        Me.TextEditIcoVlastnik.ReadOnlyKeepNormalColors = True
        Me.TextEditIcoVlastnik.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BLinkLabelOrga
        '
        Me.BLinkLabelOrga.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelOrga, "BLinkLabelOrga")
        Me.BLinkLabelOrga.Name = "BLinkLabelOrga"
        '
        'BSimpleButtonNacitajLic
        '
        Me.BSimpleButtonNacitajLic.EnterIndex = 0
        Me.BSimpleButtonNacitajLic.EnterMoveNextControl = False
        Me.BSimpleButtonNacitajLic.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonNacitajLic, "BSimpleButtonNacitajLic")
        Me.BSimpleButtonNacitajLic.Name = "BSimpleButtonNacitajLic"
        Me.BSimpleButtonNacitajLic.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNacitajLic.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonInfo
        '
        Me.BSimpleButtonInfo.EnterIndex = 0
        Me.BSimpleButtonInfo.EnterMoveNextControl = False
        Me.BSimpleButtonInfo.EnterStop = False
        Me.BSimpleButtonInfo.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonInfo.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonInfo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButtonInfo, "BSimpleButtonInfo")
        Me.BSimpleButtonInfo.Name = "BSimpleButtonInfo"
        Me.BSimpleButtonInfo.PaintDisabledAsEnabled = False
        Me.BSimpleButtonInfo.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'BTextEditAK
        '
        Me.BTextEditAK.EnterIndex = 0
        Me.BTextEditAK.EnterMoveNextControl = True
        Me.BTextEditAK.EnterStop = False
        Me.BTextEditAK.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditAK, "BTextEditAK")
        Me.BTextEditAK.Name = "BTextEditAK"
        Me.BTextEditAK.NoUpAndDown = True
        Me.BTextEditAK.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditAK.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditAK.Properties.ReadOnly = True
        Me.BTextEditAK.ReadOnlyKeepNormalColors = True
        Me.BTextEditAK.StyleController = Me.BLayoutControl1
        '
        'BMemoEdit1
        '
        resources.ApplyResources(Me.BMemoEdit1, "BMemoEdit1")
        Me.BMemoEdit1.Name = "BMemoEdit1"
        Me.BMemoEdit1.NoUpAndDown = False
        Me.BMemoEdit1.Properties.Appearance.Font = CType(resources.GetObject("BMemoEdit1.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BMemoEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.BMemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.BMemoEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.BMemoEdit1.Properties.ReadOnly = True
        Me.BMemoEdit1.StyleController = Me.BLayoutControl1
        Me.BMemoEdit1.TabStop = False
        '
        'BSimpleButtonZadajAK
        '
        Me.BSimpleButtonZadajAK.EnterIndex = 0
        Me.BSimpleButtonZadajAK.EnterMoveNextControl = False
        Me.BSimpleButtonZadajAK.EnterStop = False
        Me.BSimpleButtonZadajAK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZadajAK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZadajAK.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonZadajAK, "BSimpleButtonZadajAK")
        Me.BSimpleButtonZadajAK.Name = "BSimpleButtonZadajAK"
        Me.BSimpleButtonZadajAK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZadajAK.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonAKMail
        '
        Me.BSimpleButtonAKMail.EnterIndex = 0
        Me.BSimpleButtonAKMail.EnterMoveNextControl = False
        Me.BSimpleButtonAKMail.EnterStop = False
        Me.BSimpleButtonAKMail.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonAKMail.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonAKMail.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonAKMail, "BSimpleButtonAKMail")
        Me.BSimpleButtonAKMail.Name = "BSimpleButtonAKMail"
        Me.BSimpleButtonAKMail.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAKMail.StyleController = Me.BLayoutControl1
        '
        'BSpinEditPocDni
        '
        resources.ApplyResources(Me.BSpinEditPocDni, "BSpinEditPocDni")
        Me.BSpinEditPocDni.EnterMoveNextControl = True
        Me.BSpinEditPocDni.Name = "BSpinEditPocDni"
        Me.BSpinEditPocDni.NoUpAndDown = True
        Me.BSpinEditPocDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPocDni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPocDni.Properties.ReadOnly = True
        Me.BSpinEditPocDni.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem2, Me.LayoutControlItem2, Me.EmptySpaceItem4, Me.LayoutControlItem42})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(756, 443)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem9, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.EmptySpaceItem11, Me.EmptySpaceItem1, Me.LayoutControlItem15, Me.EmptySpaceItem3, Me.LayoutControlItem13})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(756, 291)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditAK
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(36, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(476, 32)
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSpinEditPocDni
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(512, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(238, 32)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(65, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonInfo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BMemoEdit1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(512, 140)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonNacitajLic
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(512, 32)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(238, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem11, "EmptySpaceItem11")
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(512, 64)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(238, 108)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(512, 172)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(238, 92)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BSimpleButtonAKMail
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(210, 172)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(302, 46)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 172)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(210, 92)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BSimpleButtonZadajAK
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(210, 218)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(302, 46)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLinkLabelOrga
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(312, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(606, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(150, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 411)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(234, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(234, 411)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(522, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 323)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(756, 88)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.TextEditIcoVlastnik
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.Location = New System.Drawing.Point(312, 0)
        Me.LayoutControlItem42.MaxSize = New System.Drawing.Size(294, 0)
        Me.LayoutControlItem42.MinSize = New System.Drawing.Size(294, 30)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(294, 32)
        Me.LayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem42.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(178, 13)
        Me.LayoutControlItem42.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(230, 60)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(273, 30)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'parLicKey
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parLicKey"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.TextEditIcoVlastnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSpinEditPocDni As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonAKMail As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZadajAK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEdit1 As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditAK As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonInfo As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonNacitajLic As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLinkLabelOrga As ObneDor.Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents TextEditIcoVlastnik As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem42 As ObneDor.Fw.Win.bLayoutControlItem
End Class
