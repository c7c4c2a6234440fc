<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditOpravnenie
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form irá sobrescrever dispose para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOpravnenie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditUzivatel = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSkupina = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditPristup = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditTypId = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditUzivatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPristup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUzivatel)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPristup)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypId)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypPopis)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditUzivatel
        '
        Me.BTextEditUzivatel.EnterIndex = 0
        Me.BTextEditUzivatel.EnterMoveNextControl = True
        Me.BTextEditUzivatel.EnterStop = False
        Me.BTextEditUzivatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUzivatel, "BTextEditUzivatel")
        Me.BTextEditUzivatel.MenuManager = Me.BarManagerEdit
        Me.BTextEditUzivatel.Name = "BTextEditUzivatel"
        Me.BTextEditUzivatel.NoUpAndDown = True
        Me.BTextEditUzivatel.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditUzivatel.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditUzivatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUzivatel.Properties.ReadOnly = True
        Me.BTextEditUzivatel.ReadOnlyKeepNormalColors = True
        Me.BTextEditUzivatel.StyleController = Me.BLayoutControl1
        '
        'BTextEditSkupina
        '
        resources.ApplyResources(Me.BTextEditSkupina, "BTextEditSkupina")
        Me.BTextEditSkupina.EnterIndex = 0
        Me.BTextEditSkupina.EnterMoveNextControl = True
        Me.BTextEditSkupina.EnterStop = False
        Me.BTextEditSkupina.HodnotaAutomatickyPamatat = False
        Me.BTextEditSkupina.MenuManager = Me.BarManagerEdit
        Me.BTextEditSkupina.Name = "BTextEditSkupina"
        Me.BTextEditSkupina.NoUpAndDown = True
        Me.BTextEditSkupina.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSkupina.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSkupina.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSkupina.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkupina.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditPristup
        '
        Me.BLookUpEditPristup.EnterIndex = 0
        Me.BLookUpEditPristup.EnterMoveNextControl = True
        Me.BLookUpEditPristup.EnterStop = False
        Me.BLookUpEditPristup.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPristup, "BLookUpEditPristup")
        Me.BLookUpEditPristup.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditPristup.Name = "BLookUpEditPristup"
        Me.BLookUpEditPristup.NoUpAndDown = True
        Me.BLookUpEditPristup.Properties.AllowNullInput = Global.DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPristup.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditPristup.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditPristup.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPristup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPristup.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPristup.Properties.NullText = resources.GetString("BLookUpEditPristup.Properties.NullText")
        Me.BLookUpEditPristup.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypId
        '
        resources.ApplyResources(Me.BTextEditTypId, "BTextEditTypId")
        Me.BTextEditTypId.EnterIndex = 0
        Me.BTextEditTypId.EnterMoveNextControl = True
        Me.BTextEditTypId.EnterStop = False
        Me.BTextEditTypId.HodnotaAutomatickyPamatat = False
        Me.BTextEditTypId.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypId.Name = "BTextEditTypId"
        Me.BTextEditTypId.NoUpAndDown = True
        Me.BTextEditTypId.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTypId.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTypId.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypId.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypId.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypPopis
        '
        Me.BTextEditTypPopis.EnterIndex = 0
        Me.BTextEditTypPopis.EnterMoveNextControl = True
        Me.BTextEditTypPopis.EnterStop = False
        Me.BTextEditTypPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypPopis, "BTextEditTypPopis")
        Me.BTextEditTypPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypPopis.Name = "BTextEditTypPopis"
        Me.BTextEditTypPopis.NoUpAndDown = True
        Me.BTextEditTypPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTypPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTypPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypPopis.Properties.ReadOnly = True
        Me.BTextEditTypPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypPopis.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = Global.DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(482, 147)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditTypPopis
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(482, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(44, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditTypId
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(242, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(44, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditSkupina
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(242, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 87)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(44, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditPristup
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(242, 57)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(44, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditUzivatel
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(482, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(44, 13)
        '
        'EditOpravnenie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditOpravnenie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditUzivatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPristup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditTypPopis As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BTextEditTypId As bTextEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BLookUpEditPristup As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BTextEditSkupina As bTextEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BTextEditUzivatel As bTextEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
End Class
