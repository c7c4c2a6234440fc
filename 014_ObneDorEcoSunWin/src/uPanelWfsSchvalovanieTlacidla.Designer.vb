<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelWfsSchvalovanieTlacidla
    Inherits ObneDor.Fw.Win.bPanelData

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelWfsSchvalovanieTlacidla))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.btnPozdrzat = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZamietnut = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonSchvalit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEditKomentar = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySchvalit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZamietnut = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPozdrzat = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BMemoEditKomentar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySchvalit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZamietnut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPozdrzat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.btnPozdrzat)
        Me.BLayoutControl1.Controls.Add(Me.btnZamietnut)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSchvalit)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditKomentar)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(400, 130)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'btnPozdrzat
        '
        Me.btnPozdrzat.EnterIndex = 0
        Me.btnPozdrzat.EnterMoveNextControl = False
        Me.btnPozdrzat.EnterStop = False
        Me.btnPozdrzat.ImageOptions.Image = My.Resources.Resources.pause
        Me.btnPozdrzat.Location = New System.Drawing.Point(266, 96)
        Me.btnPozdrzat.Name = "btnPozdrzat"
        Me.btnPozdrzat.PaintDisabledAsEnabled = False
        Me.btnPozdrzat.Size = New System.Drawing.Size(122, 22)
        Me.btnPozdrzat.StyleController = Me.BLayoutControl1
        Me.btnPozdrzat.TabIndex = 7
        Me.btnPozdrzat.Text = resources.GetString("btnPozdrzat.Text")
        '
        'btnZamietnut
        '
        Me.btnZamietnut.EnterIndex = 0
        Me.btnZamietnut.EnterMoveNextControl = False
        Me.btnZamietnut.EnterStop = False
        Me.btnZamietnut.ImageOptions.Image = My.Resources.Resources.Action_Deny
        Me.btnZamietnut.Location = New System.Drawing.Point(139, 96)
        Me.btnZamietnut.Name = "btnZamietnut"
        Me.btnZamietnut.PaintDisabledAsEnabled = False
        Me.btnZamietnut.Size = New System.Drawing.Size(123, 22)
        Me.btnZamietnut.StyleController = Me.BLayoutControl1
        Me.btnZamietnut.TabIndex = 6
        Me.btnZamietnut.Text = resources.GetString("btnZamietnut.Text")
        '
        'BSimpleButtonSchvalit
        '
        Me.BSimpleButtonSchvalit.EnterIndex = 0
        Me.BSimpleButtonSchvalit.EnterMoveNextControl = False
        Me.BSimpleButtonSchvalit.EnterStop = False
        Me.BSimpleButtonSchvalit.ImageOptions.Image = My.Resources.Resources.Action_Grant
        Me.BSimpleButtonSchvalit.Location = New System.Drawing.Point(12, 96)
        Me.BSimpleButtonSchvalit.Name = "BSimpleButtonSchvalit"
        Me.BSimpleButtonSchvalit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSchvalit.Size = New System.Drawing.Size(123, 22)
        Me.BSimpleButtonSchvalit.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonSchvalit.TabIndex = 5
        Me.BSimpleButtonSchvalit.Text = resources.GetString("BSimpleButtonSchvalit.Text")
        '
        'BMemoEditKomentar
        '
        Me.BMemoEditKomentar.Location = New System.Drawing.Point(12, 28)
        Me.BMemoEditKomentar.Name = "BMemoEditKomentar"
        Me.BMemoEditKomentar.NoUpAndDown = False
        Me.BMemoEditKomentar.Size = New System.Drawing.Size(376, 64)
        Me.BMemoEditKomentar.StyleController = Me.BLayoutControl1
        Me.BMemoEditKomentar.TabIndex = 4
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.laySchvalit, Me.layZamietnut, Me.layPozdrzat})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(400, 130)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BMemoEditKomentar
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(380, 84)
        Me.BLayoutControlItem1.Text = resources.GetString("BLayoutControlItem1.Text")
        Me.BLayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(46, 13)
        '
        'laySchvalit
        '
        Me.laySchvalit.Control = Me.BSimpleButtonSchvalit
        Me.laySchvalit.Location = New System.Drawing.Point(0, 84)
        Me.laySchvalit.Name = "laySchvalit"
        Me.laySchvalit.Size = New System.Drawing.Size(127, 26)
        Me.laySchvalit.TextSize = New System.Drawing.Size(0, 0)
        Me.laySchvalit.TextVisible = False
        '
        'layZamietnut
        '
        Me.layZamietnut.Control = Me.btnZamietnut
        Me.layZamietnut.Location = New System.Drawing.Point(127, 84)
        Me.layZamietnut.Name = "layZamietnut"
        Me.layZamietnut.Size = New System.Drawing.Size(127, 26)
        Me.layZamietnut.TextSize = New System.Drawing.Size(0, 0)
        Me.layZamietnut.TextVisible = False
        '
        'layPozdrzat
        '
        Me.layPozdrzat.Control = Me.btnPozdrzat
        Me.layPozdrzat.Location = New System.Drawing.Point(254, 84)
        Me.layPozdrzat.Name = "layPozdrzat"
        Me.layPozdrzat.Size = New System.Drawing.Size(126, 26)
        Me.layPozdrzat.TextSize = New System.Drawing.Size(0, 0)
        Me.layPozdrzat.TextVisible = False
        '
        'uPanelWfsSchvalovanieTlacidla
        '
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelWfsSchvalovanieTlacidla"
        Me.Size = New System.Drawing.Size(400, 130)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BMemoEditKomentar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySchvalit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZamietnut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPozdrzat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BMemoEditKomentar As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonSchvalit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents laySchvalit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnPozdrzat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnZamietnut As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layZamietnut As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layPozdrzat As ObneDor.Fw.Win.bLayoutControlItem

End Class
