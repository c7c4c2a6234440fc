<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KopirujOpravnenia
    Inherits bXtraForm

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KopirujOpravnenia))
        Me.cmdOK = New bSimpleButton()
        Me.BLayoutControl1 = New bLayoutControl()
        Me.BCheckEditOprav = New bCheckEdit()
        Me.BGridLookUpEditUzivBase = New bGridLookUpEdit()
        Me.BGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEdit1 = New bTextEdit()
        Me.cmdZrusit = New bSimpleButton()
        Me.BCheckEditOpravAgendy = New bCheckEdit()
        Me.LayoutControlGroup1 = New bLayoutControlGroup()
        Me.LayoutControlItem1 = New bLayoutControlItem()
        Me.LayoutControlItem2 = New bLayoutControlItem()
        Me.EmptySpaceItem1 = New bEmptySpaceItem()
        Me.EmptySpaceItem2 = New bEmptySpaceItem()
        Me.LayOdKoho = New bLayoutControlItem()
        Me.LayKomu = New bLayoutControlItem()
        Me.LayoutControlItem6 = New bLayoutControlItem()
        Me.LayoutControlItem5 = New bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditOprav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditUzivBase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOpravAgendy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayOdKoho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayKomu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        resources.ApplyResources(Me.cmdOK, "cmdOK")
        Me.cmdOK.EnterIndex = 0
        Me.cmdOK.EnterMoveNextControl = False
        Me.cmdOK.EnterStop = False
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.PaintDisabledAsEnabled = False
        Me.cmdOK.StyleController = Me.BLayoutControl1
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOprav)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditUzivBase)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.cmdOK)
        Me.BLayoutControl1.Controls.Add(Me.cmdZrusit)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOpravAgendy)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(51, 173, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditOprav
        '
        Me.BCheckEditOprav.EnterIndex = 0
        Me.BCheckEditOprav.EnterStop = False
        Me.BCheckEditOprav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOprav, "BCheckEditOprav")
        Me.BCheckEditOprav.Name = "BCheckEditOprav"
        Me.BCheckEditOprav.Properties.Caption = resources.GetString("BCheckEditOprav.Properties.Caption")
        Me.BCheckEditOprav.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditUzivBase
        '
        resources.ApplyResources(Me.BGridLookUpEditUzivBase, "BGridLookUpEditUzivBase")
        Me.BGridLookUpEditUzivBase.EditValueObject = Nothing
        Me.BGridLookUpEditUzivBase.EnterIndex = 0
        Me.BGridLookUpEditUzivBase.EnterStop = False
        Me.BGridLookUpEditUzivBase.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditUzivBase.Name = "BGridLookUpEditUzivBase"
        Me.BGridLookUpEditUzivBase.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditUzivBase.NoUpAndDown = False
        Me.BGridLookUpEditUzivBase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditUzivBase.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditUzivBase.Properties.View = Me.BGridLookUpEdit1View
        Me.BGridLookUpEditUzivBase.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditUzivBase.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEdit1View
        '
        Me.BGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit1View.Name = "BGridLookUpEdit1View"
        Me.BGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEdit1
        '
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEdit1.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTextEdit1.Properties.ReadOnly = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        Me.BTextEdit1.TabStop = False
        '
        'cmdZrusit
        '
        resources.ApplyResources(Me.cmdZrusit, "cmdZrusit")
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.PaintDisabledAsEnabled = False
        Me.cmdZrusit.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOpravAgendy
        '
        Me.BCheckEditOpravAgendy.EnterIndex = 0
        Me.BCheckEditOpravAgendy.EnterStop = False
        Me.BCheckEditOpravAgendy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOpravAgendy, "BCheckEditOpravAgendy")
        Me.BCheckEditOpravAgendy.Name = "BCheckEditOpravAgendy"
        Me.BCheckEditOpravAgendy.Properties.Caption = resources.GetString("BCheckEditOpravAgendy.Properties.Caption")
        Me.BCheckEditOpravAgendy.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayOdKoho, Me.LayKomu, Me.LayoutControlItem6, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(283, 173)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdOK
        Me.LayoutControlItem1.Location = New System.Drawing.Point(132, 141)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(72, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdZrusit
        Me.LayoutControlItem2.Location = New System.Drawing.Point(204, 141)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(79, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 118)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(283, 23)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 141)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(132, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayOdKoho
        '
        Me.LayOdKoho.AppearanceItemCaption.Font = CType(resources.GetObject("LayOdKoho.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayOdKoho.AppearanceItemCaption.Options.UseFont = True
        Me.LayOdKoho.Control = Me.BTextEdit1
        resources.ApplyResources(Me.LayOdKoho, "LayOdKoho")
        Me.LayOdKoho.Location = New System.Drawing.Point(0, 0)
        Me.LayOdKoho.Name = "LayOdKoho"
        Me.LayOdKoho.Size = New System.Drawing.Size(283, 30)
        Me.LayOdKoho.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayOdKoho.TextSize = New System.Drawing.Size(27, 13)
        Me.LayOdKoho.TextToControlDistance = 5
        '
        'LayKomu
        '
        Me.LayKomu.Control = Me.BGridLookUpEditUzivBase
        resources.ApplyResources(Me.LayKomu, "LayKomu")
        Me.LayKomu.Location = New System.Drawing.Point(0, 30)
        Me.LayKomu.Name = "LayKomu"
        Me.LayKomu.Size = New System.Drawing.Size(283, 30)
        Me.LayKomu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayKomu.TextSize = New System.Drawing.Size(24, 13)
        Me.LayKomu.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditOprav
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(283, 29)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditOpravAgendy
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(283, 29)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'KopirujOpravnenia
        '
        Me.AcceptButton = Me.cmdOK
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.cmdZrusit
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "KopirujOpravnenia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditOprav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditUzivBase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOpravAgendy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayOdKoho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayKomu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOK As bSimpleButton
    Friend WithEvents cmdZrusit As bSimpleButton
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BTextEdit1 As bTextEdit
    Friend WithEvents LayOdKoho As bLayoutControlItem
    Friend WithEvents BGridLookUpEditUzivBase As bGridLookUpEdit
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayKomu As bLayoutControlItem
    Friend WithEvents BCheckEditOprav As bCheckEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BCheckEditOpravAgendy As bCheckEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem

#End Region

End Class
