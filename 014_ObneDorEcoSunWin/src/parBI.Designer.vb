<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parBI
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parBI))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditExcelRezim14oprava = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditExcelRezim14novy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDropDownButton1 = New ObneDor.Fw.Win.bDropDownButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BComboBoxEditSQL = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layDriver = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layExcelOprava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditZhodaSqlPripojenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditExcelRezim14oprava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExcelRezim14novy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditSQL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDriver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExcelOprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZhodaSqlPripojenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZhodaSqlPripojenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditExcelRezim14oprava)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditExcelRezim14novy)
        Me.BLayoutControl1.Controls.Add(Me.BDropDownButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditSQL)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(526, 178, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditExcelRezim14oprava
        '
        Me.BCheckEditExcelRezim14oprava.EnterIndex = 0
        Me.BCheckEditExcelRezim14oprava.EnterStop = False
        Me.BCheckEditExcelRezim14oprava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditExcelRezim14oprava, "BCheckEditExcelRezim14oprava")
        Me.BCheckEditExcelRezim14oprava.Name = "BCheckEditExcelRezim14oprava"
        Me.BCheckEditExcelRezim14oprava.Properties.Caption = resources.GetString("BCheckEditExcelRezim14oprava.Properties.Caption")
        Me.BCheckEditExcelRezim14oprava.StyleController = Me.BLayoutControl1
        '
        'BCheckEditExcelRezim14novy
        '
        Me.BCheckEditExcelRezim14novy.EnterIndex = 0
        Me.BCheckEditExcelRezim14novy.EnterStop = False
        Me.BCheckEditExcelRezim14novy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditExcelRezim14novy, "BCheckEditExcelRezim14novy")
        Me.BCheckEditExcelRezim14novy.Name = "BCheckEditExcelRezim14novy"
        Me.BCheckEditExcelRezim14novy.Properties.Caption = resources.GetString("BCheckEditExcelRezim14novy.Properties.Caption")
        Me.BCheckEditExcelRezim14novy.StyleController = Me.BLayoutControl1
        '
        'BDropDownButton1
        '
        Me.BDropDownButton1.ImageOptions.Image = My.Resources.Resources.certificate_ok2
        resources.ApplyResources(Me.BDropDownButton1, "BDropDownButton1")
        Me.BDropDownButton1.Name = "BDropDownButton1"
        Me.BDropDownButton1.StyleController = Me.BLayoutControl1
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
        'BComboBoxEditSQL
        '
        Me.BComboBoxEditSQL.EnterIndex = 0
        Me.BComboBoxEditSQL.EnterStop = False
        Me.BComboBoxEditSQL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditSQL, "BComboBoxEditSQL")
        Me.BComboBoxEditSQL.Name = "BComboBoxEditSQL"
        Me.BComboBoxEditSQL.NoUpAndDown = False
        Me.BComboBoxEditSQL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditSQL.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditSQL.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BComboBoxEditSQL.Properties.Buttons2"), CType(resources.GetObject("BComboBoxEditSQL.Properties.Buttons3"), Integer), CType(resources.GetObject("BComboBoxEditSQL.Properties.Buttons4"), Boolean), CType(resources.GetObject("BComboBoxEditSQL.Properties.Buttons5"), Boolean), CType(resources.GetObject("BComboBoxEditSQL.Properties.Buttons6"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BComboBoxEditSQL.Properties.Buttons7"), resources.GetObject("BComboBoxEditSQL.Properties.Buttons8"), CType(resources.GetObject("BComboBoxEditSQL.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BComboBoxEditSQL.Properties.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.BComboBoxEditSQL.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.SimpleLabelItem1, Me.EmptySpaceItem2, Me.layDriver, Me.BLayoutControlItem1, Me.BEmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.EmptySpaceItem3, Me.layExcelOprava, Me.BLayoutControlItem4, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(679, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 152)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(659, 148)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(659, 20)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(264, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(329, 20)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(330, 50)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'layDriver
        '
        Me.layDriver.Control = Me.BComboBoxEditSQL
        Me.layDriver.Location = New System.Drawing.Point(0, 20)
        Me.layDriver.Name = "layDriver"
        Me.layDriver.Size = New System.Drawing.Size(329, 24)
        resources.ApplyResources(Me.layDriver, "layDriver")
        Me.layDriver.TextSize = New System.Drawing.Size(33, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButton1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 70)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(329, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(329, 70)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(330, 26)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BDropDownButton1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 44)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(329, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditExcelRezim14novy
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(659, 23)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(659, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'layExcelOprava
        '
        Me.layExcelOprava.Control = Me.BCheckEditExcelRezim14oprava
        Me.layExcelOprava.Location = New System.Drawing.Point(0, 129)
        Me.layExcelOprava.Name = "layExcelOprava"
        Me.layExcelOprava.Size = New System.Drawing.Size(374, 23)
        Me.layExcelOprava.TextSize = New System.Drawing.Size(0, 0)
        Me.layExcelOprava.TextVisible = False
        '
        'BCheckEditZhodaSqlPripojenia
        '
        Me.BCheckEditZhodaSqlPripojenia.EnterIndex = 0
        Me.BCheckEditZhodaSqlPripojenia.EnterStop = False
        Me.BCheckEditZhodaSqlPripojenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZhodaSqlPripojenia, "BCheckEditZhodaSqlPripojenia")
        Me.BCheckEditZhodaSqlPripojenia.Name = "BCheckEditZhodaSqlPripojenia"
        Me.BCheckEditZhodaSqlPripojenia.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditZhodaSqlPripojenia.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditZhodaSqlPripojenia
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(384, 129)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(275, 23)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(374, 129)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 23)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'parBI
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parBI"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditExcelRezim14oprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExcelRezim14novy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditSQL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDriver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExcelOprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZhodaSqlPripojenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BComboBoxEditSQL As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents layDriver As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDropDownButton1 As ObneDor.Fw.Win.bDropDownButton
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditExcelRezim14novy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditExcelRezim14oprava As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layExcelOprava As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZhodaSqlPripojenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
End Class
