Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OknoImportZALDENIA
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
        Me.BSimpleButtonImportVsetko = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonImportPoloziek = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonImportDokladovVE = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportVsetko)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportPoloziek)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportDokladovVE)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(267, 133)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonImportVsetko
        '
        Me.BSimpleButtonImportVsetko.EnterIndex = 0
        Me.BSimpleButtonImportVsetko.EnterMoveNextControl = False
        Me.BSimpleButtonImportVsetko.EnterStop = False
        Me.BSimpleButtonImportVsetko.Location = New System.Drawing.Point(12, 99)
        Me.BSimpleButtonImportVsetko.Name = "BSimpleButtonImportVsetko"
        Me.BSimpleButtonImportVsetko.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportVsetko.Size = New System.Drawing.Size(243, 22)
        Me.BSimpleButtonImportVsetko.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonImportVsetko.TabIndex = 6
        Me.BSimpleButtonImportVsetko.Text = "Importuj všetko"
        '
        'BSimpleButtonImportPoloziek
        '
        Me.BSimpleButtonImportPoloziek.EnterIndex = 0
        Me.BSimpleButtonImportPoloziek.EnterMoveNextControl = False
        Me.BSimpleButtonImportPoloziek.EnterStop = False
        Me.BSimpleButtonImportPoloziek.Location = New System.Drawing.Point(12, 38)
        Me.BSimpleButtonImportPoloziek.Name = "BSimpleButtonImportPoloziek"
        Me.BSimpleButtonImportPoloziek.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportPoloziek.Size = New System.Drawing.Size(243, 22)
        Me.BSimpleButtonImportPoloziek.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonImportPoloziek.TabIndex = 5
        Me.BSimpleButtonImportPoloziek.Text = "Import položiek"
        '
        'BSimpleButtonImportDokladovVE
        '
        Me.BSimpleButtonImportDokladovVE.EnterIndex = 0
        Me.BSimpleButtonImportDokladovVE.EnterMoveNextControl = False
        Me.BSimpleButtonImportDokladovVE.EnterStop = False
        Me.BSimpleButtonImportDokladovVE.Location = New System.Drawing.Point(12, 12)
        Me.BSimpleButtonImportDokladovVE.Name = "BSimpleButtonImportDokladovVE"
        Me.BSimpleButtonImportDokladovVE.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportDokladovVE.Size = New System.Drawing.Size(243, 22)
        Me.BSimpleButtonImportDokladovVE.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonImportDokladovVE.TabIndex = 4
        Me.BSimpleButtonImportDokladovVE.Text = "Import dokladov VE"
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(267, 133)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonImportDokladovVE
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(247, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 52)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(247, 35)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonImportPoloziek
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 26)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(247, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSimpleButtonImportVsetko
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 87)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(247, 26)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'OknoImportZALDENIA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(267, 133)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "OknoImportZALDENIA"
        Me.Text = "Import z databázy VENTUS"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonImportVsetko As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonImportPoloziek As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonImportDokladovVE As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
