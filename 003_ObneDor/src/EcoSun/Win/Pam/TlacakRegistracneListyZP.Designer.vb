Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakRegistracneListyZP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakRegistracneListyZP))
        Me.BGridLookUpEditZdravPoistovna = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.ComboBoxCharakterDavky = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCharakterDavky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditGenerovatCSV = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupOznamenieZP = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BSimpleButtonNahlad = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItemNahlad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditZdravPoistovna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxCharakterDavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCharakterDavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenerovatCSV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupOznamenieZP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNahlad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNahlad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenerovatCSV)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxCharakterDavky)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditZdravPoistovna)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlGroupOznamenieZP, Me.LayoutControlItemNahlad, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BGridLookUpEditZdravPoistovna
        '
        Me.BGridLookUpEditZdravPoistovna.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditZdravPoistovna, "BGridLookUpEditZdravPoistovna")
        Me.BGridLookUpEditZdravPoistovna.EditValueObject = Nothing
        Me.BGridLookUpEditZdravPoistovna.EnterIndex = 0
        Me.BGridLookUpEditZdravPoistovna.EnterMoveNextControl = True
        Me.BGridLookUpEditZdravPoistovna.EnterStop = False
        Me.BGridLookUpEditZdravPoistovna.Funkcie = Nothing
        Me.BGridLookUpEditZdravPoistovna.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditZdravPoistovna.Name = "BGridLookUpEditZdravPoistovna"
        Me.BGridLookUpEditZdravPoistovna.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditZdravPoistovna.NoUpAndDown = False
        Me.BGridLookUpEditZdravPoistovna.ParentObject = Nothing
        Me.BGridLookUpEditZdravPoistovna.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditZdravPoistovna.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditZdravPoistovna.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditZdravPoistovna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditZdravPoistovna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditZdravPoistovna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditZdravPoistovna.Properties.ImmediatePopup = True
        Me.BGridLookUpEditZdravPoistovna.Properties.NullText = resources.GetString("BGridLookUpEditZdravPoistovna.Properties.NullText")
        Me.BGridLookUpEditZdravPoistovna.Properties.View = Me.GridView6
        Me.BGridLookUpEditZdravPoistovna.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditZdravPoistovna.VypniEditTlacitka = True
        Me.BGridLookUpEditZdravPoistovna.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditZdravPoistovna.ZapniPictureButtons = False
        '
        'GridView6
        '
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BGridLookUpEditZdravPoistovna
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(601, 383)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(73, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BGridLookUpEditZdravPoistovna
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(101, 13)
        Me.LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 291)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemMesiac
        '
        resources.ApplyResources(Me.LayoutControlItemMesiac, "LayoutControlItemMesiac")
        Me.LayoutControlItemMesiac.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemMesiac.Name = "LayoutControlItemMesiac"
        Me.LayoutControlItemMesiac.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItemMesiac.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemMesiac.TextSize = New System.Drawing.Size(32, 13)
        Me.LayoutControlItemMesiac.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(400, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(201, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(200, 291)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem3
        '
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItemMesiac"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(32, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'ComboBoxCharakterDavky
        '
        resources.ApplyResources(Me.ComboBoxCharakterDavky, "ComboBoxCharakterDavky")
        Me.ComboBoxCharakterDavky.EnterIndex = 0
        Me.ComboBoxCharakterDavky.EnterMoveNextControl = True
        Me.ComboBoxCharakterDavky.EnterStop = False
        Me.ComboBoxCharakterDavky.HodnotaAutomatickyPamatat = False
        Me.ComboBoxCharakterDavky.Name = "ComboBoxCharakterDavky"
        Me.ComboBoxCharakterDavky.NoUpAndDown = True
        Me.ComboBoxCharakterDavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxCharakterDavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxCharakterDavky.Properties.NullText = resources.GetString("ComboBoxCharakterDavky.Properties.NullText")
        Me.ComboBoxCharakterDavky.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ComboBoxCharakterDavky
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(300, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItemCharakterDavky
        '
        Me.LayoutControlItemCharakterDavky.Control = Me.ComboBoxCharakterDavky
        resources.ApplyResources(Me.LayoutControlItemCharakterDavky, "LayoutControlItemCharakterDavky")
        Me.LayoutControlItemCharakterDavky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemCharakterDavky.Name = "LayoutControlItemCharakterDavky"
        Me.LayoutControlItemCharakterDavky.Size = New System.Drawing.Size(300, 30)
        Me.LayoutControlItemCharakterDavky.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem9
        '
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem9.Name = "LayoutControlItemMesiac"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(32, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'BCheckEditGenerovatCSV
        '
        resources.ApplyResources(Me.BCheckEditGenerovatCSV, "BCheckEditGenerovatCSV")
        Me.BCheckEditGenerovatCSV.EnterIndex = 0
        Me.BCheckEditGenerovatCSV.EnterMoveNextControl = True
        Me.BCheckEditGenerovatCSV.EnterStop = False
        Me.BCheckEditGenerovatCSV.HodnotaAutomatickyPamatat = False
        Me.BCheckEditGenerovatCSV.Name = "BCheckEditGenerovatCSV"
        Me.BCheckEditGenerovatCSV.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditGenerovatCSV.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditGenerovatCSV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditGenerovatCSV.Properties.Caption = resources.GetString("BCheckEditGenerovatCSV.Properties.Caption")
        Me.BCheckEditGenerovatCSV.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditGenerovatCSV
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(300, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(301, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroupOznamenieZP
        '
        resources.ApplyResources(Me.LayoutControlGroupOznamenieZP, "LayoutControlGroupOznamenieZP")
        Me.LayoutControlGroupOznamenieZP.GroupBordersVisible = False
        Me.LayoutControlGroupOznamenieZP.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItemCharakterDavky})
        Me.LayoutControlGroupOznamenieZP.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlGroupOznamenieZP.Name = "LayoutControlGroupOznamenieZP"
        Me.LayoutControlGroupOznamenieZP.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupOznamenieZP.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlGroupOznamenieZP.TextVisible = False
        '
        'BSimpleButtonNahlad
        '
        Me.BSimpleButtonNahlad.EnterIndex = 0
        Me.BSimpleButtonNahlad.EnterMoveNextControl = False
        Me.BSimpleButtonNahlad.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonNahlad, "BSimpleButtonNahlad")
        Me.BSimpleButtonNahlad.Name = "BSimpleButtonNahlad"
        Me.BSimpleButtonNahlad.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemNahlad
        '
        Me.LayoutControlItemNahlad.Control = Me.BSimpleButtonNahlad
        Me.LayoutControlItemNahlad.Location = New System.Drawing.Point(380, 351)
        Me.LayoutControlItemNahlad.Name = "LayoutControlItemNahlad"
        Me.LayoutControlItemNahlad.Size = New System.Drawing.Size(221, 32)
        Me.LayoutControlItemNahlad.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemNahlad.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 351)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(380, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakRegistracneListyZP
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "TlacakRegistracneListyZP"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditZdravPoistovna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxCharakterDavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCharakterDavky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenerovatCSV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupOznamenieZP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNahlad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BGridLookUpEditZdravPoistovna As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemMesiac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ComboBoxCharakterDavky As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemCharakterDavky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditGenerovatCSV As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupOznamenieZP As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonNahlad As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemNahlad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
