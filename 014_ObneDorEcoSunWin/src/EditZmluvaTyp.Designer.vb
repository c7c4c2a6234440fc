<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditZmluvaTyp
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZmluvaTyp))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditDo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOd = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditMaska = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditFaktObdobie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXpcTypFa = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditDobaSplatnosti = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemMaska = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemFaktObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypFa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDobaSplatnosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMaska.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditFaktObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTypFa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDobaSplatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMaska, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFaktObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypFa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDobaSplatnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMaska)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditFaktObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTypFa)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDobaSplatnosti)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(755, 190, 510, 580))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditDo
        '
        Me.BCalcEditDo.EnterIndex = 0
        Me.BCalcEditDo.EnterStop = False
        Me.BCalcEditDo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDo, "BCalcEditDo")
        Me.BCalcEditDo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDo.Name = "BCalcEditDo"
        Me.BCalcEditDo.NemenitDisabledColor = False
        Me.BCalcEditDo.NezobrazovatKalkulacku = True
        Me.BCalcEditDo.NezobrazovatNulu = False
        Me.BCalcEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDo.StyleController = Me.BLayoutControl1
        Me.BCalcEditDo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOd
        '
        Me.BCalcEditOd.EnterIndex = 0
        Me.BCalcEditOd.EnterStop = False
        Me.BCalcEditOd.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOd, "BCalcEditOd")
        Me.BCalcEditOd.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOd.Name = "BCalcEditOd"
        Me.BCalcEditOd.NemenitDisabledColor = False
        Me.BCalcEditOd.NezobrazovatKalkulacku = True
        Me.BCalcEditOd.NezobrazovatNulu = False
        Me.BCalcEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOd.StyleController = Me.BLayoutControl1
        Me.BCalcEditOd.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditMaska
        '
        Me.BTextEditMaska.EnterIndex = 0
        Me.BTextEditMaska.EnterStop = False
        Me.BTextEditMaska.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMaska, "BTextEditMaska")
        Me.BTextEditMaska.MenuManager = Me.BarManagerEdit
        Me.BTextEditMaska.Name = "BTextEditMaska"
        Me.BTextEditMaska.NoUpAndDown = True
        Me.BTextEditMaska.ReadOnlyKeepNormalColors = True
        Me.BTextEditMaska.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditFaktObdobie
        '
        Me.BImageComboBoxEditFaktObdobie.EnterIndex = 0
        Me.BImageComboBoxEditFaktObdobie.EnterStop = False
        Me.BImageComboBoxEditFaktObdobie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditFaktObdobie, "BImageComboBoxEditFaktObdobie")
        Me.BImageComboBoxEditFaktObdobie.Name = "BImageComboBoxEditFaktObdobie"
        Me.BImageComboBoxEditFaktObdobie.NoUpAndDown = True
        Me.BImageComboBoxEditFaktObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditFaktObdobie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditFaktObdobie.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcTypFa
        '
        Me.BLookUpEditXpcTypFa.DajLenPrezeranie = False
        Me.BLookUpEditXpcTypFa.EditValueObject = Nothing
        Me.BLookUpEditXpcTypFa.EnterIndex = 0
        Me.BLookUpEditXpcTypFa.EnterStop = False
        Me.BLookUpEditXpcTypFa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcTypFa, "BLookUpEditXpcTypFa")
        Me.BLookUpEditXpcTypFa.Name = "BLookUpEditXpcTypFa"
        Me.BLookUpEditXpcTypFa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTypFa.NoUpAndDown = True
        Me.BLookUpEditXpcTypFa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcTypFa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcTypFa.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTypFa.VypniTriBodkyTlacitka = False
        '
        'BCalcEditDobaSplatnosti
        '
        Me.BCalcEditDobaSplatnosti.EnterIndex = 0
        Me.BCalcEditDobaSplatnosti.EnterStop = False
        Me.BCalcEditDobaSplatnosti.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDobaSplatnosti, "BCalcEditDobaSplatnosti")
        Me.BCalcEditDobaSplatnosti.Name = "BCalcEditDobaSplatnosti"
        Me.BCalcEditDobaSplatnosti.NemenitDisabledColor = False
        Me.BCalcEditDobaSplatnosti.NezobrazovatKalkulacku = True
        Me.BCalcEditDobaSplatnosti.NezobrazovatNulu = False
        Me.BCalcEditDobaSplatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDobaSplatnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDobaSplatnosti.StyleController = Me.BLayoutControl1
        Me.BCalcEditDobaSplatnosti.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemMaska
        '
        Me.BLayoutControlItemMaska.Control = Me.BTextEditMaska
        Me.BLayoutControlItemMaska.Location = New System.Drawing.Point(0, 99)
        Me.BLayoutControlItemMaska.Name = "BLayoutControlItemMaska"
        Me.BLayoutControlItemMaska.Size = New System.Drawing.Size(177, 24)
        resources.ApplyResources(Me.BLayoutControlItemMaska, "BLayoutControlItemMaska")
        Me.BLayoutControlItemMaska.TextSize = New System.Drawing.Size(66, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditOd
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(187, 99)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(125, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(55, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditDo
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(312, 99)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(89, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(13, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.BLayoutControlItemNazov, Me.BLayoutControlItemFaktObdobie, Me.BLayoutControlItemTypFa, Me.BLayoutControlItemDobaSplatnosti, Me.EmptySpaceItem3, Me.BLayoutControlItemMaska, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem4, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(421, 189)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(401, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(401, 24)
        resources.ApplyResources(Me.BLayoutControlItemNazov, "BLayoutControlItemNazov")
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(66, 13)
        '
        'BLayoutControlItemFaktObdobie
        '
        Me.BLayoutControlItemFaktObdobie.Control = Me.BImageComboBoxEditFaktObdobie
        resources.ApplyResources(Me.BLayoutControlItemFaktObdobie, "BLayoutControlItemFaktObdobie")
        Me.BLayoutControlItemFaktObdobie.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItemFaktObdobie.Name = "BLayoutControlItemFaktObdobie"
        Me.BLayoutControlItemFaktObdobie.Size = New System.Drawing.Size(177, 24)
        Me.BLayoutControlItemFaktObdobie.TextSize = New System.Drawing.Size(66, 13)
        '
        'BLayoutControlItemTypFa
        '
        Me.BLayoutControlItemTypFa.Control = Me.BLookUpEditXpcTypFa
        resources.ApplyResources(Me.BLayoutControlItemTypFa, "BLayoutControlItemTypFa")
        Me.BLayoutControlItemTypFa.Location = New System.Drawing.Point(177, 34)
        Me.BLayoutControlItemTypFa.Name = "BLayoutControlItemTypFa"
        Me.BLayoutControlItemTypFa.Size = New System.Drawing.Size(224, 24)
        Me.BLayoutControlItemTypFa.TextSize = New System.Drawing.Size(66, 13)
        '
        'BLayoutControlItemDobaSplatnosti
        '
        Me.BLayoutControlItemDobaSplatnosti.Control = Me.BCalcEditDobaSplatnosti
        resources.ApplyResources(Me.BLayoutControlItemDobaSplatnosti, "BLayoutControlItemDobaSplatnosti")
        Me.BLayoutControlItemDobaSplatnosti.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlItemDobaSplatnosti.Name = "BLayoutControlItemDobaSplatnosti"
        Me.BLayoutControlItemDobaSplatnosti.Size = New System.Drawing.Size(177, 24)
        Me.BLayoutControlItemDobaSplatnosti.TextSize = New System.Drawing.Size(66, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(177, 58)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(224, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(177, 99)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 82)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(401, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(112, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 123)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(401, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(306, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 140)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(401, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(330, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 157)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(401, 12)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditZmluvaTyp
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditZmluvaTyp"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMaska.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditFaktObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcTypFa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDobaSplatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMaska, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFaktObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypFa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDobaSplatnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditFaktObdobie As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLookUpEditXpcTypFa As Fw.Win.bLookUpEditXpc
    Friend WithEvents BCalcEditDobaSplatnosti As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemFaktObdobie As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTypFa As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDobaSplatnosti As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditMaska As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemMaska As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDo As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditOd As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem

End Class
