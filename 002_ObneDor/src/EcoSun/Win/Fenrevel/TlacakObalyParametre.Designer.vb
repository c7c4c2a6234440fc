Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakObalyParametre
    Inherits ObneDor.EcoSun.Win.Fenrevel.TlacakBaseFenrevel

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BImageComboBoxMesiac = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxAgenda = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItemMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemAgenda = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxAgenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemAgenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxAgenda)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(400, 180)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemMesiac, Me.LayoutControlItemAgenda, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(400, 180)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BImageComboBoxMesiac
        '
        Me.BImageComboBoxMesiac.Name = "BImageComboBoxMesiac"
        Me.BImageComboBoxMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxMesiac.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.BImageComboBoxMesiac.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxAgenda
        '
        Me.BImageComboBoxAgenda.Name = "BImageComboBoxAgenda"
        Me.BImageComboBoxAgenda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxAgenda.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.BImageComboBoxAgenda.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemMesiac
        '
        Me.LayoutControlItemMesiac.Control = Me.BImageComboBoxMesiac
        Me.LayoutControlItemMesiac.Name = "LayoutControlItemMesiac"
        Me.LayoutControlItemMesiac.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemMesiac.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItemMesiac.Text = "Mesiac"
        '
        'LayoutControlItemAgenda
        '
        Me.LayoutControlItemAgenda.Control = Me.BImageComboBoxAgenda
        Me.LayoutControlItemAgenda.Name = "LayoutControlItemAgenda"
        Me.LayoutControlItemAgenda.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemAgenda.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItemAgenda.Text = "Agenda"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(380, 112)
        '
        'TlacakObalyParametre
        '
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "TlacakObalyParametre"
        Me.Size = New System.Drawing.Size(400, 180)
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemAgenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxAgenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BImageComboBoxMesiac As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxAgenda As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemMesiac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemAgenda As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
