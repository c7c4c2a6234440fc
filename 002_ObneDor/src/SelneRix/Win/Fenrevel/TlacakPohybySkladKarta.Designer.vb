Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakPohybySkladKarta
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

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
        Me.RadiGroupVyberDat = New ObneDor.Fw.Win.bRadioGroupVyberZGridu()
        Me.LayoutRadioGroupVyberDat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GroupRozsahPohybov = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EditPartner = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutPartner = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditTyp = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadiGroupVyberDat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutRadioGroupVyberDat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupRozsahPohybov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPartner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPartner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.EditTyp)
        Me.BLayoutControl1.Controls.Add(Me.EditPartner)
        Me.BLayoutControl1.Controls.Add(Me.EditDo)
        Me.BLayoutControl1.Controls.Add(Me.EditOd)
        Me.BLayoutControl1.Controls.Add(Me.RadiGroupVyberDat)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-1272, 128, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutRadioGroupVyberDat, Me.EmptySpaceItem1, Me.GroupRozsahPohybov, Me.LayoutPartner, Me.LayoutTyp})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'RadiGroupVyberDat
        '
        Me.RadiGroupVyberDat.HodnotaAutomatickyPamatat = True
        Me.RadiGroupVyberDat.Location = New System.Drawing.Point(5, 5)
        Me.RadiGroupVyberDat.Name = "RadiGroupVyberDat"
        Me.RadiGroupVyberDat.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadiGroupVyberDat.Properties.Appearance.Options.UseBackColor = True
        Me.RadiGroupVyberDat.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadiGroupVyberDat.Properties.Columns = 2
        Me.RadiGroupVyberDat.Size = New System.Drawing.Size(591, 54)
        Me.RadiGroupVyberDat.StyleController = Me.BLayoutControl1
        Me.RadiGroupVyberDat.TabIndex = 4
        '
        'LayoutRadioGroupVyberDat
        '
        Me.LayoutRadioGroupVyberDat.Control = Me.RadiGroupVyberDat
        Me.LayoutRadioGroupVyberDat.Location = New System.Drawing.Point(0, 0)
        Me.LayoutRadioGroupVyberDat.Name = "LayoutRadioGroupVyberDat"
        Me.LayoutRadioGroupVyberDat.Size = New System.Drawing.Size(601, 64)
        Me.LayoutRadioGroupVyberDat.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutRadioGroupVyberDat.TextVisible = False
        '
        'EditOd
        '
        Me.EditOd.EditValue = Nothing
        Me.EditOd.EnterIndex = 0
        Me.EditOd.EnterStop = False
        Me.EditOd.HodnotaAutomatickyPamatat = True
        Me.EditOd.Location = New System.Drawing.Point(49, 90)
        Me.EditOd.Name = "EditOd"
        Me.EditOd.NoUpAndDown = True
        Me.EditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.EditOd.Properties.DisplayFormat.FormatString = "M"
        Me.EditOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EditOd.Properties.EditFormat.FormatString = "M"
        Me.EditOd.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EditOd.Properties.Mask.EditMask = "M"
        Me.EditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditOd.Size = New System.Drawing.Size(246, 20)
        Me.EditOd.StyleController = Me.BLayoutControl1
        Me.EditOd.TabIndex = 5
        '
        'LayoutOd
        '
        Me.LayoutOd.Control = Me.EditOd
        Me.LayoutOd.Location = New System.Drawing.Point(0, 0)
        Me.LayoutOd.Name = "LayoutOd"
        Me.LayoutOd.Size = New System.Drawing.Size(297, 30)
        Me.LayoutOd.Text = "Od"
        Me.LayoutOd.TextSize = New System.Drawing.Size(36, 13)
        '
        'EditDo
        '
        Me.EditDo.EditValue = Nothing
        Me.EditDo.EnterIndex = 0
        Me.EditDo.EnterStop = False
        Me.EditDo.HodnotaAutomatickyPamatat = True
        Me.EditDo.Location = New System.Drawing.Point(346, 90)
        Me.EditDo.Name = "EditDo"
        Me.EditDo.NoUpAndDown = True
        Me.EditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.EditDo.Properties.DisplayFormat.FormatString = "M"
        Me.EditDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EditDo.Properties.EditFormat.FormatString = "M"
        Me.EditDo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EditDo.Properties.Mask.EditMask = "M"
        Me.EditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditDo.Size = New System.Drawing.Size(247, 20)
        Me.EditDo.StyleController = Me.BLayoutControl1
        Me.EditDo.TabIndex = 6
        '
        'LayoutDo
        '
        Me.LayoutDo.Control = Me.EditDo
        Me.LayoutDo.Location = New System.Drawing.Point(297, 0)
        Me.LayoutDo.Name = "LayoutDo"
        Me.LayoutDo.Size = New System.Drawing.Size(298, 30)
        Me.LayoutDo.Text = "Do"
        Me.LayoutDo.TextSize = New System.Drawing.Size(36, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 178)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 205)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'GroupRozsahPohybov
        '
        Me.GroupRozsahPohybov.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutDo, Me.LayoutOd})
        Me.GroupRozsahPohybov.Location = New System.Drawing.Point(0, 64)
        Me.GroupRozsahPohybov.Name = "GroupRozsahPohybov"
        Me.GroupRozsahPohybov.OptionsItemText.TextToControlDistance = 5
        Me.GroupRozsahPohybov.Size = New System.Drawing.Size(601, 54)
        Me.GroupRozsahPohybov.Text = "Rozsah pohybov"
        '
        'EditPartner
        '
        Me.EditPartner.EnterMoveNextControl = True
        Me.EditPartner.HodnotaAutomatickyPamatat = True
        Me.EditPartner.Location = New System.Drawing.Point(46, 123)
        Me.EditPartner.Name = "EditPartner"
        Me.EditPartner.NoCriteriaAutoHodnota = False
        Me.EditPartner.NoUpAndDown = False
        Me.EditPartner.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.EditPartner.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.EditPartner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditPartner.Properties.IncrementalSearch = True
        Me.EditPartner.Properties.NullText = "Všetci partneri"
        Me.EditPartner.Properties.NullValuePrompt = "Všetci partneri"
        Me.EditPartner.Size = New System.Drawing.Size(550, 20)
        Me.EditPartner.StyleController = Me.BLayoutControl1
        Me.EditPartner.TabIndex = 8
        '
        'LayoutPartner
        '
        Me.LayoutPartner.Control = Me.EditPartner
        Me.LayoutPartner.Location = New System.Drawing.Point(0, 118)
        Me.LayoutPartner.Name = "LayoutPartner"
        Me.LayoutPartner.Size = New System.Drawing.Size(601, 30)
        Me.LayoutPartner.Text = "Partner"
        Me.LayoutPartner.TextSize = New System.Drawing.Size(36, 13)
        '
        'EditTyp
        '
        Me.EditTyp.EnterMoveNextControl = True
        Me.EditTyp.HodnotaAutomatickyPamatat = True
        Me.EditTyp.Location = New System.Drawing.Point(46, 153)
        Me.EditTyp.Name = "EditTyp"
        Me.EditTyp.NoCriteriaAutoHodnota = False
        Me.EditTyp.NoUpAndDown = False
        Me.EditTyp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.EditTyp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.EditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditTyp.Properties.IncrementalSearch = True
        Me.EditTyp.Properties.NullText = "Všetky typy pohybov"
        Me.EditTyp.Properties.NullValuePrompt = "Všetky typy pohybov"
        Me.EditTyp.Size = New System.Drawing.Size(550, 20)
        Me.EditTyp.StyleController = Me.BLayoutControl1
        Me.EditTyp.TabIndex = 9
        '
        'LayoutTyp
        '
        Me.LayoutTyp.Control = Me.EditTyp
        Me.LayoutTyp.Location = New System.Drawing.Point(0, 148)
        Me.LayoutTyp.Name = "LayoutTyp"
        Me.LayoutTyp.Size = New System.Drawing.Size(601, 30)
        Me.LayoutTyp.Text = "Typ"
        Me.LayoutTyp.TextSize = New System.Drawing.Size(36, 13)
        '
        'TlacakPohybySkladKarta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakPohybySkladKarta"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadiGroupVyberDat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRadioGroupVyberDat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupRozsahPohybov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPartner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTyp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RadiGroupVyberDat As ObneDor.Fw.Win.bRadioGroupVyberZGridu
    Friend WithEvents LayoutRadioGroupVyberDat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditTyp As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents EditPartner As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents GroupRozsahPohybov As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutPartner As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutTyp As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
