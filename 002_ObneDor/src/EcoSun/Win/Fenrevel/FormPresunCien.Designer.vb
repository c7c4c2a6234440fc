Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPresunCien
    Inherits Global.ObneDor.Fw.Win.bXtraForm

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
        Me.BTextEditSkladZdroj = New ObneDor.Fw.Win.bTextEdit()
        Me.btnCancel = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnSave = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXnoSkladCiel = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditCenaZdroj = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditCenaCiel = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditTypVyberu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditPlatnost = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditSkladZdroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkladCiel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditCenaZdroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditCenaCiel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPlatnost)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypVyberu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditCenaCiel)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditCenaZdroj)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkladZdroj)
        Me.BLayoutControl1.Controls.Add(Me.btnCancel)
        Me.BLayoutControl1.Controls.Add(Me.btnSave)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkladCiel)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(308, 296)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditSkladZdroj
        '
        Me.BTextEditSkladZdroj.Enabled = False
        Me.BTextEditSkladZdroj.EnterMoveNextControl = True
        Me.BTextEditSkladZdroj.HodnotaAutomatickyPamatat = False
        Me.BTextEditSkladZdroj.Location = New System.Drawing.Point(111, 5)
        Me.BTextEditSkladZdroj.Name = "BTextEditSkladZdroj"
        Me.BTextEditSkladZdroj.NoUpAndDown = True
        Me.BTextEditSkladZdroj.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSkladZdroj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSkladZdroj.Size = New System.Drawing.Size(192, 20)
        Me.BTextEditSkladZdroj.StyleController = Me.BLayoutControl1
        Me.BTextEditSkladZdroj.TabIndex = 11
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(171, 269)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(132, 22)
        Me.btnCancel.StyleController = Me.BLayoutControl1
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Zavrieť"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(5, 269)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(156, 22)
        Me.btnSave.StyleController = Me.BLayoutControl1
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "Presunúť"
        '
        'BLookUpEditXnoSkladCiel
        '
        Me.BLookUpEditXnoSkladCiel.DetailMember = Nothing
        Me.BLookUpEditXnoSkladCiel.EditValueObject = Nothing
        Me.BLookUpEditXnoSkladCiel.EnterMoveNextControl = True
        Me.BLookUpEditXnoSkladCiel.Funkcie = Nothing
        Me.BLookUpEditXnoSkladCiel.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoSkladCiel.Location = New System.Drawing.Point(111, 35)
        Me.BLookUpEditXnoSkladCiel.Name = "BLookUpEditXnoSkladCiel"
        Me.BLookUpEditXnoSkladCiel.NoUpAndDown = True
        Me.BLookUpEditXnoSkladCiel.ParentObject = Nothing
        Me.BLookUpEditXnoSkladCiel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSkladCiel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoSkladCiel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSkladCiel.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoSkladCiel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoSkladCiel.Properties.NullText = "-"
        Me.BLookUpEditXnoSkladCiel.Size = New System.Drawing.Size(192, 20)
        Me.BLookUpEditXnoSkladCiel.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkladCiel.TabIndex = 5
        Me.BLookUpEditXnoSkladCiel.VypniEditTlacitka = False
        Me.BLookUpEditXnoSkladCiel.VypniGridTlacitko = False
        Me.BLookUpEditXnoSkladCiel.VypniTriBodkyTlacitka = False
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem10, Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(308, 296)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoSkladCiel
        Me.LayoutControlItem2.CustomizationFormText = "Sklad na ktorý"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(308, 30)
        Me.LayoutControlItem2.Text = "Sklad na ktorý"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(101, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(308, 10)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 205)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(308, 59)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 130)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(308, 15)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnSave
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(166, 32)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnCancel
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(166, 264)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(142, 32)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditSkladZdroj
        Me.LayoutControlItem1.CustomizationFormText = "Sklad z ktorého"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(308, 30)
        Me.LayoutControlItem1.Text = "Sklad z ktorého"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLookUpEditCenaZdroj
        '
        Me.BLookUpEditCenaZdroj.EnterMoveNextControl = True
        Me.BLookUpEditCenaZdroj.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditCenaZdroj.Location = New System.Drawing.Point(111, 75)
        Me.BLookUpEditCenaZdroj.Name = "BLookUpEditCenaZdroj"
        Me.BLookUpEditCenaZdroj.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditCenaZdroj.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditCenaZdroj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditCenaZdroj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditCenaZdroj.Properties.NullText = "-"
        Me.BLookUpEditCenaZdroj.Size = New System.Drawing.Size(192, 20)
        Me.BLookUpEditCenaZdroj.StyleController = Me.BLayoutControl1
        Me.BLookUpEditCenaZdroj.TabIndex = 17
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditCenaZdroj
        Me.LayoutControlItem5.CustomizationFormText = "Z akej ceny"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 70)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(308, 30)
        Me.LayoutControlItem5.Text = "Z akej ceny"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLookUpEditCenaCiel
        '
        Me.BLookUpEditCenaCiel.EnterMoveNextControl = True
        Me.BLookUpEditCenaCiel.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditCenaCiel.Location = New System.Drawing.Point(111, 105)
        Me.BLookUpEditCenaCiel.Name = "BLookUpEditCenaCiel"
        Me.BLookUpEditCenaCiel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditCenaCiel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditCenaCiel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditCenaCiel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditCenaCiel.Properties.NullText = "-"
        Me.BLookUpEditCenaCiel.Size = New System.Drawing.Size(192, 20)
        Me.BLookUpEditCenaCiel.StyleController = Me.BLayoutControl1
        Me.BLookUpEditCenaCiel.TabIndex = 18
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditCenaCiel
        Me.LayoutControlItem10.CustomizationFormText = "Na akú cenu"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 100)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(308, 30)
        Me.LayoutControlItem10.Text = "Na akú cenu"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLookUpEditTypVyberu
        '
        Me.BLookUpEditTypVyberu.EnterMoveNextControl = True
        Me.BLookUpEditTypVyberu.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditTypVyberu.Location = New System.Drawing.Point(111, 150)
        Me.BLookUpEditTypVyberu.Name = "BLookUpEditTypVyberu"
        Me.BLookUpEditTypVyberu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypVyberu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypVyberu.Properties.NullText = "-"
        Me.BLookUpEditTypVyberu.Size = New System.Drawing.Size(192, 20)
        Me.BLookUpEditTypVyberu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTypVyberu.TabIndex = 19
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditTypVyberu
        Me.LayoutControlItem3.CustomizationFormText = "Spôsob výberu"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 145)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(308, 30)
        Me.LayoutControlItem3.Text = "Spôsob výberu"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLookUpEditPlatnost
        '
        Me.BLookUpEditPlatnost.EnterMoveNextControl = True
        Me.BLookUpEditPlatnost.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditPlatnost.Location = New System.Drawing.Point(111, 180)
        Me.BLookUpEditPlatnost.Name = "BLookUpEditPlatnost"
        Me.BLookUpEditPlatnost.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPlatnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPlatnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPlatnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPlatnost.Properties.NullText = "-"
        Me.BLookUpEditPlatnost.Size = New System.Drawing.Size(192, 20)
        Me.BLookUpEditPlatnost.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPlatnost.TabIndex = 20
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditPlatnost
        Me.LayoutControlItem4.CustomizationFormText = "Dátum platnosti ceny"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 175)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(308, 30)
        Me.LayoutControlItem4.Text = "Dátum platnosti ceny"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(101, 13)
        '
        'FormPresunCien
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(308, 296)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormPresunCien"
        Me.Text = "Presun cien"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditSkladZdroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkladCiel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditCenaZdroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditCenaCiel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Global.ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLookUpEditXnoSkladCiel As Global.ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents Root As Global.ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Global.ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Global.ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Global.ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents btnCancel As Global.ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnSave As Global.ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSkladZdroj As Global.ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditCenaCiel As Global.ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLookUpEditCenaZdroj As Global.ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPlatnost As Global.ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLookUpEditTypVyberu As Global.ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Global.ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
