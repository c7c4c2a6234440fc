<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bPictureView
    Inherits System.Windows.Forms.UserControl

    'Overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bPictureView))
        Dim ContextItem1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim ContextItem2 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim ContextItem3 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.comboBoxSizeMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ztbZoomPercent = New DevExpress.XtraEditors.ZoomTrackBarControl()
        Me.peScrollable = New DevExpress.XtraEditors.PictureEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.comboBoxSizeMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ztbZoomPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ztbZoomPercent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.peScrollable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.comboBoxSizeMode)
        Me.BLayoutControl1.Controls.Add(Me.ztbZoomPercent)
        Me.BLayoutControl1.Controls.Add(Me.peScrollable)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        '
        'comboBoxSizeMode
        '
        resources.ApplyResources(Me.comboBoxSizeMode, "comboBoxSizeMode")
        Me.comboBoxSizeMode.Name = "comboBoxSizeMode"
        Me.comboBoxSizeMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("comboBoxSizeMode.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.comboBoxSizeMode.Properties.Items.AddRange(New Object() {resources.GetString("comboBoxSizeMode.Properties.Items"), resources.GetString("comboBoxSizeMode.Properties.Items1"), resources.GetString("comboBoxSizeMode.Properties.Items2"), resources.GetString("comboBoxSizeMode.Properties.Items3"), resources.GetString("comboBoxSizeMode.Properties.Items4"), resources.GetString("comboBoxSizeMode.Properties.Items5")})
        Me.comboBoxSizeMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.comboBoxSizeMode.StyleController = Me.BLayoutControl1
        '
        'ztbZoomPercent
        '
        resources.ApplyResources(Me.ztbZoomPercent, "ztbZoomPercent")
        Me.ztbZoomPercent.Name = "ztbZoomPercent"
        Me.ztbZoomPercent.Properties.LargeChange = 20
        Me.ztbZoomPercent.Properties.Maximum = 1000
        Me.ztbZoomPercent.Properties.Middle = 500
        Me.ztbZoomPercent.Properties.Minimum = 1
        Me.ztbZoomPercent.Properties.ShowValueToolTip = True
        Me.ztbZoomPercent.Properties.SmallChange = 10
        Me.ztbZoomPercent.StyleController = Me.BLayoutControl1
        Me.ztbZoomPercent.Value = 1
        '
        'peScrollable
        '
        resources.ApplyResources(Me.peScrollable, "peScrollable")
        Me.peScrollable.Name = "peScrollable"
        Me.peScrollable.Properties.AllowFocused = False
        Me.peScrollable.Properties.Appearance.Options.UseTextOptions = True
        Me.peScrollable.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.peScrollable.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.peScrollable.Properties.ContextButtonOptions.BottomPanelColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.peScrollable.Properties.ContextButtonOptions.Indent = 3
        Me.peScrollable.Properties.ContextButtonOptions.TopPanelColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ContextItem1.Alignment = CType(2, DevExpress.Utils.ContextItemAlignment)
        ContextItem1.Id = New System.Guid("9dffe7f0-02fa-4128-a46d-328c003c3e27")
        ContextItem1.Name = "ContextButton"
        ContextItem1.Visibility = CType(2, DevExpress.Utils.ContextItemVisibility)
        ContextItem2.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        ContextItem2.AppearanceHover.ForeColor = CType(resources.GetObject("resource.ForeColor"), System.Drawing.Color)
        ContextItem2.AppearanceHover.Options.UseForeColor = True
        ContextItem2.AppearanceNormal.ForeColor = CType(resources.GetObject("resource.ForeColor1"), System.Drawing.Color)
        ContextItem2.AppearanceNormal.Options.UseForeColor = True
        ContextItem2.Id = New System.Guid("e8a40437-d85a-46e3-92e5-620158bbd228")
        ContextItem2.ImageOptions.Image = My.Resources.Resources.tools
        ContextItem2.Name = "itemOpen"
        ContextItem2.Visibility = CType(2, DevExpress.Utils.ContextItemVisibility)
        ContextItem3.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        ContextItem3.AppearanceHover.ForeColor = CType(resources.GetObject("resource.ForeColor2"), System.Drawing.Color)
        ContextItem3.AppearanceHover.Options.UseForeColor = True
        ContextItem3.AppearanceNormal.ForeColor = CType(resources.GetObject("resource.ForeColor3"), System.Drawing.Color)
        ContextItem3.AppearanceNormal.Options.UseForeColor = True
        ContextItem3.Id = New System.Guid("9dd6f6de-e59b-4f2e-b272-1be7359c496d")
        ContextItem3.ImageOptions.Image = My.Resources.Resources.Action_AboutInfo
        ContextItem3.Name = "itemInfo"
        ContextItem3.Visibility = CType(2, DevExpress.Utils.ContextItemVisibility)
        Me.peScrollable.Properties.ContextButtons.Add(ContextItem1)
        Me.peScrollable.Properties.ContextButtons.Add(ContextItem2)
        Me.peScrollable.Properties.ContextButtons.Add(ContextItem3)
        Me.peScrollable.Properties.NullText = resources.GetString("peScrollable.Properties.NullText")
        Me.peScrollable.Properties.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        Me.peScrollable.Properties.ShowMenu = False
        Me.peScrollable.Properties.ShowScrollBars = True
        Me.peScrollable.Properties.ZoomAccelerationFactor = 1.0R
        Me.peScrollable.StyleController = Me.BLayoutControl1
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(612, 420)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.peScrollable
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(612, 390)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ztbZoomPercent
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(413, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.comboBoxSizeMode
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(413, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(199, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(53, 13)
        '
        'bPictureView
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "bPictureView"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.comboBoxSizeMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ztbZoomPercent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ztbZoomPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.peScrollable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents peScrollable As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents comboBoxSizeMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ztbZoomPercent As DevExpress.XtraEditors.ZoomTrackBarControl
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem

End Class
