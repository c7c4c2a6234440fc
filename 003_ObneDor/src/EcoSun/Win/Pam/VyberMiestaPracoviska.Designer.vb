Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VyberMiestaPracoviska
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
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVyber = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSearchLookUpEditXnoVyberKraja = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoVyberOkresu = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoVyberObce = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BRadioGroupUrcenieMiesta = New ObneDor.Fw.Win.bRadioGroup()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciVyberObce = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciVyberOkresu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciVyberKraja = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditXnoVyberKraja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoVyberOkresu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoVyberObce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupUrcenieMiesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVyberObce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVyberOkresu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVyberKraja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVyber)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoVyberKraja)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoVyberOkresu)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoVyberObce)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupUrcenieMiesta)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(899, 57, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(540, 208)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BSimpleButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.Location = New System.Drawing.Point(396, 174)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.Size = New System.Drawing.Size(132, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        Me.BSimpleButton2.TabIndex = 9
        Me.BSimpleButton2.Text = "&Zruš"
        '
        'BSimpleButtonVyber
        '
        Me.BSimpleButtonVyber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BSimpleButtonVyber.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BSimpleButtonVyber.EnterIndex = 0
        Me.BSimpleButtonVyber.EnterMoveNextControl = False
        Me.BSimpleButtonVyber.EnterStop = False
        Me.BSimpleButtonVyber.Location = New System.Drawing.Point(225, 174)
        Me.BSimpleButtonVyber.Name = "BSimpleButtonVyber"
        Me.BSimpleButtonVyber.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVyber.Size = New System.Drawing.Size(124, 22)
        Me.BSimpleButtonVyber.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonVyber.TabIndex = 8
        Me.BSimpleButtonVyber.Text = "&Výber"
        '
        'BSearchLookUpEditXnoVyberKraja
        '
        Me.BSearchLookUpEditXnoVyberKraja.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoVyberKraja.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoVyberKraja.DetailMember = Nothing
        Me.BSearchLookUpEditXnoVyberKraja.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoVyberKraja.EnterIndex = 0
        Me.BSearchLookUpEditXnoVyberKraja.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoVyberKraja.EnterStop = False
        Me.BSearchLookUpEditXnoVyberKraja.Funkcie = Nothing
        Me.BSearchLookUpEditXnoVyberKraja.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoVyberKraja.Location = New System.Drawing.Point(225, 82)
        Me.BSearchLookUpEditXnoVyberKraja.Name = "BSearchLookUpEditXnoVyberKraja"
        Me.BSearchLookUpEditXnoVyberKraja.NoUpAndDown = True
        Me.BSearchLookUpEditXnoVyberKraja.OknoZVonka = False
        Me.BSearchLookUpEditXnoVyberKraja.ParentObject = Nothing
        Me.BSearchLookUpEditXnoVyberKraja.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoVyberKraja.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoVyberKraja.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoVyberKraja.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoVyberKraja.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoVyberKraja.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoVyberKraja.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoVyberKraja.Properties.PopupView = Me.GridView2
        Me.BSearchLookUpEditXnoVyberKraja.Size = New System.Drawing.Size(303, 20)
        Me.BSearchLookUpEditXnoVyberKraja.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoVyberKraja.TabIndex = 7
        Me.BSearchLookUpEditXnoVyberKraja.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoVyberKraja.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditXnoVyberKraja.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoVyberOkresu
        '
        Me.BSearchLookUpEditXnoVyberOkresu.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoVyberOkresu.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoVyberOkresu.DetailMember = Nothing
        Me.BSearchLookUpEditXnoVyberOkresu.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoVyberOkresu.EnterIndex = 0
        Me.BSearchLookUpEditXnoVyberOkresu.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoVyberOkresu.EnterStop = False
        Me.BSearchLookUpEditXnoVyberOkresu.Funkcie = Nothing
        Me.BSearchLookUpEditXnoVyberOkresu.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoVyberOkresu.Location = New System.Drawing.Point(225, 58)
        Me.BSearchLookUpEditXnoVyberOkresu.Name = "BSearchLookUpEditXnoVyberOkresu"
        Me.BSearchLookUpEditXnoVyberOkresu.NoUpAndDown = True
        Me.BSearchLookUpEditXnoVyberOkresu.OknoZVonka = False
        Me.BSearchLookUpEditXnoVyberOkresu.ParentObject = Nothing
        Me.BSearchLookUpEditXnoVyberOkresu.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoVyberOkresu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoVyberOkresu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoVyberOkresu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoVyberOkresu.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoVyberOkresu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoVyberOkresu.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoVyberOkresu.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditXnoVyberOkresu.Size = New System.Drawing.Size(303, 20)
        Me.BSearchLookUpEditXnoVyberOkresu.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoVyberOkresu.TabIndex = 6
        Me.BSearchLookUpEditXnoVyberOkresu.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoVyberOkresu.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditXnoVyberOkresu.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoVyberObce
        '
        Me.BSearchLookUpEditXnoVyberObce.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoVyberObce.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoVyberObce.DetailMember = Nothing
        Me.BSearchLookUpEditXnoVyberObce.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoVyberObce.EnterIndex = 0
        Me.BSearchLookUpEditXnoVyberObce.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoVyberObce.EnterStop = False
        Me.BSearchLookUpEditXnoVyberObce.Funkcie = Nothing
        Me.BSearchLookUpEditXnoVyberObce.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoVyberObce.Location = New System.Drawing.Point(225, 34)
        Me.BSearchLookUpEditXnoVyberObce.Name = "BSearchLookUpEditXnoVyberObce"
        Me.BSearchLookUpEditXnoVyberObce.NoUpAndDown = True
        Me.BSearchLookUpEditXnoVyberObce.OknoZVonka = False
        Me.BSearchLookUpEditXnoVyberObce.ParentObject = Nothing
        Me.BSearchLookUpEditXnoVyberObce.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoVyberObce.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoVyberObce.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoVyberObce.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoVyberObce.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoVyberObce.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoVyberObce.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoVyberObce.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoVyberObce.Size = New System.Drawing.Size(303, 20)
        Me.BSearchLookUpEditXnoVyberObce.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoVyberObce.TabIndex = 5
        Me.BSearchLookUpEditXnoVyberObce.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoVyberObce.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditXnoVyberObce.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BRadioGroupUrcenieMiesta
        '
        Me.BRadioGroupUrcenieMiesta.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupUrcenieMiesta.Location = New System.Drawing.Point(12, 28)
        Me.BRadioGroupUrcenieMiesta.Name = "BRadioGroupUrcenieMiesta"
        Me.BRadioGroupUrcenieMiesta.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupUrcenieMiesta.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupUrcenieMiesta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupUrcenieMiesta.Properties.Columns = 1
        Me.BRadioGroupUrcenieMiesta.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "Obec", True, Nothing, "Obec"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2, Short), "Okres", True, Nothing, "Okres"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(3, Short), "Kraj", True, Nothing, "Kraj"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(4, Short), "Celé územie Slovensko", True, Nothing, "Slovensko"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(5, Short), "Mimo územia Slovenska", True, Nothing, "MimoSK"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(6, Short), "Nie je možné určiť", True, Nothing, "Neurcite"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(7, Short), "program poskytovaný v zahraničí", True, Nothing, "program"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(8, Short), "e-learning", True, Nothing, "elearning"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(9, Short), "dochádza", True, Nothing, "dochadza")})
        Me.BRadioGroupUrcenieMiesta.Size = New System.Drawing.Size(209, 152)
        Me.BRadioGroupUrcenieMiesta.StyleController = Me.BLayoutControl1
        Me.BRadioGroupUrcenieMiesta.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.lciVyberObce, Me.EmptySpaceItem2, Me.lciVyberOkresu, Me.lciVyberKraja, Me.EmptySpaceItem4, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.EmptySpaceItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(540, 208)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BRadioGroupUrcenieMiesta
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(0, 172)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(142, 172)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(213, 188)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.Text = "Určenie miesta vykonu práce"
        Me.BLayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(138, 13)
        '
        'lciVyberObce
        '
        Me.lciVyberObce.Control = Me.BSearchLookUpEditXnoVyberObce
        Me.lciVyberObce.Location = New System.Drawing.Point(213, 22)
        Me.lciVyberObce.Name = "lciVyberObce"
        Me.lciVyberObce.Size = New System.Drawing.Size(307, 24)
        Me.lciVyberObce.TextSize = New System.Drawing.Size(0, 0)
        Me.lciVyberObce.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(213, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 22)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 22)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(307, 22)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciVyberOkresu
        '
        Me.lciVyberOkresu.Control = Me.BSearchLookUpEditXnoVyberOkresu
        Me.lciVyberOkresu.Location = New System.Drawing.Point(213, 46)
        Me.lciVyberOkresu.Name = "lciVyberOkresu"
        Me.lciVyberOkresu.Size = New System.Drawing.Size(307, 24)
        Me.lciVyberOkresu.TextSize = New System.Drawing.Size(0, 0)
        Me.lciVyberOkresu.TextVisible = False
        '
        'lciVyberKraja
        '
        Me.lciVyberKraja.Control = Me.BSearchLookUpEditXnoVyberKraja
        Me.lciVyberKraja.Location = New System.Drawing.Point(213, 70)
        Me.lciVyberKraja.Name = "lciVyberKraja"
        Me.lciVyberKraja.Size = New System.Drawing.Size(307, 24)
        Me.lciVyberKraja.TextSize = New System.Drawing.Size(0, 0)
        Me.lciVyberKraja.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(213, 94)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(307, 68)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonVyber
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(213, 162)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(128, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSimpleButton2
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(384, 162)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(136, 26)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(341, 162)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(43, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(43, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(43, 26)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'VyberMiestaPracoviska
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(540, 208)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "VyberMiestaPracoviska"
        Me.Text = "Výber miesta výkony práce"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditXnoVyberKraja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoVyberOkresu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoVyberObce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupUrcenieMiesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVyberObce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVyberOkresu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVyberKraja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonVyber As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSearchLookUpEditXnoVyberKraja As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditXnoVyberOkresu As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditXnoVyberObce As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BRadioGroupUrcenieMiesta As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciVyberObce As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciVyberOkresu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciVyberKraja As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
