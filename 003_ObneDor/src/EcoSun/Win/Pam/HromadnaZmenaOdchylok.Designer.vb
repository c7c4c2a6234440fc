Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HromadnaZmenaOdchylok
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditXnoNova = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoPovodna = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZmen = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditXnoNova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoPovodna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoNova)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoPovodna)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZmen)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(829, 0, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(460, 202)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSearchLookUpEditXnoNova
        '
        Me.BSearchLookUpEditXnoNova.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoNova.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoNova.DetailMember = Nothing
        Me.BSearchLookUpEditXnoNova.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoNova.EnterIndex = 0
        Me.BSearchLookUpEditXnoNova.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoNova.EnterStop = False
        Me.BSearchLookUpEditXnoNova.Funkcie = Nothing
        Me.BSearchLookUpEditXnoNova.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoNova.Location = New System.Drawing.Point(111, 46)
        Me.BSearchLookUpEditXnoNova.Name = "BSearchLookUpEditXnoNova"
        Me.BSearchLookUpEditXnoNova.NoUpAndDown = True
        Me.BSearchLookUpEditXnoNova.OknoZVonka = False
        Me.BSearchLookUpEditXnoNova.ParentObject = Nothing
        Me.BSearchLookUpEditXnoNova.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoNova.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoNova.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoNova.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoNova.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoNova.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoNova.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoNova.Properties.PopupView = Me.BSearchLookUpEditXno2View
        Me.BSearchLookUpEditXnoNova.Size = New System.Drawing.Size(337, 20)
        Me.BSearchLookUpEditXnoNova.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoNova.TabIndex = 9
        Me.BSearchLookUpEditXnoNova.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoNova.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditXnoNova.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno2View
        '
        Me.BSearchLookUpEditXno2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno2View.Name = "BSearchLookUpEditXno2View"
        Me.BSearchLookUpEditXno2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno2View.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoPovodna
        '
        Me.BSearchLookUpEditXnoPovodna.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoPovodna.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoPovodna.DetailMember = Nothing
        Me.BSearchLookUpEditXnoPovodna.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoPovodna.EnterIndex = 0
        Me.BSearchLookUpEditXnoPovodna.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoPovodna.EnterStop = False
        Me.BSearchLookUpEditXnoPovodna.Funkcie = Nothing
        Me.BSearchLookUpEditXnoPovodna.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoPovodna.Location = New System.Drawing.Point(111, 12)
        Me.BSearchLookUpEditXnoPovodna.Name = "BSearchLookUpEditXnoPovodna"
        Me.BSearchLookUpEditXnoPovodna.NoUpAndDown = True
        Me.BSearchLookUpEditXnoPovodna.OknoZVonka = False
        Me.BSearchLookUpEditXnoPovodna.ParentObject = Nothing
        Me.BSearchLookUpEditXnoPovodna.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoPovodna.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoPovodna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoPovodna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoPovodna.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoPovodna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoPovodna.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoPovodna.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoPovodna.Size = New System.Drawing.Size(337, 20)
        Me.BSearchLookUpEditXnoPovodna.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoPovodna.TabIndex = 8
        Me.BSearchLookUpEditXnoPovodna.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoPovodna.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditXnoPovodna.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.EnterIndex = 0
        Me.BSimpleButtonZrus.EnterMoveNextControl = False
        Me.BSimpleButtonZrus.EnterStop = False
        Me.BSimpleButtonZrus.Location = New System.Drawing.Point(273, 168)
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        Me.BSimpleButtonZrus.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrus.Size = New System.Drawing.Size(125, 22)
        Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrus.TabIndex = 7
        Me.BSimpleButtonZrus.Text = "Zruš"
        '
        'BSimpleButtonZmen
        '
        Me.BSimpleButtonZmen.EnterIndex = 0
        Me.BSimpleButtonZmen.EnterMoveNextControl = False
        Me.BSimpleButtonZmen.EnterStop = False
        Me.BSimpleButtonZmen.Location = New System.Drawing.Point(129, 168)
        Me.BSimpleButtonZmen.Name = "BSimpleButtonZmen"
        Me.BSimpleButtonZmen.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZmen.Size = New System.Drawing.Size(130, 22)
        Me.BSimpleButtonZmen.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZmen.TabIndex = 6
        Me.BSimpleButtonZmen.Text = "Zmeniť odchýlky"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.SimpleLabelItem1, Me.BLayoutControlItem5, Me.BLayoutControlItem6})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(460, 202)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(440, 74)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSimpleButtonZmen
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(117, 156)
        Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(134, 26)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(134, 26)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(134, 26)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSimpleButtonZrus
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(261, 156)
        Me.BLayoutControlItem4.MaxSize = New System.Drawing.Size(129, 26)
        Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(129, 26)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(129, 26)
        Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(440, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 156)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(117, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(251, 156)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(390, 156)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(50, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(50, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(50, 26)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 132)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(440, 24)
        Me.SimpleLabelItem1.Text = "Pomocou tejto fukcie zmeníte už použitú odchýlku v aktuálnom účtovnom období"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BSearchLookUpEditXnoPovodna
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(440, 24)
        Me.BLayoutControlItem5.Text = "Pôvodná odchýlka"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BSearchLookUpEditXnoNova
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(440, 24)
        Me.BLayoutControlItem6.Text = "Nová odchýlka"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(87, 13)
        '
        'HromadnaZmenaOdchylok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(460, 202)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.MinimumSize = New System.Drawing.Size(462, 234)
        Me.Name = "HromadnaZmenaOdchylok"
        Me.Text = "Hromadná zmena odchýlok"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditXnoNova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoPovodna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrus As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZmen As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSearchLookUpEditXnoNova As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Public WithEvents BSearchLookUpEditXnoPovodna As Fw.Win.bSearchLookUpEditXno
End Class
End Namespace
