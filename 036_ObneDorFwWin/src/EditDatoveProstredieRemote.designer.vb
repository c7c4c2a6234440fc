<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDatoveProstredieRemote
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDatoveProstredieRemote))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BMemoEditInfoText = New ObneDor.Fw.Win.bMemoEdit()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditPasswd = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUser = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemUser = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPasswd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layMemo = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BMemoEditInfoText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPasswd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPasswd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BMemoEditInfoText)
        Me.BLayoutControlMain.Controls.Add(Me.cmdZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.cmdOK)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPasswd)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditUser)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(653, 118, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BMemoEditInfoText
        '
        resources.ApplyResources(Me.BMemoEditInfoText, "BMemoEditInfoText")
        Me.BMemoEditInfoText.Name = "BMemoEditInfoText"
        Me.BMemoEditInfoText.NoUpAndDown = False
        Me.BMemoEditInfoText.Properties.Appearance.Font = CType(resources.GetObject("BMemoEditInfoText.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BMemoEditInfoText.Properties.Appearance.Options.UseFont = True
        Me.BMemoEditInfoText.StyleController = Me.BLayoutControlMain
        '
        'cmdZrusit
        '
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        Me.cmdZrusit.ImageOptions.Image = CType(resources.GetObject("cmdZrusit.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.cmdZrusit, "cmdZrusit")
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.PaintDisabledAsEnabled = False
        Me.cmdZrusit.StyleController = Me.BLayoutControlMain
        '
        'cmdOK
        '
        Me.cmdOK.EnterIndex = 0
        Me.cmdOK.EnterMoveNextControl = False
        Me.cmdOK.EnterStop = False
        Me.cmdOK.ImageOptions.Image = CType(resources.GetObject("cmdOK.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.cmdOK, "cmdOK")
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.PaintDisabledAsEnabled = False
        Me.cmdOK.StyleController = Me.BLayoutControlMain
        '
        'BTextEditPasswd
        '
        Me.BTextEditPasswd.EnterIndex = 0
        Me.BTextEditPasswd.EnterStop = False
        Me.BTextEditPasswd.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPasswd, "BTextEditPasswd")
        Me.BTextEditPasswd.Name = "BTextEditPasswd"
        Me.BTextEditPasswd.NoUpAndDown = True
        Me.BTextEditPasswd.Properties.UseSystemPasswordChar = True
        Me.BTextEditPasswd.ReadOnlyKeepNormalColors = True
        Me.BTextEditPasswd.StyleController = Me.BLayoutControlMain
        '
        'BTextEditUser
        '
        Me.BTextEditUser.EnterIndex = 0
        Me.BTextEditUser.EnterStop = False
        Me.BTextEditUser.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUser, "BTextEditUser")
        Me.BTextEditUser.Name = "BTextEditUser"
        Me.BTextEditUser.NoUpAndDown = True
        Me.BTextEditUser.ReadOnlyKeepNormalColors = True
        Me.BTextEditUser.StyleController = Me.BLayoutControlMain
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemUser, Me.LayoutControlItemPasswd, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem4, Me.layMemo})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(331, 158)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItemUser
        '
        Me.LayoutControlItemUser.Control = Me.BTextEditUser
        resources.ApplyResources(Me.LayoutControlItemUser, "LayoutControlItemUser")
        Me.LayoutControlItemUser.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemUser.Name = "LayoutControlItemUser"
        Me.LayoutControlItemUser.Size = New System.Drawing.Size(331, 30)
        Me.LayoutControlItemUser.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItemPasswd
        '
        Me.LayoutControlItemPasswd.Control = Me.BTextEditPasswd
        resources.ApplyResources(Me.LayoutControlItemPasswd, "LayoutControlItemPasswd")
        Me.LayoutControlItemPasswd.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemPasswd.Name = "LayoutControlItemPasswd"
        Me.LayoutControlItemPasswd.Size = New System.Drawing.Size(331, 30)
        Me.LayoutControlItemPasswd.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdOK
        Me.LayoutControlItem3.Location = New System.Drawing.Point(144, 126)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(94, 32)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(94, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(94, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 116)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(331, 10)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 126)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(144, 32)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmdZrusit
        Me.LayoutControlItem4.Location = New System.Drawing.Point(238, 126)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(93, 32)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(93, 32)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(93, 32)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextVisible = False
        '
        'layMemo
        '
        Me.layMemo.Control = Me.BMemoEditInfoText
        Me.layMemo.Location = New System.Drawing.Point(0, 60)
        Me.layMemo.Name = "layMemo"
        Me.layMemo.Size = New System.Drawing.Size(331, 56)
        resources.ApplyResources(Me.layMemo, "layMemo")
        Me.layMemo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layMemo.TextToControlDistance = 0
        Me.layMemo.TextVisible = False
        '
        'EditDatoveProstredieRemote
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.IconOptions.Image = My.Resources.Resources.Database_Options
        Me.Name = "EditDatoveProstredieRemote"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BMemoEditInfoText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPasswd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPasswd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMemo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As Win.bLayoutControlGroup
    Friend WithEvents cmdZrusit As Win.bSimpleButton
    Friend WithEvents cmdOK As Win.bSimpleButton
    Friend WithEvents BTextEditPasswd As Win.bTextEdit
    Friend WithEvents BTextEditUser As Win.bTextEdit
    Friend WithEvents LayoutControlItemUser As Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPasswd As Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem4 As Win.bLayoutControlItem
    Friend WithEvents BMemoEditInfoText As Win.bMemoEdit
    Friend WithEvents layMemo As Win.bLayoutControlItem
End Class
