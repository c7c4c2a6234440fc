Namespace SelneRix.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TlacakPuHlavnaKniha
    Inherits TlacakSelneRix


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
        Me.UPanelVyberObdobia1 = New uPanelVyberObdobia()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BRadioGroupTypHK = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckedComboBoxEditTypUctu = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditHS = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckEditPoStrediskach = New ObneDor.Fw.Win.bCheckEdit()
        Me.BGridLookUpEditXno1 = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPuVykaz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypUctu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditUctTriedy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupTypHK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditTypUctu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPoStrediskach.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPuVykaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypUctu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUctTriedy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUctTriedy)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupTypHK)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTypUctu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditHS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPoStrediskach)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXno1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelVyberObdobia1)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItemPuVykaz, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItemTypUctu, Me.BLayoutControlItem4, Me.BEmptySpaceItem1, Me.BLayoutControlItem3})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'UPanelVyberObdobia1
        '
        Me.UPanelVyberObdobia1.Location = New System.Drawing.Point(5, 128)
        Me.UPanelVyberObdobia1.MinimumSize = New System.Drawing.Size(439, 155)
        Me.UPanelVyberObdobia1.Name = "UPanelVyberObdobia1"
        Me.UPanelVyberObdobia1.Size = New System.Drawing.Size(489, 155)
        Me.UPanelVyberObdobia1.TabIndex = 4
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 348)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 35)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(499, 123)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(102, 165)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(278, 60)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(323, 33)
        '
        'BRadioGroupTypHK
        '
        Me.BRadioGroupTypHK.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupTypHK.Location = New System.Drawing.Point(98, 65)
        Me.BRadioGroupTypHK.Name = "BRadioGroupTypHK"
        Me.BRadioGroupTypHK.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupTypHK.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupTypHK.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupTypHK.Properties.Columns = 2
        Me.BRadioGroupTypHK.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "Analytická"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "Syntetická")})
        Me.BRadioGroupTypHK.Size = New System.Drawing.Size(175, 23)
        Me.BRadioGroupTypHK.StyleController = Me.BLayoutControl1
        Me.BRadioGroupTypHK.TabIndex = 9
        '
        'BCheckedComboBoxEditTypUctu
        '
        Me.BCheckedComboBoxEditTypUctu.EditValue = ""
        Me.BCheckedComboBoxEditTypUctu.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditTypUctu.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditTypUctu.Location = New System.Drawing.Point(98, 98)
        Me.BCheckedComboBoxEditTypUctu.Name = "BCheckedComboBoxEditTypUctu"
        Me.BCheckedComboBoxEditTypUctu.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditTypUctu.NoUpAndDown = False
        Me.BCheckedComboBoxEditTypUctu.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditTypUctu.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditTypUctu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditTypUctu.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditTypUctu.Size = New System.Drawing.Size(498, 20)
        Me.BCheckedComboBoxEditTypUctu.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditTypUctu.TabIndex = 8
        '
        'BCheckedComboBoxEditHS
        '
        Me.BCheckedComboBoxEditHS.EditValue = ""
        Me.BCheckedComboBoxEditHS.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditHS.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditHS.Location = New System.Drawing.Point(98, 35)
        Me.BCheckedComboBoxEditHS.Name = "BCheckedComboBoxEditHS"
        Me.BCheckedComboBoxEditHS.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditHS.NoUpAndDown = False
        Me.BCheckedComboBoxEditHS.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditHS.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditHS.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditHS.Size = New System.Drawing.Size(498, 20)
        Me.BCheckedComboBoxEditHS.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditHS.TabIndex = 7
        '
        'BCheckEditPoStrediskach
        '
        Me.BCheckEditPoStrediskach.EnterIndex = 0
        Me.BCheckEditPoStrediskach.EnterStop = False
        Me.BCheckEditPoStrediskach.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPoStrediskach.Location = New System.Drawing.Point(5, 293)
        Me.BCheckEditPoStrediskach.Name = "BCheckEditPoStrediskach"
        Me.BCheckEditPoStrediskach.Properties.Caption = "Účty rozpísať po HS"
        Me.BCheckEditPoStrediskach.Size = New System.Drawing.Size(591, 20)
        Me.BCheckEditPoStrediskach.StyleController = Me.BLayoutControl1
        Me.BCheckEditPoStrediskach.TabIndex = 6
        '
        'BGridLookUpEditXno1
        '
        Me.BGridLookUpEditXno1.DetailMember = Nothing
        Me.BGridLookUpEditXno1.EditValue = "-"
        Me.BGridLookUpEditXno1.EditValueObject = Nothing
        Me.BGridLookUpEditXno1.EnterIndex = 0
        Me.BGridLookUpEditXno1.EnterStop = False
        Me.BGridLookUpEditXno1.Funkcie = Nothing
        Me.BGridLookUpEditXno1.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXno1.Location = New System.Drawing.Point(98, 5)
        Me.BGridLookUpEditXno1.Name = "BGridLookUpEditXno1"
        Me.BGridLookUpEditXno1.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXno1.NoUpAndDown = False
        Me.BGridLookUpEditXno1.ParentObject = Nothing
        Me.BGridLookUpEditXno1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXno1.Properties.NullText = "-"
        Me.BGridLookUpEditXno1.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXno1.Size = New System.Drawing.Size(498, 20)
        Me.BGridLookUpEditXno1.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXno1.TabIndex = 5
        Me.BGridLookUpEditXno1.VypniEditTlacitka = False
        Me.BGridLookUpEditXno1.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXno1.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelVyberObdobia1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 165)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(449, 165)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(499, 165)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemPuVykaz
        '
        Me.LayoutControlItemPuVykaz.Control = Me.BGridLookUpEditXno1
        Me.LayoutControlItemPuVykaz.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPuVykaz.Name = "LayoutControlItemPuVykaz"
        Me.LayoutControlItemPuVykaz.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItemPuVykaz.Text = "Doklad"
        Me.LayoutControlItemPuVykaz.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditPoStrediskach
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 288)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckedComboBoxEditHS
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItem2.Text = "Za hosp. stredisko"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItemTypUctu
        '
        Me.BLayoutControlItemTypUctu.Control = Me.BCheckedComboBoxEditTypUctu
        Me.BLayoutControlItemTypUctu.Location = New System.Drawing.Point(0, 93)
        Me.BLayoutControlItemTypUctu.Name = "BLayoutControlItemTypUctu"
        Me.BLayoutControlItemTypUctu.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItemTypUctu.Text = "Typ účtu"
        Me.BLayoutControlItemTypUctu.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BRadioGroupTypHK
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItem4.MaxSize = New System.Drawing.Size(0, 33)
        Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(153, 33)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(278, 33)
        Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem4.Text = "Typ hlavnej knihy"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(88, 13)
        '
        'BCheckEditUctTriedy
        '
        Me.BCheckEditUctTriedy.EnterIndex = 0
        Me.BCheckEditUctTriedy.EnterStop = False
        Me.BCheckEditUctTriedy.HodnotaAutomatickyPamatat = False
        Me.BCheckEditUctTriedy.Location = New System.Drawing.Point(5, 323)
        Me.BCheckEditUctTriedy.Name = "BCheckEditUctTriedy"
        Me.BCheckEditUctTriedy.Properties.Caption = "Sumarizovať podľa účtovných tried"
        Me.BCheckEditUctTriedy.Size = New System.Drawing.Size(591, 20)
        Me.BCheckEditUctTriedy.StyleController = Me.BLayoutControl1
        Me.BCheckEditUctTriedy.TabIndex = 10
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditUctTriedy
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 318)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'TlacakPuHlavnaKniha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakPuHlavnaKniha"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupTypHK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditTypUctu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPoStrediskach.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPuVykaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypUctu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUctTriedy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UPanelVyberObdobia1 As uPanelVyberObdobia
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BGridLookUpEditXno1 As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPuVykaz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPoStrediskach As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditHS As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditTypUctu As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemTypUctu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupTypHK As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditUctTriedy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
