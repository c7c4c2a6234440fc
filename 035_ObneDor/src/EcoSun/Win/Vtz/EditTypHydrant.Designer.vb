Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditTypHydrant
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTypHydrant))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPrietok = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRozmerHadice = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSkusobnyTlak = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSkusobnyTlak = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemRozmerHadice = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrietok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPrietok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRozmerHadice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkusobnyTlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSkusobnyTlak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRozmerHadice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrietok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPrietok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRozmerHadice)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkusobnyTlak)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1177, 253, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditPrietok
        '
        Me.BTextEditPrietok.EnterMoveNextControl = True
        Me.BTextEditPrietok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrietok, "BTextEditPrietok")
        Me.BTextEditPrietok.MenuManager = Me.BarManagerEdit
        Me.BTextEditPrietok.Name = "BTextEditPrietok"
        Me.BTextEditPrietok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPrietok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPrietok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPrietok.StyleController = Me.BLayoutControl1
        '
        'BTextEditRozmerHadice
        '
        Me.BTextEditRozmerHadice.EnterMoveNextControl = True
        Me.BTextEditRozmerHadice.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRozmerHadice, "BTextEditRozmerHadice")
        Me.BTextEditRozmerHadice.MenuManager = Me.BarManagerEdit
        Me.BTextEditRozmerHadice.Name = "BTextEditRozmerHadice"
        Me.BTextEditRozmerHadice.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRozmerHadice.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRozmerHadice.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRozmerHadice.StyleController = Me.BLayoutControl1
        '
        'BTextEditSkusobnyTlak
        '
        Me.BTextEditSkusobnyTlak.EnterMoveNextControl = True
        Me.BTextEditSkusobnyTlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSkusobnyTlak, "BTextEditSkusobnyTlak")
        Me.BTextEditSkusobnyTlak.MenuManager = Me.BarManagerEdit
        Me.BTextEditSkusobnyTlak.Name = "BTextEditSkusobnyTlak"
        Me.BTextEditSkusobnyTlak.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSkusobnyTlak.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSkusobnyTlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSkusobnyTlak.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPopis, Me.LayoutControlItemSkusobnyTlak, Me.EmptySpaceItem1, Me.LayoutControlItemRozmerHadice, Me.LayoutControlItemPrietok, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(451, 153)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemPopis
        '
        Me.LayoutControlItemPopis.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItemPopis, "LayoutControlItemPopis")
        Me.LayoutControlItemPopis.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPopis.Name = "LayoutControlItemPopis"
        Me.LayoutControlItemPopis.Size = New System.Drawing.Size(451, 30)
        Me.LayoutControlItemPopis.TextSize = New System.Drawing.Size(76, 13)
        Me.LayoutControlItemPopis.TextToControlDistance = 5
        '
        'LayoutControlItemSkusobnyTlak
        '
        Me.LayoutControlItemSkusobnyTlak.Control = Me.BTextEditSkusobnyTlak
        resources.ApplyResources(Me.LayoutControlItemSkusobnyTlak, "LayoutControlItemSkusobnyTlak")
        Me.LayoutControlItemSkusobnyTlak.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemSkusobnyTlak.Name = "LayoutControlItemSkusobnyTlak"
        Me.LayoutControlItemSkusobnyTlak.Size = New System.Drawing.Size(210, 30)
        Me.LayoutControlItemSkusobnyTlak.TextSize = New System.Drawing.Size(76, 13)
        Me.LayoutControlItemSkusobnyTlak.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(451, 33)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemRozmerHadice
        '
        Me.LayoutControlItemRozmerHadice.Control = Me.BTextEditRozmerHadice
        resources.ApplyResources(Me.LayoutControlItemRozmerHadice, "LayoutControlItemRozmerHadice")
        Me.LayoutControlItemRozmerHadice.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemRozmerHadice.Name = "LayoutControlItemRozmerHadice"
        Me.LayoutControlItemRozmerHadice.Size = New System.Drawing.Size(210, 30)
        Me.LayoutControlItemRozmerHadice.TextSize = New System.Drawing.Size(76, 13)
        Me.LayoutControlItemRozmerHadice.TextToControlDistance = 5
        '
        'LayoutControlItemPrietok
        '
        Me.LayoutControlItemPrietok.Control = Me.BTextEditPrietok
        resources.ApplyResources(Me.LayoutControlItemPrietok, "LayoutControlItemPrietok")
        Me.LayoutControlItemPrietok.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemPrietok.Name = "LayoutControlItemPrietok"
        Me.LayoutControlItemPrietok.Size = New System.Drawing.Size(210, 30)
        Me.LayoutControlItemPrietok.TextSize = New System.Drawing.Size(76, 13)
        Me.LayoutControlItemPrietok.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(210, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(241, 90)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditTypHydrant
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditTypHydrant"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPrietok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRozmerHadice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkusobnyTlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSkusobnyTlak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRozmerHadice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrietok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPrietok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditRozmerHadice As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditSkusobnyTlak As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemPopis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSkusobnyTlak As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemRozmerHadice As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPrietok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
