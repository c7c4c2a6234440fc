Namespace SelneRix.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakPracovnePomery
    Inherits TlacakSelneRix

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakPracovnePomery))
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BCheckedComboBoxEditPracovnyPomer = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.lciPracovnyPomer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.CheckedComboBoxEditStredisko = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LayoutStredisko = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditRozpisDane = New ObneDor.Fw.Win.bCheckEdit()
        Me.lciTlacAjRozpisDane = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditOdoslatElektronicky = New ObneDor.Fw.Win.bCheckEdit()
        Me.lciOdoslatElektronicky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPripojitPrilohu = New ObneDor.Fw.Win.bCheckEdit()
        Me.lciPripojitPrilohu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.bRadioGroupTypPasky = New ObneDor.Fw.Win.bRadioGroup()
        Me.lciTypPasky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditEmail = New ObneDor.Fw.Win.bTextEdit()
        Me.lciEmail = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layEmptyEmailom = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layEmptyDoPrilohy = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layEmptyPoSadzbach = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layEmptyTypPasky = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BTextEditHeslo = New ObneDor.Fw.Win.bTextEdit()
        Me.lciHeslo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditTlacDetiNavyhlasenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.lciTlacDetiNavyhlasenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.esiTlacDetiNavyhlasenie = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.BLayoutControl1.SuspendLayout
        CType(Me.LayoutControlGroup1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCheckedComboBoxEditPracovnyPomer.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lciPracovnyPomer,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CheckedComboBoxEditStredisko.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutStredisko,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCheckEditRozpisDane.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lciTlacAjRozpisDane,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItem1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCheckEditOdoslatElektronicky.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lciOdoslatElektronicky,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCheckEditPripojitPrilohu.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lciPripojitPrilohu,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.bRadioGroupTypPasky.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lciTypPasky,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BTextEditEmail.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lciEmail,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.layEmptyEmailom,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.layEmptyDoPrilohy,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.layEmptyPoSadzbach,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.layEmptyTypPasky,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BTextEditHeslo.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lciHeslo,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCheckEditTlacDetiNavyhlasenie.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lciTlacDetiNavyhlasenie,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.esiTlacDetiNavyhlasenie,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacDetiNavyhlasenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHeslo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEmail)
        Me.BLayoutControl1.Controls.Add(Me.bRadioGroupTypPasky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPripojitPrilohu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOdoslatElektronicky)
        Me.BLayoutControl1.Controls.Add(Me.CheckedComboBoxEditStredisko)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPracovnyPomer)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozpisDane)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(873, 91, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = false
        Me.BLayoutControl1.OptionsView.UseSkinIndents = false
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPracovnyPomer, Me.LayoutStredisko, Me.lciTlacAjRozpisDane, Me.EmptySpaceItem1, Me.lciOdoslatElektronicky, Me.lciPripojitPrilohu, Me.lciTypPasky, Me.lciEmail, Me.layEmptyEmailom, Me.layEmptyDoPrilohy, Me.layEmptyPoSadzbach, Me.layEmptyTypPasky, Me.lciHeslo, Me.lciTlacDetiNavyhlasenie, Me.esiTlacDetiNavyhlasenie})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(604, 383)
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BCheckedComboBoxEditPracovnyPomer
        '
        Me.BCheckedComboBoxEditPracovnyPomer.EnterMoveNextControl = true
        Me.BCheckedComboBoxEditPracovnyPomer.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCheckedComboBoxEditPracovnyPomer, "BCheckedComboBoxEditPracovnyPomer")
        Me.BCheckedComboBoxEditPracovnyPomer.Name = "BCheckedComboBoxEditPracovnyPomer"
        Me.BCheckedComboBoxEditPracovnyPomer.NoCriteriaAutoHodnota = false
        Me.BCheckedComboBoxEditPracovnyPomer.NoUpAndDown = false
        Me.BCheckedComboBoxEditPracovnyPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPracovnyPomer.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditPracovnyPomer.StyleController = Me.BLayoutControl1
        '
        'lciPracovnyPomer
        '
        Me.lciPracovnyPomer.Control = Me.BCheckedComboBoxEditPracovnyPomer
        Me.lciPracovnyPomer.Location = New System.Drawing.Point(0, 0)
        Me.lciPracovnyPomer.MaxSize = New System.Drawing.Size(0, 30)
        Me.lciPracovnyPomer.MinSize = New System.Drawing.Size(173, 30)
        Me.lciPracovnyPomer.Name = "lciPracovnyPomer"
        Me.lciPracovnyPomer.Size = New System.Drawing.Size(604, 30)
        Me.lciPracovnyPomer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.lciPracovnyPomer, "lciPracovnyPomer")
        Me.lciPracovnyPomer.TextSize = New System.Drawing.Size(108, 13)
        '
        'CheckedComboBoxEditStredisko
        '
        resources.ApplyResources(Me.CheckedComboBoxEditStredisko, "CheckedComboBoxEditStredisko")
        Me.CheckedComboBoxEditStredisko.Name = "CheckedComboBoxEditStredisko"
        Me.CheckedComboBoxEditStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("CheckedComboBoxEditStredisko.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CheckedComboBoxEditStredisko.Properties.ShowPopupCloseButton = false
        Me.CheckedComboBoxEditStredisko.StyleController = Me.BLayoutControl1
        '
        'LayoutStredisko
        '
        Me.LayoutStredisko.Control = Me.CheckedComboBoxEditStredisko
        Me.LayoutStredisko.Location = New System.Drawing.Point(0, 30)
        Me.LayoutStredisko.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutStredisko.MinSize = New System.Drawing.Size(173, 30)
        Me.LayoutStredisko.Name = "LayoutStredisko"
        Me.LayoutStredisko.Size = New System.Drawing.Size(604, 30)
        Me.LayoutStredisko.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutStredisko, "LayoutStredisko")
        Me.LayoutStredisko.TextSize = New System.Drawing.Size(108, 13)
        '
        'BCheckEditRozpisDane
        '
        Me.BCheckEditRozpisDane.EnterIndex = 0
        Me.BCheckEditRozpisDane.EnterStop = false
        Me.BCheckEditRozpisDane.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCheckEditRozpisDane, "BCheckEditRozpisDane")
        Me.BCheckEditRozpisDane.Name = "BCheckEditRozpisDane"
        Me.BCheckEditRozpisDane.Properties.Caption = resources.GetString("BCheckEditRozpisDane.Properties.Caption")
        Me.BCheckEditRozpisDane.StyleController = Me.BLayoutControl1
        '
        'lciTlacAjRozpisDane
        '
        Me.lciTlacAjRozpisDane.Control = Me.BCheckEditRozpisDane
        resources.ApplyResources(Me.lciTlacAjRozpisDane, "lciTlacAjRozpisDane")
        Me.lciTlacAjRozpisDane.Location = New System.Drawing.Point(0, 60)
        Me.lciTlacAjRozpisDane.MaxSize = New System.Drawing.Size(0, 30)
        Me.lciTlacAjRozpisDane.MinSize = New System.Drawing.Size(1, 20)
        Me.lciTlacAjRozpisDane.Name = "lciTlacAjRozpisDane"
        Me.lciTlacAjRozpisDane.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciTlacAjRozpisDane.Size = New System.Drawing.Size(220, 20)
        Me.lciTlacAjRozpisDane.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTlacAjRozpisDane.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTlacAjRozpisDane.TextVisible = false
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = false
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 262)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(604, 121)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditOdoslatElektronicky
        '
        Me.BCheckEditOdoslatElektronicky.EnterIndex = 0
        Me.BCheckEditOdoslatElektronicky.EnterStop = false
        Me.BCheckEditOdoslatElektronicky.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCheckEditOdoslatElektronicky, "BCheckEditOdoslatElektronicky")
        Me.BCheckEditOdoslatElektronicky.Name = "BCheckEditOdoslatElektronicky"
        Me.BCheckEditOdoslatElektronicky.Properties.Caption = resources.GetString("BCheckEditOdoslatElektronicky.Properties.Caption")
        Me.BCheckEditOdoslatElektronicky.StyleController = Me.BLayoutControl1
        '
        'lciOdoslatElektronicky
        '
        Me.lciOdoslatElektronicky.Control = Me.BCheckEditOdoslatElektronicky
        Me.lciOdoslatElektronicky.Location = New System.Drawing.Point(0, 100)
        Me.lciOdoslatElektronicky.MaxSize = New System.Drawing.Size(0, 30)
        Me.lciOdoslatElektronicky.MinSize = New System.Drawing.Size(1, 20)
        Me.lciOdoslatElektronicky.Name = "lciOdoslatElektronicky"
        Me.lciOdoslatElektronicky.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciOdoslatElektronicky.Size = New System.Drawing.Size(188, 20)
        Me.lciOdoslatElektronicky.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOdoslatElektronicky.TextSize = New System.Drawing.Size(0, 0)
        Me.lciOdoslatElektronicky.TextVisible = false
        '
        'BCheckEditPripojitPrilohu
        '
        Me.BCheckEditPripojitPrilohu.EnterIndex = 0
        Me.BCheckEditPripojitPrilohu.EnterStop = false
        Me.BCheckEditPripojitPrilohu.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCheckEditPripojitPrilohu, "BCheckEditPripojitPrilohu")
        Me.BCheckEditPripojitPrilohu.Name = "BCheckEditPripojitPrilohu"
        Me.BCheckEditPripojitPrilohu.Properties.Caption = resources.GetString("BCheckEditPripojitPrilohu.Properties.Caption")
        Me.BCheckEditPripojitPrilohu.StyleController = Me.BLayoutControl1
        '
        'lciPripojitPrilohu
        '
        Me.lciPripojitPrilohu.Control = Me.BCheckEditPripojitPrilohu
        Me.lciPripojitPrilohu.Location = New System.Drawing.Point(0, 80)
        Me.lciPripojitPrilohu.MaxSize = New System.Drawing.Size(0, 30)
        Me.lciPripojitPrilohu.MinSize = New System.Drawing.Size(1, 20)
        Me.lciPripojitPrilohu.Name = "lciPripojitPrilohu"
        Me.lciPripojitPrilohu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciPripojitPrilohu.Size = New System.Drawing.Size(284, 20)
        Me.lciPripojitPrilohu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPripojitPrilohu.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPripojitPrilohu.TextVisible = false
        '
        'bRadioGroupTypPasky
        '
        Me.bRadioGroupTypPasky.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.bRadioGroupTypPasky, "bRadioGroupTypPasky")
        Me.bRadioGroupTypPasky.Name = "bRadioGroupTypPasky"
        Me.bRadioGroupTypPasky.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.bRadioGroupTypPasky.Properties.Appearance.Options.UseBackColor = true
        Me.bRadioGroupTypPasky.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.bRadioGroupTypPasky.Properties.Columns = 1
        Me.bRadioGroupTypPasky.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("bRadioGroupTypPasky.Properties.Items"),Object), resources.GetString("bRadioGroupTypPasky.Properties.Items1"), CType(resources.GetObject("bRadioGroupTypPasky.Properties.Items2"),Boolean), CType(resources.GetObject("bRadioGroupTypPasky.Properties.Items3"),Object), resources.GetString("bRadioGroupTypPasky.Properties.Items4")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("bRadioGroupTypPasky.Properties.Items5"),Object), resources.GetString("bRadioGroupTypPasky.Properties.Items6"), CType(resources.GetObject("bRadioGroupTypPasky.Properties.Items7"),Boolean), CType(resources.GetObject("bRadioGroupTypPasky.Properties.Items8"),Object), resources.GetString("bRadioGroupTypPasky.Properties.Items9")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("bRadioGroupTypPasky.Properties.Items10"),Object), resources.GetString("bRadioGroupTypPasky.Properties.Items11"), CType(resources.GetObject("bRadioGroupTypPasky.Properties.Items12"),Boolean), CType(resources.GetObject("bRadioGroupTypPasky.Properties.Items13"),Object), resources.GetString("bRadioGroupTypPasky.Properties.Items14")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("bRadioGroupTypPasky.Properties.Items15"),Object), resources.GetString("bRadioGroupTypPasky.Properties.Items16"), CType(resources.GetObject("bRadioGroupTypPasky.Properties.Items17"),Boolean), CType(resources.GetObject("bRadioGroupTypPasky.Properties.Items18"),Object), resources.GetString("bRadioGroupTypPasky.Properties.Items19"))})
        Me.bRadioGroupTypPasky.StyleController = Me.BLayoutControl1
        '
        'lciTypPasky
        '
        Me.lciTypPasky.Control = Me.bRadioGroupTypPasky
        Me.lciTypPasky.Location = New System.Drawing.Point(0, 120)
        Me.lciTypPasky.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciTypPasky.MinSize = New System.Drawing.Size(160, 68)
        Me.lciTypPasky.Name = "lciTypPasky"
        Me.lciTypPasky.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciTypPasky.Size = New System.Drawing.Size(301, 68)
        Me.lciTypPasky.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.lciTypPasky, "lciTypPasky")
        Me.lciTypPasky.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTypPasky.TextSize = New System.Drawing.Size(95, 20)
        Me.lciTypPasky.TextToControlDistance = 5
        '
        'BTextEditEmail
        '
        Me.BTextEditEmail.EnterIndex = 0
        Me.BTextEditEmail.EnterStop = false
        Me.BTextEditEmail.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditEmail, "BTextEditEmail")
        Me.BTextEditEmail.Name = "BTextEditEmail"
        Me.BTextEditEmail.NoUpAndDown = true
        Me.BTextEditEmail.ReadOnlyKeepNormalColors = true
        Me.BTextEditEmail.StyleController = Me.BLayoutControl1
        '
        'lciEmail
        '
        Me.lciEmail.Control = Me.BTextEditEmail
        Me.lciEmail.Location = New System.Drawing.Point(0, 188)
        Me.lciEmail.MaxSize = New System.Drawing.Size(0, 30)
        Me.lciEmail.MinSize = New System.Drawing.Size(1, 20)
        Me.lciEmail.Name = "lciEmail"
        Me.lciEmail.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciEmail.Size = New System.Drawing.Size(604, 26)
        Me.lciEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.lciEmail, "lciEmail")
        Me.lciEmail.TextSize = New System.Drawing.Size(108, 13)
        '
        'layEmptyEmailom
        '
        Me.layEmptyEmailom.AllowHotTrack = false
        Me.layEmptyEmailom.Location = New System.Drawing.Point(188, 100)
        Me.layEmptyEmailom.Name = "layEmptyEmailom"
        Me.layEmptyEmailom.Size = New System.Drawing.Size(416, 20)
        Me.layEmptyEmailom.TextSize = New System.Drawing.Size(0, 0)
        '
        'layEmptyDoPrilohy
        '
        Me.layEmptyDoPrilohy.AllowHotTrack = false
        Me.layEmptyDoPrilohy.Location = New System.Drawing.Point(284, 80)
        Me.layEmptyDoPrilohy.Name = "layEmptyDoPrilohy"
        Me.layEmptyDoPrilohy.Size = New System.Drawing.Size(320, 20)
        Me.layEmptyDoPrilohy.TextSize = New System.Drawing.Size(0, 0)
        '
        'layEmptyPoSadzbach
        '
        Me.layEmptyPoSadzbach.AllowHotTrack = false
        Me.layEmptyPoSadzbach.Location = New System.Drawing.Point(220, 60)
        Me.layEmptyPoSadzbach.Name = "layEmptyPoSadzbach"
        Me.layEmptyPoSadzbach.Size = New System.Drawing.Size(384, 20)
        Me.layEmptyPoSadzbach.TextSize = New System.Drawing.Size(0, 0)
        '
        'layEmptyTypPasky
        '
        Me.layEmptyTypPasky.AllowHotTrack = false
        Me.layEmptyTypPasky.Location = New System.Drawing.Point(301, 120)
        Me.layEmptyTypPasky.Name = "layEmptyTypPasky"
        Me.layEmptyTypPasky.Size = New System.Drawing.Size(303, 68)
        Me.layEmptyTypPasky.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTextEditHeslo
        '
        Me.BTextEditHeslo.EnterIndex = 0
        Me.BTextEditHeslo.EnterStop = false
        Me.BTextEditHeslo.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditHeslo, "BTextEditHeslo")
        Me.BTextEditHeslo.Name = "BTextEditHeslo"
        Me.BTextEditHeslo.NoUpAndDown = true
        Me.BTextEditHeslo.ReadOnlyKeepNormalColors = true
        Me.BTextEditHeslo.StyleController = Me.BLayoutControl1
        '
        'lciHeslo
        '
        Me.lciHeslo.Control = Me.BTextEditHeslo
        Me.lciHeslo.Location = New System.Drawing.Point(0, 214)
        Me.lciHeslo.Name = "lciHeslo"
        Me.lciHeslo.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciHeslo.Size = New System.Drawing.Size(604, 24)
        resources.ApplyResources(Me.lciHeslo, "lciHeslo")
        Me.lciHeslo.TextSize = New System.Drawing.Size(108, 13)
        '
        'BCheckEditTlacDetiNavyhlasenie
        '
        Me.BCheckEditTlacDetiNavyhlasenie.EnterIndex = 0
        Me.BCheckEditTlacDetiNavyhlasenie.EnterStop = false
        Me.BCheckEditTlacDetiNavyhlasenie.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCheckEditTlacDetiNavyhlasenie, "BCheckEditTlacDetiNavyhlasenie")
        Me.BCheckEditTlacDetiNavyhlasenie.Name = "BCheckEditTlacDetiNavyhlasenie"
        Me.BCheckEditTlacDetiNavyhlasenie.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditTlacDetiNavyhlasenie.StyleController = Me.BLayoutControl1
        '
        'lciTlacDetiNavyhlasenie
        '
        Me.lciTlacDetiNavyhlasenie.Control = Me.BCheckEditTlacDetiNavyhlasenie
        Me.lciTlacDetiNavyhlasenie.Location = New System.Drawing.Point(0, 238)
        Me.lciTlacDetiNavyhlasenie.Name = "lciTlacDetiNavyhlasenie"
        Me.lciTlacDetiNavyhlasenie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciTlacDetiNavyhlasenie.Size = New System.Drawing.Size(145, 24)
        Me.lciTlacDetiNavyhlasenie.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTlacDetiNavyhlasenie.TextVisible = false
        '
        'esiTlacDetiNavyhlasenie
        '
        Me.esiTlacDetiNavyhlasenie.AllowHotTrack = false
        Me.esiTlacDetiNavyhlasenie.Location = New System.Drawing.Point(145, 238)
        Me.esiTlacDetiNavyhlasenie.Name = "esiTlacDetiNavyhlasenie"
        Me.esiTlacDetiNavyhlasenie.Size = New System.Drawing.Size(459, 24)
        resources.ApplyResources(Me.esiTlacDetiNavyhlasenie, "esiTlacDetiNavyhlasenie")
        Me.esiTlacDetiNavyhlasenie.TextSize = New System.Drawing.Size(108, 0)
        Me.esiTlacDetiNavyhlasenie.TextVisible = true
        '
        'TlacakPracovnePomery
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLabel1)
        Me.Name = "TlacakPracovnePomery"
        Me.Controls.SetChildIndex(Me.BLabel1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1,System.ComponentModel.ISupportInitialize).EndInit
        Me.BLayoutControl1.ResumeLayout(false)
        CType(Me.LayoutControlGroup1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BCheckedComboBoxEditPracovnyPomer.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lciPracovnyPomer,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CheckedComboBoxEditStredisko.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutStredisko,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BCheckEditRozpisDane.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lciTlacAjRozpisDane,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EmptySpaceItem1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BCheckEditOdoslatElektronicky.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lciOdoslatElektronicky,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BCheckEditPripojitPrilohu.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lciPripojitPrilohu,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.bRadioGroupTypPasky.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lciTypPasky,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BTextEditEmail.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lciEmail,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.layEmptyEmailom,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.layEmptyDoPrilohy,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.layEmptyPoSadzbach,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.layEmptyTypPasky,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BTextEditHeslo.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lciHeslo,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BCheckEditTlacDetiNavyhlasenie.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lciTlacDetiNavyhlasenie,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.esiTlacDetiNavyhlasenie,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

    Friend WithEvents BLabel1 As Fw.Win.bLabel
    Friend WithEvents BCheckedComboBoxEditPracovnyPomer As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents lciPracovnyPomer As Fw.Win.bLayoutControlItem
    Friend WithEvents CheckedComboBoxEditStredisko As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LayoutStredisko As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRozpisDane As Fw.Win.bCheckEdit
    Friend WithEvents lciTlacAjRozpisDane As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditOdoslatElektronicky As Fw.Win.bCheckEdit
    Friend WithEvents lciOdoslatElektronicky As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPripojitPrilohu As Fw.Win.bCheckEdit
    Friend WithEvents lciPripojitPrilohu As Fw.Win.bLayoutControlItem
    Friend WithEvents bRadioGroupTypPasky As Fw.Win.bRadioGroup
    Friend WithEvents lciTypPasky As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditEmail As Fw.Win.bTextEdit
    Friend WithEvents lciEmail As Fw.Win.bLayoutControlItem
    Friend WithEvents layEmptyEmailom As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents layEmptyDoPrilohy As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents layEmptyPoSadzbach As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents layEmptyTypPasky As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditHeslo As Fw.Win.bTextEdit
    Friend WithEvents lciHeslo As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacDetiNavyhlasenie As Fw.Win.bCheckEdit
    Friend WithEvents lciTlacDetiNavyhlasenie As Fw.Win.bLayoutControlItem
    Friend WithEvents esiTlacDetiNavyhlasenie As DevExpress.XtraLayout.EmptySpaceItem

End Class
End Namespace
