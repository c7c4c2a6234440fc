Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVyberPreDepartment
    Inherits ObneDor.Fw.Win.bXtraForm

    'Formulár prepísať i na uvoľnenie komponentov, ak pôvodná metóda uvoľnenia neuvoľní všetky komponenty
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

    'Požadované systémom pre návrhár formulárov
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Nasledujúca procedúra je vyžadovaná pre Návrhár formulárov
    'Môže sa upravovať pomocou Návrhára formulárov. 
    'Neupravovať pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonCancel = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonSave = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelVyberTSZoSkupiny = New ObneDor.Fw.Win.uPanelVyberZoSkupiny()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonCancel)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSave)
        Me.BLayoutControl1.Controls.Add(Me.UPanelVyberTSZoSkupiny)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(540, 336)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonCancel
        '
        Me.BSimpleButtonCancel.EnterIndex = 0
        Me.BSimpleButtonCancel.EnterMoveNextControl = False
        Me.BSimpleButtonCancel.EnterStop = False
        Me.BSimpleButtonCancel.Image = My.Resources.Resources.Action_Close
        Me.BSimpleButtonCancel.Location = New System.Drawing.Point(402, 294)
        Me.BSimpleButtonCancel.Name = "BSimpleButtonCancel"
        Me.BSimpleButtonCancel.Size = New System.Drawing.Size(126, 30)
        Me.BSimpleButtonCancel.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonCancel.TabIndex = 6
        Me.BSimpleButtonCancel.Text = "Zavrieť"
        '
        'BSimpleButtonSave
        '
        Me.BSimpleButtonSave.EnterIndex = 0
        Me.BSimpleButtonSave.EnterMoveNextControl = False
        Me.BSimpleButtonSave.EnterStop = False
        Me.BSimpleButtonSave.Image = My.Resources.Resources.Action_Save_Close
        Me.BSimpleButtonSave.Location = New System.Drawing.Point(272, 294)
        Me.BSimpleButtonSave.Name = "BSimpleButtonSave"
        Me.BSimpleButtonSave.Size = New System.Drawing.Size(126, 30)
        Me.BSimpleButtonSave.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonSave.TabIndex = 5
        Me.BSimpleButtonSave.Text = "Uložiť"
        '
        'UPanelVyberTSZoSkupiny
        '
        Me.UPanelVyberTSZoSkupiny.Location = New System.Drawing.Point(12, 12)
        Me.UPanelVyberTSZoSkupiny.Name = "UPanelVyberTSZoSkupiny"
        Me.UPanelVyberTSZoSkupiny.Size = New System.Drawing.Size(516, 278)
        Me.UPanelVyberTSZoSkupiny.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(540, 336)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelVyberTSZoSkupiny
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(520, 282)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 282)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 34)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 34)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(260, 34)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonSave
        Me.LayoutControlItem2.Location = New System.Drawing.Point(260, 282)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(60, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(130, 34)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonCancel
        Me.LayoutControlItem3.Location = New System.Drawing.Point(390, 282)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(68, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(130, 34)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'FormVyberPreDepartment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 336)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormVyberPreDepartment"
        Me.Text = "Výber TS pre department"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelVyberTSZoSkupiny As ObneDor.Fw.Win.uPanelVyberZoSkupiny
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonCancel As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonSave As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
