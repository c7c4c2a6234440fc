Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVyberDeleniePrijemVydaj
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVyberDeleniePrijemVydaj))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditTypDokladuPI = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditTypVyberu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.btnCancel = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditTypDokladuVI = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTypDokladuPI = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layTypDokladuVI = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lblInfo = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditTypDokladuPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladuVI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTypDokladuPI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTypDokladuVI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypDokladuPI)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypVyberu)
        Me.BLayoutControl1.Controls.Add(Me.btnCancel)
        Me.BLayoutControl1.Controls.Add(Me.btnOK)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSklad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypDokladuVI)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1213, 104, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpEditTypDokladuPI
        '
        Me.BLookUpEditTypDokladuPI.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladuPI.EditValueObject = Nothing
        Me.BLookUpEditTypDokladuPI.EnterIndex = 0
        Me.BLookUpEditTypDokladuPI.EnterStop = False
        Me.BLookUpEditTypDokladuPI.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditTypDokladuPI, "BLookUpEditTypDokladuPI")
        Me.BLookUpEditTypDokladuPI.Name = "BLookUpEditTypDokladuPI"
        Me.BLookUpEditTypDokladuPI.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladuPI.NoUpAndDown = True
        Me.BLookUpEditTypDokladuPI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypDokladuPI.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypDokladuPI.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTypDokladuPI.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypVyberu
        '
        Me.BLookUpEditTypVyberu.EnterIndex = 0
        Me.BLookUpEditTypVyberu.EnterMoveNextControl = True
        Me.BLookUpEditTypVyberu.EnterStop = False
        Me.BLookUpEditTypVyberu.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditTypVyberu, "BLookUpEditTypVyberu")
        Me.BLookUpEditTypVyberu.Name = "BLookUpEditTypVyberu"
        Me.BLookUpEditTypVyberu.NoUpAndDown = True
        Me.BLookUpEditTypVyberu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypVyberu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypVyberu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypVyberu.Properties.NullText = resources.GetString("BLookUpEditTypVyberu.Properties.NullText")
        Me.BLookUpEditTypVyberu.StyleController = Me.BLayoutControl1
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.EnterIndex = 0
        Me.btnCancel.EnterMoveNextControl = False
        Me.btnCancel.EnterStop = False
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Action_Close
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PaintDisabledAsEnabled = False
        Me.btnCancel.StyleController = Me.BLayoutControl1
        '
        'btnOK
        '
        Me.btnOK.EnterIndex = 0
        Me.btnOK.EnterMoveNextControl = False
        Me.btnOK.EnterStop = False
        Me.btnOK.ImageOptions.Image = My.Resources.Resources.apply_16x16
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        Me.btnOK.PaintDisabledAsEnabled = False
        Me.btnOK.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditSklad
        '
        Me.BLookUpEditSklad.DajLenPrezeranie = False
        Me.BLookUpEditSklad.EditValueObject = Nothing
        Me.BLookUpEditSklad.EnterIndex = 0
        Me.BLookUpEditSklad.EnterStop = False
        Me.BLookUpEditSklad.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditSklad, "BLookUpEditSklad")
        Me.BLookUpEditSklad.Name = "BLookUpEditSklad"
        Me.BLookUpEditSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSklad.NoUpAndDown = True
        Me.BLookUpEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSklad.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypDokladuVI
        '
        Me.BLookUpEditTypDokladuVI.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladuVI.EditValueObject = Nothing
        Me.BLookUpEditTypDokladuVI.EnterIndex = 0
        Me.BLookUpEditTypDokladuVI.EnterStop = False
        Me.BLookUpEditTypDokladuVI.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditTypDokladuVI, "BLookUpEditTypDokladuVI")
        Me.BLookUpEditTypDokladuVI.Name = "BLookUpEditTypDokladuVI"
        Me.BLookUpEditTypDokladuVI.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladuVI.NoUpAndDown = True
        Me.BLookUpEditTypDokladuVI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypDokladuVI.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypDokladuVI.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTypDokladuVI.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditSklad
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(311, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(72, 13)
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24, Me.LayoutControlItem25, Me.EmptySpaceItem6, Me.EmptySpaceItem3, Me.LayoutControlItem15, Me.layTypDokladuPI, Me.EmptySpaceItem1, Me.layTypDokladuVI, Me.lblInfo, Me.EmptySpaceItem2})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(383, 174)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.btnOK
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(174, 128)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(99, 26)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.btnCancel
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(273, 128)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem25.TextVisible = False
        '
        'EmptySpaceItem6
        '
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 128)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(174, 26)
        '
        'EmptySpaceItem3
        '
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(363, 29)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditTypVyberu
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(363, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(71, 13)
        '
        'layTypDokladuPI
        '
        Me.layTypDokladuPI.Control = Me.BLookUpEditTypDokladuPI
        Me.layTypDokladuPI.Location = New System.Drawing.Point(0, 24)
        Me.layTypDokladuPI.Name = "layTypDokladuPI"
        Me.layTypDokladuPI.Size = New System.Drawing.Size(253, 24)
        resources.ApplyResources(Me.layTypDokladuPI, "layTypDokladuPI")
        Me.layTypDokladuPI.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(253, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(110, 48)
        '
        'layTypDokladuVI
        '
        Me.layTypDokladuVI.Control = Me.BLookUpEditTypDokladuVI
        resources.ApplyResources(Me.layTypDokladuVI, "layTypDokladuVI")
        Me.layTypDokladuVI.Location = New System.Drawing.Point(0, 48)
        Me.layTypDokladuVI.Name = "layTypDokladuVI"
        Me.layTypDokladuVI.Size = New System.Drawing.Size(253, 24)
        Me.layTypDokladuVI.TextSize = New System.Drawing.Size(71, 13)
        '
        'lblInfo
        '
        Me.lblInfo.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.lblInfo.AppearanceItemCaption.Options.UseFont = True
        Me.lblInfo.Location = New System.Drawing.Point(0, 101)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(363, 17)
        resources.ApplyResources(Me.lblInfo, "lblInfo")
        Me.lblInfo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lblInfo.TextSize = New System.Drawing.Size(335, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 118)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(363, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'FormVyberDeleniePrijemVydaj
        '
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormVyberDeleniePrijemVydaj"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditTypDokladuPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladuVI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTypDokladuPI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTypDokladuVI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents btnCancel As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLookUpEditTypVyberu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuPI As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents layTypDokladuPI As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuVI As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents layTypDokladuVI As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblInfo As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
