Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VyrobneCisloNove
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
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BTextEditVyrobneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemVyrobneCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButtonUlozit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItemUlozit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButtonNovy = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItemNovy = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobneCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUlozit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNovy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonUlozit)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNovy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobneCislo)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(690, 192, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(370, 70)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemVyrobneCislo, Me.BLayoutControlItemNovy, Me.BLayoutControlItemUlozit, Me.BLayoutControlItemZrusit})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(370, 70)
        Me.Root.TextVisible = False
        '
        'BTextEditVyrobneCislo
        '
        Me.BTextEditVyrobneCislo.EnterIndex = 0
        Me.BTextEditVyrobneCislo.EnterStop = False
        Me.BTextEditVyrobneCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditVyrobneCislo.Location = New System.Drawing.Point(83, 12)
        Me.BTextEditVyrobneCislo.Name = "BTextEditVyrobneCislo"
        Me.BTextEditVyrobneCislo.NoUpAndDown = True
        Me.BTextEditVyrobneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobneCislo.Size = New System.Drawing.Size(275, 20)
        Me.BTextEditVyrobneCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditVyrobneCislo.TabIndex = 4
        '
        'BLayoutControlItemVyrobneCislo
        '
        Me.BLayoutControlItemVyrobneCislo.Control = Me.BTextEditVyrobneCislo
        Me.BLayoutControlItemVyrobneCislo.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemVyrobneCislo.Name = "BLayoutControlItemVyrobneCislo"
        Me.BLayoutControlItemVyrobneCislo.Padding = New DevExpress.XtraLayout.Utils.Padding(6, 2, 2, 2)
        Me.BLayoutControlItemVyrobneCislo.Size = New System.Drawing.Size(350, 24)
        Me.BLayoutControlItemVyrobneCislo.Text = "Výrobné číslo"
        Me.BLayoutControlItemVyrobneCislo.TextSize = New System.Drawing.Size(63, 13)
        '
        'BSimpleButtonUlozit
        '
        Me.BSimpleButtonUlozit.EnterIndex = 0
        Me.BSimpleButtonUlozit.EnterMoveNextControl = False
        Me.BSimpleButtonUlozit.EnterStop = False
        Me.BSimpleButtonUlozit.ImageOptions.Image = My.Resources.Resources.Action_Save_Close
        Me.BSimpleButtonUlozit.Location = New System.Drawing.Point(130, 36)
        Me.BSimpleButtonUlozit.Name = "BSimpleButtonUlozit"
        Me.BSimpleButtonUlozit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUlozit.Size = New System.Drawing.Size(106, 22)
        Me.BSimpleButtonUlozit.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonUlozit.TabIndex = 6
        Me.BSimpleButtonUlozit.Text = "Uložiť"
        '
        'BLayoutControlItemUlozit
        '
        Me.BLayoutControlItemUlozit.Control = Me.BSimpleButtonUlozit
        Me.BLayoutControlItemUlozit.Location = New System.Drawing.Point(118, 24)
        Me.BLayoutControlItemUlozit.Name = "BLayoutControlItemUlozit"
        Me.BLayoutControlItemUlozit.Size = New System.Drawing.Size(110, 26)
        Me.BLayoutControlItemUlozit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemUlozit.TextVisible = False
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(240, 36)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(118, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrusit.TabIndex = 7
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(228, 24)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(122, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BSimpleButtonNovy
        '
        Me.BSimpleButtonNovy.EnterIndex = 0
        Me.BSimpleButtonNovy.EnterMoveNextControl = False
        Me.BSimpleButtonNovy.EnterStop = False
        Me.BSimpleButtonNovy.ImageOptions.Image = My.Resources.Resources.Action_New
        Me.BSimpleButtonNovy.Location = New System.Drawing.Point(12, 36)
        Me.BSimpleButtonNovy.Name = "BSimpleButtonNovy"
        Me.BSimpleButtonNovy.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNovy.Size = New System.Drawing.Size(114, 22)
        Me.BSimpleButtonNovy.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonNovy.TabIndex = 5
        Me.BSimpleButtonNovy.Text = "Nový"
        '
        'BLayoutControlItemNovy
        '
        Me.BLayoutControlItemNovy.Control = Me.BSimpleButtonNovy
        Me.BLayoutControlItemNovy.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemNovy.Name = "BLayoutControlItemNovy"
        Me.BLayoutControlItemNovy.Size = New System.Drawing.Size(118, 26)
        Me.BLayoutControlItemNovy.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemNovy.TextVisible = False
        '
        'VyrobneCisloNove
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(370, 70)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "VyrobneCisloNove"
        Me.Text = "Nové výrobné číslo"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobneCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUlozit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNovy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditVyrobneCislo As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemVyrobneCislo As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonUlozit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonNovy As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemNovy As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemUlozit As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As Fw.Win.bLayoutControlItem
End Class
End Namespace
