Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditTypSkolenia
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTypSkolenia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditLehotaSkolenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypSkolenia = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditLehotaSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLehotaSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypSkolenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(848, 185, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditLehotaSkolenia
        '
        Me.BTextEditLehotaSkolenia.EnterMoveNextControl = True
        Me.BTextEditLehotaSkolenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLehotaSkolenia, "BTextEditLehotaSkolenia")
        Me.BTextEditLehotaSkolenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditLehotaSkolenia.Name = "BTextEditLehotaSkolenia"
        Me.BTextEditLehotaSkolenia.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditLehotaSkolenia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditLehotaSkolenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditLehotaSkolenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditLehotaSkolenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditLehotaSkolenia.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditLehotaSkolenia.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditLehotaSkolenia.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditLehotaSkolenia.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditLehotaSkolenia.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditLehotaSkolenia.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditLehotaSkolenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditLehotaSkolenia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditLehotaSkolenia.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypSkolenia
        '
        Me.BTextEditTypSkolenia.EnterMoveNextControl = True
        Me.BTextEditTypSkolenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypSkolenia, "BTextEditTypSkolenia")
        Me.BTextEditTypSkolenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypSkolenia.Name = "BTextEditTypSkolenia"
        Me.BTextEditTypSkolenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTypSkolenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTypSkolenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypSkolenia.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(586, 98)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditTypSkolenia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(586, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditLehotaSkolenia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(293, 68)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(293, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(293, 68)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditTypSkolenia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditTypSkolenia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditLehotaSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditLehotaSkolenia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditTypSkolenia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
