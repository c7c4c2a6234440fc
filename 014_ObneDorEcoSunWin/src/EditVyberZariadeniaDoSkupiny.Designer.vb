<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVyberZariadeniaDoSkupiny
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVyberZariadeniaDoSkupiny))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonPridatDoSkupiny = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditZariadenia = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButtonOdobratZoSkupiny = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOdobratZoSkupiny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPridatDoSkupiny)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(339, 67)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonPridatDoSkupiny
        '
        Me.BSimpleButtonPridatDoSkupiny.EnterIndex = 0
        Me.BSimpleButtonPridatDoSkupiny.EnterMoveNextControl = False
        Me.BSimpleButtonPridatDoSkupiny.EnterStop = False
        Me.BSimpleButtonPridatDoSkupiny.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonPridatDoSkupiny.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonPridatDoSkupiny.Location = New System.Drawing.Point(5, 35)
        Me.BSimpleButtonPridatDoSkupiny.Name = "BSimpleButtonPridatDoSkupiny"
        Me.BSimpleButtonPridatDoSkupiny.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPridatDoSkupiny.Size = New System.Drawing.Size(159, 22)
        Me.BSimpleButtonPridatDoSkupiny.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPridatDoSkupiny.TabIndex = 5
        Me.BSimpleButtonPridatDoSkupiny.Text = resources.GetString("BSimpleButtonPridatDoSkupiny.Text")
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(339, 67)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonPridatDoSkupiny
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(169, 37)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BCheckedComboBoxEditZariadenia
        '
        Me.BCheckedComboBoxEditZariadenia.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditZariadenia.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditZariadenia.Location = New System.Drawing.Point(60, 5)
        Me.BCheckedComboBoxEditZariadenia.Name = "BCheckedComboBoxEditZariadenia"
        Me.BCheckedComboBoxEditZariadenia.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditZariadenia.NoUpAndDown = False
        Me.BCheckedComboBoxEditZariadenia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditZariadenia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCheckedComboBoxEditZariadenia.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditZariadenia.Size = New System.Drawing.Size(274, 20)
        Me.BCheckedComboBoxEditZariadenia.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditZariadenia.TabIndex = 6
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckedComboBoxEditZariadenia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(339, 30)
        Me.BLayoutControlItem1.Text = resources.GetString("BLayoutControlItem1.Text")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(50, 13)
        '
        'BSimpleButtonOdobratZoSkupiny
        '
        Me.BSimpleButtonOdobratZoSkupiny.EnterIndex = 0
        Me.BSimpleButtonOdobratZoSkupiny.EnterMoveNextControl = False
        Me.BSimpleButtonOdobratZoSkupiny.EnterStop = False
        Me.BSimpleButtonOdobratZoSkupiny.ImageOptions.Image = CType(resources.GetObject("BSimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOdobratZoSkupiny.Location = New System.Drawing.Point(174, 35)
        Me.BSimpleButtonOdobratZoSkupiny.Name = "BSimpleButtonOdobratZoSkupiny"
        Me.BSimpleButtonOdobratZoSkupiny.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdobratZoSkupiny.Size = New System.Drawing.Size(160, 22)
        Me.BSimpleButtonOdobratZoSkupiny.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOdobratZoSkupiny.TabIndex = 7
        Me.BSimpleButtonOdobratZoSkupiny.Text = resources.GetString("BSimpleButtonOdobratZoSkupiny.Text")
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonOdobratZoSkupiny
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(169, 30)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(170, 37)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EditVyberZariadeniaDoSkupiny
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(339, 67)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVyberZariadeniaDoSkupiny"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonPridatDoSkupiny As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonOdobratZoSkupiny As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCheckedComboBoxEditZariadenia As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
