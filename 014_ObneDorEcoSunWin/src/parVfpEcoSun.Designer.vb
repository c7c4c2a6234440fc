Imports ObneDor

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parVfpEcoSun
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parVfpEcoSun))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLinkLabel2 = New ObneDor.Fw.Win.bLinkLabel()
        Me.BLinkLabel1 = New ObneDor.Fw.Win.bLinkLabel()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditZenrilio = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonRegCOMCRM2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditAdresarEcoSunVFP = New ObneDor.Fw.Win.bButtonEdit()
        Me.BCheckEditAktualizovatDodod = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSpinEditPocetRokov = New ObneDor.Fw.Win.bSpinEdit()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.btnSprievodca = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditSprievodcaVfpPoSpusteni = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BButtonEditZenrilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresarEcoSunVFP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktualizovatDodod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocetRokov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSprievodcaVfpPoSpusteni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSprievodcaVfpPoSpusteni)
        Me.BLayoutControl1.Controls.Add(Me.btnSprievodca)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditZenrilio)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRegCOMCRM2)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditAdresarEcoSunVFP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktualizovatDodod)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocetRokov)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(359, 369, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLinkLabel2
        '
        Me.BLinkLabel2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabel2, "BLinkLabel2")
        Me.BLinkLabel2.Name = "BLinkLabel2"
        '
        'BLinkLabel1
        '
        Me.BLinkLabel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabel1, "BLinkLabel1")
        Me.BLinkLabel1.Name = "BLinkLabel1"
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BButtonEditZenrilio
        '
        Me.BButtonEditZenrilio.EnterIndex = 0
        Me.BButtonEditZenrilio.EnterStop = False
        Me.BButtonEditZenrilio.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditZenrilio, "BButtonEditZenrilio")
        Me.BButtonEditZenrilio.Name = "BButtonEditZenrilio"
        Me.BButtonEditZenrilio.NoUpAndDown = True
        Me.BButtonEditZenrilio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditZenrilio.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonRegCOMCRM2
        '
        resources.ApplyResources(Me.BSimpleButtonRegCOMCRM2, "BSimpleButtonRegCOMCRM2")
        Me.BSimpleButtonRegCOMCRM2.EnterIndex = 0
        Me.BSimpleButtonRegCOMCRM2.EnterMoveNextControl = False
        Me.BSimpleButtonRegCOMCRM2.EnterStop = False
        Me.BSimpleButtonRegCOMCRM2.Name = "BSimpleButtonRegCOMCRM2"
        Me.BSimpleButtonRegCOMCRM2.PaintDisabledAsEnabled = False
        Me.BSimpleButtonRegCOMCRM2.StyleController = Me.BLayoutControl1
        '
        'BButtonEditAdresarEcoSunVFP
        '
        Me.BButtonEditAdresarEcoSunVFP.EnterIndex = 0
        Me.BButtonEditAdresarEcoSunVFP.EnterStop = False
        Me.BButtonEditAdresarEcoSunVFP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditAdresarEcoSunVFP, "BButtonEditAdresarEcoSunVFP")
        Me.BButtonEditAdresarEcoSunVFP.Name = "BButtonEditAdresarEcoSunVFP"
        Me.BButtonEditAdresarEcoSunVFP.NoUpAndDown = True
        Me.BButtonEditAdresarEcoSunVFP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditAdresarEcoSunVFP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditAktualizovatDodod
        '
        Me.BCheckEditAktualizovatDodod.EnterIndex = 0
        Me.BCheckEditAktualizovatDodod.EnterMoveNextControl = True
        Me.BCheckEditAktualizovatDodod.EnterStop = False
        Me.BCheckEditAktualizovatDodod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAktualizovatDodod, "BCheckEditAktualizovatDodod")
        Me.BCheckEditAktualizovatDodod.Name = "BCheckEditAktualizovatDodod"
        Me.BCheckEditAktualizovatDodod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditAktualizovatDodod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditAktualizovatDodod.Properties.Caption = resources.GetString("BCheckEditAktualizovatDodod.Properties.Caption")
        Me.BCheckEditAktualizovatDodod.StyleController = Me.BLayoutControl1
        '
        'BSpinEditPocetRokov
        '
        resources.ApplyResources(Me.BSpinEditPocetRokov, "BSpinEditPocetRokov")
        Me.BSpinEditPocetRokov.EnterMoveNextControl = True
        Me.BSpinEditPocetRokov.Name = "BSpinEditPocetRokov"
        Me.BSpinEditPocetRokov.NoUpAndDown = True
        Me.BSpinEditPocetRokov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinEditPocetRokov.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.BSpinEditPocetRokov.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditPocetRokov.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditAktualizovatDodod
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 77)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(508, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSpinEditPocetRokov
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 77)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(202, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonRegCOMCRM2
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 101)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(508, 44)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(502, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        Me.LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.SimpleLabelItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(528, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BButtonEditAdresarEcoSunVFP
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(508, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(202, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 67)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(508, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BButtonEditZenrilio
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 103)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(508, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(202, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 103)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(508, 173)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(254, 41)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(254, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButton1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(254, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLinkLabel1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 276)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(254, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLinkLabel2
        Me.LayoutControlItem8.Location = New System.Drawing.Point(254, 276)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(254, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(508, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(202, 13)
        '
        'btnSprievodca
        '
        Me.btnSprievodca.EnterIndex = 0
        Me.btnSprievodca.EnterMoveNextControl = False
        Me.btnSprievodca.EnterStop = False
        resources.ApplyResources(Me.btnSprievodca, "btnSprievodca")
        Me.btnSprievodca.Name = "btnSprievodca"
        Me.btnSprievodca.PaintDisabledAsEnabled = False
        Me.btnSprievodca.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.btnSprievodca
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 77)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(254, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BCheckEditSprievodcaVfpPoSpusteni
        '
        Me.BCheckEditSprievodcaVfpPoSpusteni.EnterIndex = 0
        Me.BCheckEditSprievodcaVfpPoSpusteni.EnterStop = False
        Me.BCheckEditSprievodcaVfpPoSpusteni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSprievodcaVfpPoSpusteni, "BCheckEditSprievodcaVfpPoSpusteni")
        Me.BCheckEditSprievodcaVfpPoSpusteni.Name = "BCheckEditSprievodcaVfpPoSpusteni"
        Me.BCheckEditSprievodcaVfpPoSpusteni.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditSprievodcaVfpPoSpusteni.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditSprievodcaVfpPoSpusteni
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(254, 77)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(254, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        Me.BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'parVfpEcoSun
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parVfpEcoSun"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BButtonEditZenrilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresarEcoSunVFP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktualizovatDodod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocetRokov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSprievodcaVfpPoSpusteni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditAktualizovatDodod As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditAdresarEcoSunVFP As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditPocetRokov As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonRegCOMCRM2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BButtonEditZenrilio As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLinkLabel2 As ObneDor.Fw.Win.bLinkLabel
    Friend WithEvents BLinkLabel1 As ObneDor.Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents btnSprievodca As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSprievodcaVfpPoSpusteni As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem

End Class
