<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ParametreBase
    Inherits bXtraFormEcoSun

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ParametreBase))
        Me.TreeListSimpleParametreEcoSun = New bTreeListSimpleParametre()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlParametre = New ObneDor.Fw.Win.bLayoutControl()
        Me.cmdOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlSkupina = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.BTimer1 = New ObneDor.Fw.Win.bTimer()
        CType(Me.TreeListSimpleParametreEcoSun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlParametre.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TreeListSimpleParametreEcoSun
        '
        Me.TreeListSimpleParametreEcoSun.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.TreeListSimpleParametreEcoSun.Appearance.FocusedCell.Font = CType(resources.GetObject("TreeListSimpleParametreEcoSun.Appearance.FocusedCell.Font"), System.Drawing.Font)
        Me.TreeListSimpleParametreEcoSun.Appearance.FocusedCell.Options.UseBackColor = True
        Me.TreeListSimpleParametreEcoSun.Appearance.FocusedCell.Options.UseFont = True
        Me.TreeListSimpleParametreEcoSun.JeParametre = False
        resources.ApplyResources(Me.TreeListSimpleParametreEcoSun, "TreeListSimpleParametreEcoSun")
        Me.TreeListSimpleParametreEcoSun.Name = "TreeListSimpleParametreEcoSun"
        Me.TreeListSimpleParametreEcoSun.NoBoldFont = False
        Me.TreeListSimpleParametreEcoSun.OptionsBehavior.Editable = False
        Me.TreeListSimpleParametreEcoSun.OptionsView.FocusRectStyle = DevExpress.XtraTreeList.DrawFocusRectStyle.None
        Me.TreeListSimpleParametreEcoSun.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.TreeListSimpleParametreEcoSun.OptionsView.ShowAutoFilterRow = True
        Me.TreeListSimpleParametreEcoSun.OptionsView.ShowColumns = False
        Me.TreeListSimpleParametreEcoSun.OptionsView.ShowHorzLines = False
        Me.TreeListSimpleParametreEcoSun.OptionsView.ShowIndicator = False
        Me.TreeListSimpleParametreEcoSun.OptionsView.ShowVertLines = False
        Me.TreeListSimpleParametreEcoSun.Podfarbenie = True
        Me.TreeListSimpleParametreEcoSun.PreTlacak = False
        Me.TreeListSimpleParametreEcoSun.SunFilter = True
        '
        'cmdZrusit
        '
        resources.ApplyResources(Me.cmdZrusit, "cmdZrusit")
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        Me.cmdZrusit.ImageOptions.Image = CType(resources.GetObject("cmdZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.PaintDisabledAsEnabled = False
        Me.cmdZrusit.StyleController = Me.LayoutControlParametre
        '
        'LayoutControlParametre
        '
        Me.LayoutControlParametre.Controls.Add(Me.cmdOK)
        Me.LayoutControlParametre.Controls.Add(Me.cmdZrusit)
        Me.LayoutControlParametre.Controls.Add(Me.TreeListSimpleParametreEcoSun)
        resources.ApplyResources(Me.LayoutControlParametre, "LayoutControlParametre")
        Me.LayoutControlParametre.Name = "LayoutControlParametre"
        Me.LayoutControlParametre.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(817, 367, 250, 350)
        Me.LayoutControlParametre.OptionsFocus.AllowFocusGroups = False
        Me.LayoutControlParametre.OptionsView.UseSkinIndents = False
        Me.LayoutControlParametre.Root = Me.LayoutControlGroup1
        Me.LayoutControlParametre.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'cmdOK
        '
        resources.ApplyResources(Me.cmdOK, "cmdOK")
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOK.EnterIndex = 0
        Me.cmdOK.EnterMoveNextControl = False
        Me.cmdOK.EnterStop = False
        Me.cmdOK.ImageOptions.Image = CType(resources.GetObject("cmdOK.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.PaintDisabledAsEnabled = False
        Me.cmdOK.StyleController = Me.LayoutControlParametre
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlSkupina, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(864, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TreeListSimpleParametreEcoSun
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(204, 529)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 529)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(539, 32)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdOK
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(539, 529)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(167, 32)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdZrusit
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(706, 529)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(158, 32)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlSkupina
        '
        resources.ApplyResources(Me.LayoutControlSkupina, "LayoutControlSkupina")
        Me.LayoutControlSkupina.Location = New System.Drawing.Point(214, 0)
        Me.LayoutControlSkupina.Name = "LayoutControlSkupina"
        Me.LayoutControlSkupina.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlSkupina.Size = New System.Drawing.Size(650, 529)
        '
        'SplitterItem1
        '
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(204, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 529)
        '
        'ToolTipController1
        '
        Me.ToolTipController1.AutoPopDelay = 50000
        Me.ToolTipController1.CloseOnClick = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BTimer1
        '
        Me.BTimer1.Interval = 500
        '
        'ParametreBase
        '
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.cmdZrusit
        Me.Controls.Add(Me.LayoutControlParametre)
        Me.LayNewPouzit = False
        Me.Name = "ParametreBase"
        CType(Me.TreeListSimpleParametreEcoSun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlParametre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlParametre.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TreeListSimpleParametreEcoSun As bTreeListSimpleParametre
    Friend WithEvents LayoutControlParametre As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Public WithEvents cmdZrusit As ObneDor.Fw.Win.bSimpleButton
    Public WithEvents cmdOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlSkupina As ObneDor.Fw.Win.bLayoutControlGroup
    Public WithEvents BTimer1 As ObneDor.Fw.Win.bTimer

End Class
