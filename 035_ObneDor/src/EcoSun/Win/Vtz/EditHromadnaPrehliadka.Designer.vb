Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditHromadnaPrehliadka
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Form Designer
    'It can be modified using the Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonUnlock = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonHromadnaRS = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditCisloReviznejSpravy = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditSchopne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditDokoncena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoDruhPrehliadky = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemReviznaSprava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUnlock = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditCisloReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSchopne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDokoncena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemReviznaSprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUnlock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 410)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(750, 42)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonUnlock)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonHromadnaRS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloReviznejSpravy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSchopne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDokoncena)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(750, 379)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonUnlock
        '
        Me.BSimpleButtonUnlock.Image = Global.ObneDor.My.Resources.Resources.contract_unlock
        Me.BSimpleButtonUnlock.Location = New System.Drawing.Point(567, 123)
        Me.BSimpleButtonUnlock.Name = "BSimpleButtonUnlock"
        Me.BSimpleButtonUnlock.Size = New System.Drawing.Size(178, 22)
        Me.BSimpleButtonUnlock.StyleController = Me.BLayoutControl1
        ToolTipTitleItem1.Text = "Odomknúť revíznu správu"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Odomkne revíznu správu a sprístupní ju na editáciu"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BSimpleButtonUnlock.SuperTip = SuperToolTip1
        Me.BSimpleButtonUnlock.TabIndex = 10
        Me.BSimpleButtonUnlock.Text = "Odomknúť RS"
        '
        'BSimpleButtonHromadnaRS
        '
        Me.BSimpleButtonHromadnaRS.Image = Global.ObneDor.My.Resources.Resources.contract
        Me.BSimpleButtonHromadnaRS.Location = New System.Drawing.Point(380, 123)
        Me.BSimpleButtonHromadnaRS.Name = "BSimpleButtonHromadnaRS"
        Me.BSimpleButtonHromadnaRS.Size = New System.Drawing.Size(177, 22)
        Me.BSimpleButtonHromadnaRS.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonHromadnaRS.TabIndex = 9
        Me.BSimpleButtonHromadnaRS.Text = "Hromadná revízna správa"
        '
        'BTextEditCisloReviznejSpravy
        '
        Me.BTextEditCisloReviznejSpravy.EnterMoveNextControl = True
        Me.BTextEditCisloReviznejSpravy.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloReviznejSpravy.Location = New System.Drawing.Point(93, 123)
        Me.BTextEditCisloReviznejSpravy.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloReviznejSpravy.Name = "BTextEditCisloReviznejSpravy"
        Me.BTextEditCisloReviznejSpravy.NoUpAndDown = True
        Me.BTextEditCisloReviznejSpravy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloReviznejSpravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloReviznejSpravy.Size = New System.Drawing.Size(277, 20)
        Me.BTextEditCisloReviznejSpravy.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloReviznejSpravy.TabIndex = 8
        '
        'BCheckEditSchopne
        '
        Me.BCheckEditSchopne.EnterMoveNextControl = True
        Me.BCheckEditSchopne.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSchopne.Location = New System.Drawing.Point(5, 65)
        Me.BCheckEditSchopne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSchopne.Name = "BCheckEditSchopne"
        Me.BCheckEditSchopne.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BCheckEditSchopne.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.BCheckEditSchopne.Properties.Appearance.Options.UseFont = True
        Me.BCheckEditSchopne.Properties.Appearance.Options.UseForeColor = True
        Me.BCheckEditSchopne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditSchopne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditSchopne.Properties.Caption = "Zariadenie vyhovuje prevádzke"
        Me.BCheckEditSchopne.Size = New System.Drawing.Size(740, 19)
        Me.BCheckEditSchopne.StyleController = Me.BLayoutControl1
        Me.BCheckEditSchopne.TabIndex = 7
        '
        'BCheckEditDokoncena
        '
        Me.BCheckEditDokoncena.EnterMoveNextControl = True
        Me.BCheckEditDokoncena.HodnotaAutomatickyPamatat = False
        Me.BCheckEditDokoncena.Location = New System.Drawing.Point(5, 94)
        Me.BCheckEditDokoncena.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDokoncena.Name = "BCheckEditDokoncena"
        Me.BCheckEditDokoncena.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BCheckEditDokoncena.Properties.Appearance.Options.UseFont = True
        Me.BCheckEditDokoncena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDokoncena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDokoncena.Properties.Caption = "Prehliadka vykonaná"
        Me.BCheckEditDokoncena.Size = New System.Drawing.Size(740, 19)
        Me.BCheckEditDokoncena.StyleController = Me.BLayoutControl1
        Me.BCheckEditDokoncena.TabIndex = 6
        '
        'BLookUpEditXnoDruhPrehliadky
        '
        Me.BLookUpEditXnoDruhPrehliadky.DetailMember = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhPrehliadky.Funkcie = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhPrehliadky.Location = New System.Drawing.Point(93, 35)
        Me.BLookUpEditXnoDruhPrehliadky.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhPrehliadky.Name = "BLookUpEditXnoDruhPrehliadky"
        Me.BLookUpEditXnoDruhPrehliadky.NoUpAndDown = True
        Me.BLookUpEditXnoDruhPrehliadky.ParentObject = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhPrehliadky.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoDruhPrehliadky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhPrehliadky.Properties.NullText = "-"
        Me.BLookUpEditXnoDruhPrehliadky.Size = New System.Drawing.Size(223, 20)
        Me.BLookUpEditXnoDruhPrehliadky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhPrehliadky.TabIndex = 5
        Me.BLookUpEditXnoDruhPrehliadky.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(93, 5)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatum.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.Size = New System.Drawing.Size(106, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 4
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem3, Me.LayoutControlItemReviznaSprava, Me.LayoutControlItemUnlock, Me.LayoutControlItem3})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(750, 379)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatum
        Me.LayoutControlItem1.CustomizationFormText = "Dátum prehliadky"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(204, 30)
        Me.LayoutControlItem1.Text = "Dátum prehliadky"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoDruhPrehliadky
        Me.LayoutControlItem2.CustomizationFormText = "Druh prehliadky"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(321, 30)
        Me.LayoutControlItem2.Text = "Druh prehliadky"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(83, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(204, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(546, 30)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(321, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(429, 30)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditSchopne
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(750, 29)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditCisloReviznejSpravy
        Me.LayoutControlItem5.CustomizationFormText = "Číslo rev. správy"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 118)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(375, 261)
        Me.LayoutControlItem5.Text = "Číslo rev. správy"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(83, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(562, 150)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(188, 229)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemReviznaSprava
        '
        Me.LayoutControlItemReviznaSprava.Control = Me.BSimpleButtonHromadnaRS
        Me.LayoutControlItemReviznaSprava.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItemReviznaSprava.Location = New System.Drawing.Point(375, 118)
        Me.LayoutControlItemReviznaSprava.Name = "LayoutControlItemReviznaSprava"
        Me.LayoutControlItemReviznaSprava.Size = New System.Drawing.Size(187, 261)
        Me.LayoutControlItemReviznaSprava.Text = "LayoutControlItemReviznaSprava"
        Me.LayoutControlItemReviznaSprava.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemReviznaSprava.TextVisible = False
        '
        'LayoutControlItemUnlock
        '
        Me.LayoutControlItemUnlock.Control = Me.BSimpleButtonUnlock
        Me.LayoutControlItemUnlock.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItemUnlock.Location = New System.Drawing.Point(562, 118)
        Me.LayoutControlItemUnlock.Name = "LayoutControlItemUnlock"
        Me.LayoutControlItemUnlock.Size = New System.Drawing.Size(188, 32)
        Me.LayoutControlItemUnlock.Text = "LayoutControlItemUnlock"
        Me.LayoutControlItemUnlock.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemUnlock.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditDokoncena
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(750, 29)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EditHromadnaPrehliadka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(750, 452)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditHromadnaPrehliadka"
        Me.Text = "Hromadná prehliadka"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditCisloReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSchopne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDokoncena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemReviznaSprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUnlock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhPrehliadky As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDokoncena As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditSchopne As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloReviznejSpravy As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonUnlock As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonHromadnaRS As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemReviznaSprava As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUnlock As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
