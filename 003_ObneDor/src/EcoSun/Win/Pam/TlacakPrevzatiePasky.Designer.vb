Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakPrevzatiePasky
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakPrevzatiePasky))
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BGridLookUpEditHS = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditAjVyplataHotovost = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEnumGridLookUpEditTriedenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutTriedenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditHSStranka = New ObneDor.Fw.Win.bCheckEdit()
        Me.LCHSNovaStrana = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditAjPaskyElektronicky = New ObneDor.Fw.Win.bCheckEdit()
        Me.bLCAjPaskyElektronicky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.CheckedComboBoxEditPracovnyPomer = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAjVyplataHotovost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutTriedenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditHSStranka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCHSNovaStrana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAjPaskyElektronicky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLCAjPaskyElektronicky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEditPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.CheckedComboBoxEditPracovnyPomer)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAjPaskyElektronicky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditHSStranka)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTriedenie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAjVyplataHotovost)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditHS)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem4, Me.LayoutTriedenie, Me.LCHSNovaStrana, Me.bLCAjPaskyElektronicky, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(200, 383)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(32, 13)
        '
        'LayoutControlItem3
        '
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(200, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(200, 383)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(32, 13)
        '
        'BGridLookUpEditHS
        '
        Me.BGridLookUpEditHS.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditHS, "BGridLookUpEditHS")
        Me.BGridLookUpEditHS.EditValueObject = Nothing
        Me.BGridLookUpEditHS.EnterIndex = 0
        Me.BGridLookUpEditHS.EnterMoveNextControl = True
        Me.BGridLookUpEditHS.EnterStop = False
        Me.BGridLookUpEditHS.Funkcie = Nothing
        Me.BGridLookUpEditHS.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditHS.Name = "BGridLookUpEditHS"
        Me.BGridLookUpEditHS.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditHS.NoUpAndDown = False
        Me.BGridLookUpEditHS.ParentObject = Nothing
        Me.BGridLookUpEditHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditHS.Properties.ImmediatePopup = True
        Me.BGridLookUpEditHS.Properties.NullText = resources.GetString("BGridLookUpEditHS.Properties.NullText")
        Me.BGridLookUpEditHS.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditHS.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditHS.VypniEditTlacitka = True
        Me.BGridLookUpEditHS.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditHS.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BGridLookUpEditHS
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem1"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BGridLookUpEditHS
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(120, 13)
        '
        'BCheckEditAjVyplataHotovost
        '
        Me.BCheckEditAjVyplataHotovost.EnterIndex = 0
        Me.BCheckEditAjVyplataHotovost.EnterStop = False
        Me.BCheckEditAjVyplataHotovost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAjVyplataHotovost, "BCheckEditAjVyplataHotovost")
        Me.BCheckEditAjVyplataHotovost.Name = "BCheckEditAjVyplataHotovost"
        Me.BCheckEditAjVyplataHotovost.Properties.Caption = resources.GetString("BCheckEditAjVyplataHotovost.Properties.Caption")
        Me.BCheckEditAjVyplataHotovost.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditAjVyplataHotovost
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'BEnumGridLookUpEditTriedenie
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditTriedenie, "BEnumGridLookUpEditTriedenie")
        Me.BEnumGridLookUpEditTriedenie.EnterIndex = 0
        Me.BEnumGridLookUpEditTriedenie.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditTriedenie.EnterStop = False
        Me.BEnumGridLookUpEditTriedenie.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditTriedenie.Name = "BEnumGridLookUpEditTriedenie"
        Me.BEnumGridLookUpEditTriedenie.NoUpAndDown = True
        Me.BEnumGridLookUpEditTriedenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTriedenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTriedenie.Properties.NullText = resources.GetString("BEnumGridLookUpEditTriedenie.Properties.NullText")
        Me.BEnumGridLookUpEditTriedenie.StyleController = Me.BLayoutControl1
        '
        'LayoutTriedenie
        '
        Me.LayoutTriedenie.Control = Me.BEnumGridLookUpEditTriedenie
        Me.LayoutTriedenie.Location = New System.Drawing.Point(0, 120)
        Me.LayoutTriedenie.Name = "LayoutTriedenie"
        Me.LayoutTriedenie.Size = New System.Drawing.Size(601, 30)
        resources.ApplyResources(Me.LayoutTriedenie, "LayoutTriedenie")
        Me.LayoutTriedenie.TextSize = New System.Drawing.Size(120, 13)
        '
        'BCheckEditHSStranka
        '
        Me.BCheckEditHSStranka.EnterIndex = 0
        Me.BCheckEditHSStranka.EnterMoveNextControl = True
        Me.BCheckEditHSStranka.EnterStop = False
        Me.BCheckEditHSStranka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditHSStranka, "BCheckEditHSStranka")
        Me.BCheckEditHSStranka.Name = "BCheckEditHSStranka"
        Me.BCheckEditHSStranka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditHSStranka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditHSStranka.Properties.Caption = resources.GetString("BCheckEditHSStranka.Properties.Caption")
        Me.BCheckEditHSStranka.StyleController = Me.BLayoutControl1
        '
        'LCHSNovaStrana
        '
        Me.LCHSNovaStrana.Control = Me.BCheckEditHSStranka
        Me.LCHSNovaStrana.Location = New System.Drawing.Point(0, 150)
        Me.LCHSNovaStrana.Name = "LCHSNovaStrana"
        Me.LCHSNovaStrana.Size = New System.Drawing.Size(601, 233)
        Me.LCHSNovaStrana.TextSize = New System.Drawing.Size(0, 0)
        Me.LCHSNovaStrana.TextVisible = False
        '
        'BCheckEditAjPaskyElektronicky
        '
        Me.BCheckEditAjPaskyElektronicky.EnterIndex = 0
        Me.BCheckEditAjPaskyElektronicky.EnterStop = False
        Me.BCheckEditAjPaskyElektronicky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAjPaskyElektronicky, "BCheckEditAjPaskyElektronicky")
        Me.BCheckEditAjPaskyElektronicky.Name = "BCheckEditAjPaskyElektronicky"
        Me.BCheckEditAjPaskyElektronicky.Properties.Caption = resources.GetString("BCheckEditAjPaskyElektronicky.Properties.Caption")
        Me.BCheckEditAjPaskyElektronicky.StyleController = Me.BLayoutControl1
        '
        'bLCAjPaskyElektronicky
        '
        Me.bLCAjPaskyElektronicky.Control = Me.BCheckEditAjPaskyElektronicky
        Me.bLCAjPaskyElektronicky.Location = New System.Drawing.Point(0, 90)
        Me.bLCAjPaskyElektronicky.Name = "bLCAjPaskyElektronicky"
        Me.bLCAjPaskyElektronicky.Size = New System.Drawing.Size(601, 30)
        Me.bLCAjPaskyElektronicky.TextSize = New System.Drawing.Size(0, 0)
        Me.bLCAjPaskyElektronicky.TextVisible = False
        '
        'CheckedComboBoxEditPracovnyPomer
        '
        Me.CheckedComboBoxEditPracovnyPomer.EnterMoveNextControl = True
        Me.CheckedComboBoxEditPracovnyPomer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.CheckedComboBoxEditPracovnyPomer, "CheckedComboBoxEditPracovnyPomer")
        Me.CheckedComboBoxEditPracovnyPomer.Name = "CheckedComboBoxEditPracovnyPomer"
        Me.CheckedComboBoxEditPracovnyPomer.NoCriteriaAutoHodnota = False
        Me.CheckedComboBoxEditPracovnyPomer.NoUpAndDown = False
        Me.CheckedComboBoxEditPracovnyPomer.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.CheckedComboBoxEditPracovnyPomer.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CheckedComboBoxEditPracovnyPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CheckedComboBoxEditPracovnyPomer.Properties.IncrementalSearch = True
        Me.CheckedComboBoxEditPracovnyPomer.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.CheckedComboBoxEditPracovnyPomer
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(601, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(120, 13)
        '
        'TlacakPrevzatiePasky
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "TlacakPrevzatiePasky"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAjVyplataHotovost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTriedenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditHSStranka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCHSNovaStrana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAjPaskyElektronicky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLCAjPaskyElektronicky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEditPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditHS As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditAjVyplataHotovost As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditTriedenie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutTriedenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditHSStranka As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LCHSNovaStrana As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditAjPaskyElektronicky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents bLCAjPaskyElektronicky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckedComboBoxEditPracovnyPomer As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
