Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVyberUcastnikovSkolenia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVyberUcastnikovSkolenia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BCheckedComboBoxEditUcastniciSkolenia = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButtonPridatUcastnikov = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButtonOdobratUcastnikov = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditUcastniciSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOdobratUcastnikov)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPridatUcastnikov)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditUcastniciSkolenia)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(339, 70)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(339, 70)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BCheckedComboBoxEditUcastniciSkolenia
        '
        Me.BCheckedComboBoxEditUcastniciSkolenia.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditUcastniciSkolenia.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditUcastniciSkolenia.Location = New System.Drawing.Point(98, 12)
        Me.BCheckedComboBoxEditUcastniciSkolenia.Name = "BCheckedComboBoxEditUcastniciSkolenia"
        Me.BCheckedComboBoxEditUcastniciSkolenia.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditUcastniciSkolenia.NoUpAndDown = False
        Me.BCheckedComboBoxEditUcastniciSkolenia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditUcastniciSkolenia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditUcastniciSkolenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditUcastniciSkolenia.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditUcastniciSkolenia.Size = New System.Drawing.Size(229, 20)
        Me.BCheckedComboBoxEditUcastniciSkolenia.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditUcastniciSkolenia.TabIndex = 4
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckedComboBoxEditUcastniciSkolenia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(319, 24)
        Me.BLayoutControlItem1.Text = "Účastníci školenia"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(83, 13)
        '
        'BSimpleButtonPridatUcastnikov
        '
        Me.BSimpleButtonPridatUcastnikov.EnterIndex = 0
        Me.BSimpleButtonPridatUcastnikov.EnterMoveNextControl = False
        Me.BSimpleButtonPridatUcastnikov.EnterStop = False
        Me.BSimpleButtonPridatUcastnikov.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonPridatUcastnikov.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonPridatUcastnikov.Location = New System.Drawing.Point(12, 36)
        Me.BSimpleButtonPridatUcastnikov.Name = "BSimpleButtonPridatUcastnikov"
        Me.BSimpleButtonPridatUcastnikov.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPridatUcastnikov.Size = New System.Drawing.Size(156, 22)
        Me.BSimpleButtonPridatUcastnikov.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPridatUcastnikov.TabIndex = 5
        Me.BSimpleButtonPridatUcastnikov.Text = "Pridať účastníkov"
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonPridatUcastnikov
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BSimpleButtonOdobratUcastnikov
        '
        Me.BSimpleButtonOdobratUcastnikov.EnterIndex = 0
        Me.BSimpleButtonOdobratUcastnikov.EnterMoveNextControl = False
        Me.BSimpleButtonOdobratUcastnikov.EnterStop = False
        Me.BSimpleButtonOdobratUcastnikov.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOdobratUcastnikov.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOdobratUcastnikov.Location = New System.Drawing.Point(172, 36)
        Me.BSimpleButtonOdobratUcastnikov.Name = "BSimpleButtonOdobratUcastnikov"
        Me.BSimpleButtonOdobratUcastnikov.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdobratUcastnikov.Size = New System.Drawing.Size(155, 22)
        Me.BSimpleButtonOdobratUcastnikov.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOdobratUcastnikov.TabIndex = 6
        Me.BSimpleButtonOdobratUcastnikov.Text = "Odobrať účastníkov"
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSimpleButtonOdobratUcastnikov
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(160, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(159, 26)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EditVyberUcastnikovSkolenia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(339, 70)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVyberUcastnikovSkolenia"
        Me.Text = "Pridať / Odobrať účastníkov školenia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditUcastniciSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckedComboBoxEditUcastniciSkolenia As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonOdobratUcastnikov As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonPridatUcastnikov As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
