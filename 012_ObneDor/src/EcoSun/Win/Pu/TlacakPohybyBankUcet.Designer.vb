Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakPohybyBankUcet
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.EditBankovyUcet = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutBankovyUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutDatumOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutDatumDo = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutBankovyUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.EditDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.EditDatumOd)
        Me.BLayoutControl1.Controls.Add(Me.EditBankovyUcet)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutBankovyUcet, Me.EmptySpaceItem1, Me.LayoutDatumOd, Me.LayoutDatumDo})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'EditBankovyUcet
        '
        Me.EditBankovyUcet.DajLenPrezeranie = False
        Me.EditBankovyUcet.EditValueObject = Nothing
        Me.EditBankovyUcet.EnterIndex = 0
        Me.EditBankovyUcet.EnterStop = False
        Me.EditBankovyUcet.HodnotaAutomatickyPamatat = True
        Me.EditBankovyUcet.Location = New System.Drawing.Point(75, 5)
        Me.EditBankovyUcet.Name = "EditBankovyUcet"
        Me.EditBankovyUcet.NoCriteriaAutoHodnota = False
        Me.EditBankovyUcet.NoUpAndDown = True
        Me.EditBankovyUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditBankovyUcet.Size = New System.Drawing.Size(521, 20)
        Me.EditBankovyUcet.StyleController = Me.BLayoutControl1
        Me.EditBankovyUcet.TabIndex = 4
        Me.EditBankovyUcet.VypniTriBodkyTlacitka = False
        '
        'LayoutBankovyUcet
        '
        Me.LayoutBankovyUcet.Control = Me.EditBankovyUcet
        Me.LayoutBankovyUcet.Location = New System.Drawing.Point(0, 0)
        Me.LayoutBankovyUcet.Name = "LayoutBankovyUcet"
        Me.LayoutBankovyUcet.Size = New System.Drawing.Size(601, 30)
        Me.LayoutBankovyUcet.Text = "Bankový účet"
        Me.LayoutBankovyUcet.TextSize = New System.Drawing.Size(65, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 323)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditDatumOd
        '
        Me.EditDatumOd.EditValue = Nothing
        Me.EditDatumOd.EnterIndex = 0
        Me.EditDatumOd.EnterStop = False
        Me.EditDatumOd.HodnotaAutomatickyPamatat = True
        Me.EditDatumOd.Location = New System.Drawing.Point(75, 35)
        Me.EditDatumOd.Name = "EditDatumOd"
        Me.EditDatumOd.NoUpAndDown = True
        Me.EditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.EditDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditDatumOd.Size = New System.Drawing.Size(220, 20)
        Me.EditDatumOd.StyleController = Me.BLayoutControl1
        Me.EditDatumOd.TabIndex = 5
        '
        'LayoutDatumOd
        '
        Me.LayoutDatumOd.Control = Me.EditDatumOd
        Me.LayoutDatumOd.Location = New System.Drawing.Point(0, 30)
        Me.LayoutDatumOd.Name = "LayoutDatumOd"
        Me.LayoutDatumOd.Size = New System.Drawing.Size(300, 30)
        Me.LayoutDatumOd.Text = "Od"
        Me.LayoutDatumOd.TextSize = New System.Drawing.Size(65, 13)
        '
        'EditDatumDo
        '
        Me.EditDatumDo.EditValue = Nothing
        Me.EditDatumDo.EnterIndex = 0
        Me.EditDatumDo.EnterStop = False
        Me.EditDatumDo.HodnotaAutomatickyPamatat = True
        Me.EditDatumDo.Location = New System.Drawing.Point(375, 35)
        Me.EditDatumDo.Name = "EditDatumDo"
        Me.EditDatumDo.NoUpAndDown = True
        Me.EditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.EditDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditDatumDo.Size = New System.Drawing.Size(221, 20)
        Me.EditDatumDo.StyleController = Me.BLayoutControl1
        Me.EditDatumDo.TabIndex = 6
        '
        'LayoutDatumDo
        '
        Me.LayoutDatumDo.Control = Me.EditDatumDo
        Me.LayoutDatumDo.Location = New System.Drawing.Point(300, 30)
        Me.LayoutDatumDo.Name = "LayoutDatumDo"
        Me.LayoutDatumDo.Size = New System.Drawing.Size(301, 30)
        Me.LayoutDatumDo.Text = "Do"
        Me.LayoutDatumDo.TextSize = New System.Drawing.Size(65, 13)
        '
        'TlacakPohybyBankUcet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakPohybyBankUcet"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutBankovyUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents EditBankovyUcet As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutBankovyUcet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EditDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutDatumOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutDatumDo As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
