<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NovyObrazok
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NovyObrazok))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BSimpleButtonUlozObrazok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSearchLookUpEditLinqPostfixu = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.PictureView1 = New ObneDor.Fw.Win.bPictureView()
        Me.BTextEdit3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit4 = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditLinqPostfixu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonUlozObrazok)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqPostfixu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.PictureView1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit4)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        '
        'BLabel2
        '
        resources.ApplyResources(Me.BLabel2, "BLabel2")
        Me.BLabel2.Name = "BLabel2"
        '
        'BSimpleButtonUlozObrazok
        '
        Me.BSimpleButtonUlozObrazok.EnterIndex = 0
        Me.BSimpleButtonUlozObrazok.EnterMoveNextControl = False
        Me.BSimpleButtonUlozObrazok.EnterStop = False
        Me.BSimpleButtonUlozObrazok.ImageOptions.Image = My.Resources.Resources.MenuBar_Save
        resources.ApplyResources(Me.BSimpleButtonUlozObrazok, "BSimpleButtonUlozObrazok")
        Me.BSimpleButtonUlozObrazok.Name = "BSimpleButtonUlozObrazok"
        Me.BSimpleButtonUlozObrazok.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUlozObrazok.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Image = My.Resources.Resources.MenuBar_Close
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = My.Resources.Resources.MenuBar_Open
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditLinqPostfixu
        '
        Me.BSearchLookUpEditLinqPostfixu.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqPostfixu.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqPostfixu.DetailMember = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqPostfixu, "BSearchLookUpEditLinqPostfixu")
        Me.BSearchLookUpEditLinqPostfixu.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqPostfixu.EnterIndex = 0
        Me.BSearchLookUpEditLinqPostfixu.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqPostfixu.EnterStop = False
        Me.BSearchLookUpEditLinqPostfixu.Funkcie = Nothing
        Me.BSearchLookUpEditLinqPostfixu.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqPostfixu.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqPostfixu.Name = "BSearchLookUpEditLinqPostfixu"
        Me.BSearchLookUpEditLinqPostfixu.NoUpAndDown = True
        Me.BSearchLookUpEditLinqPostfixu.OknoZVonka = False
        Me.BSearchLookUpEditLinqPostfixu.ParentObject = Nothing
        Me.BSearchLookUpEditLinqPostfixu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqPostfixu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqPostfixu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqPostfixu.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqPostfixu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqPostfixu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqPostfixu.Properties.NullText = resources.GetString("BSearchLookUpEditLinqPostfixu.Properties.NullText")
        Me.BSearchLookUpEditLinqPostfixu.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqPostfixu.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqPostfixu.View = Nothing
        Me.BSearchLookUpEditLinqPostfixu.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqPostfixu.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqPostfixu.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterIndex = 0
        Me.BTextEdit2.EnterMoveNextControl = True
        Me.BTextEdit2.EnterStop = False
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit2, "BTextEdit2")
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEdit2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit2.Properties.ReadOnly = True
        Me.BTextEdit2.ReadOnlyKeepNormalColors = True
        Me.BTextEdit2.StyleController = Me.BLayoutControl1
        Me.BTextEdit2.TabStop = False
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterMoveNextControl = True
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit1.Properties.ReadOnly = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        Me.BTextEdit1.TabStop = False
        '
        'PictureView1
        '
        resources.ApplyResources(Me.PictureView1, "PictureView1")
        Me.PictureView1.Name = "PictureView1"
        '
        'BTextEdit3
        '
        Me.BTextEdit3.EnterIndex = 0
        Me.BTextEdit3.EnterMoveNextControl = True
        Me.BTextEdit3.EnterStop = False
        Me.BTextEdit3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit3, "BTextEdit3")
        Me.BTextEdit3.Name = "BTextEdit3"
        Me.BTextEdit3.NoUpAndDown = True
        Me.BTextEdit3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEdit3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit3.Properties.ReadOnly = True
        Me.BTextEdit3.ReadOnlyKeepNormalColors = True
        Me.BTextEdit3.StyleController = Me.BLayoutControl1
        Me.BTextEdit3.TabStop = False
        '
        'BTextEdit4
        '
        Me.BTextEdit4.EnterIndex = 0
        Me.BTextEdit4.EnterMoveNextControl = True
        Me.BTextEdit4.EnterStop = False
        Me.BTextEdit4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit4, "BTextEdit4")
        Me.BTextEdit4.Name = "BTextEdit4"
        Me.BTextEdit4.NoUpAndDown = True
        Me.BTextEdit4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEdit4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit4.Properties.ReadOnly = True
        Me.BTextEdit4.ReadOnlyKeepNormalColors = True
        Me.BTextEdit4.StyleController = Me.BLayoutControl1
        Me.BTextEdit4.TabStop = False
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlGroup2, Me.LayoutControlGroup1, Me.LayoutControlItem8, Me.EmptySpaceItem3, Me.LayoutControlItem9})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(840, 520)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PictureView1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 146)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(840, 374)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(393, 116)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(190, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEdit3
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(387, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(33, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEdit4
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(387, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(33, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(190, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(197, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.LayoutControlItem2, Me.LayoutControlItem11})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(393, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(447, 114)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSearchLookUpEditLinqPostfixu
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(231, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(33, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEdit2
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(441, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(33, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(402, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(39, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEdit1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(441, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(33, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLabel2
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(231, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(171, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(33, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(622, 114)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 116)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(393, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSimpleButtonUlozObrazok
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(393, 114)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(229, 32)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'NovyObrazok
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "NovyObrazok"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditLinqPostfixu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents PictureView1 As bPictureView
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BTextEdit2 As bTextEdit
    Friend WithEvents BTextEdit1 As bTextEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqPostfixu As bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BSimpleButton1 As bSimpleButton
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents BTextEdit3 As bTextEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BTextEdit4 As bTextEdit
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BSimpleButtonUlozObrazok As bSimpleButton
    Friend WithEvents BSimpleButton2 As bSimpleButton
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BLabel2 As bLabel
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
End Class
