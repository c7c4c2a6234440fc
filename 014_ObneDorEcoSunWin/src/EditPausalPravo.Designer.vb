<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPausalPravo
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPausalPravo))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BCalcEditHodnotaSDph = New Fw.Win.bCalcEdit()
        Me.BLookUpEditSadzbaDPH = New Fw.Win.bLookUpEdit()
        Me.BCalcEditHodnota = New Fw.Win.bCalcEdit()
        Me.BTextEditPopis = New Fw.Win.bTextEdit()
        Me.BLinkLabelUloha = New Fw.Win.bLinkLabel()
        Me.BGridLookUpEditXnoUkon = New Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXpcStupen = New Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatum = New Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditHodnotaSDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSadzbaDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoUkon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcStupen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnotaSDph)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSadzbaDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnota)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelUloha)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoUkon)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcStupen)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(543, 59, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditHodnotaSDph
        '
        Me.BCalcEditHodnotaSDph.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditHodnotaSDph, "BCalcEditHodnotaSDph")
        Me.BCalcEditHodnotaSDph.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnotaSDph.Name = "BCalcEditHodnotaSDph"
        Me.BCalcEditHodnotaSDph.Properties.Appearance.ForeColor = CType(resources.GetObject("BCalcEditHodnotaSDph.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.BCalcEditHodnotaSDph.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditHodnotaSDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditHodnotaSDph.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditHodnotaSDph.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditHodnotaSDph.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditHodnotaSDph.Properties.Precision = 2
        Me.BCalcEditHodnotaSDph.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditSadzbaDPH
        '
        Me.BLookUpEditSadzbaDPH.EnterMoveNextControl = True
        Me.BLookUpEditSadzbaDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSadzbaDPH, "BLookUpEditSadzbaDPH")
        Me.BLookUpEditSadzbaDPH.Name = "BLookUpEditSadzbaDPH"
        Me.BLookUpEditSadzbaDPH.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditSadzbaDPH.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditSadzbaDPH.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditSadzbaDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditSadzbaDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSadzbaDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSadzbaDPH.Properties.NullText = resources.GetString("BLookUpEditSadzbaDPH.Properties.NullText")
        Me.BLookUpEditSadzbaDPH.StyleController = Me.BLayoutControl1
        '
        'BCalcEditHodnota
        '
        Me.BCalcEditHodnota.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditHodnota, "BCalcEditHodnota")
        Me.BCalcEditHodnota.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnota.Name = "BCalcEditHodnota"
        Me.BCalcEditHodnota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditHodnota.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditHodnota.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditHodnota.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditHodnota.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditHodnota.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditHodnota.Properties.Mask.EditMask = resources.GetString("BCalcEditHodnota.Properties.Mask.EditMask")
        Me.BCalcEditHodnota.Properties.Precision = 2
        Me.BCalcEditHodnota.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BLinkLabelUloha
        '
        Me.BLinkLabelUloha.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelUloha, "BLinkLabelUloha")
        Me.BLinkLabelUloha.Name = "BLinkLabelUloha"
        '
        'BGridLookUpEditXnoUkon
        '
        Me.BGridLookUpEditXnoUkon.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoUkon, "BGridLookUpEditXnoUkon")
        Me.BGridLookUpEditXnoUkon.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoUkon.Funkcie = Nothing
        Me.BGridLookUpEditXnoUkon.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoUkon.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoUkon.Name = "BGridLookUpEditXnoUkon"
        Me.BGridLookUpEditXnoUkon.ParentObject = Nothing
        Me.BGridLookUpEditXnoUkon.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoUkon.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoUkon.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoUkon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoUkon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoUkon.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoUkon.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoUkon.Properties.NullText = resources.GetString("BGridLookUpEditXnoUkon.Properties.NullText")
        Me.BGridLookUpEditXnoUkon.Properties.View = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoUkon.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoUkon.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoUkon.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoUkon.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXpcStupen
        '
        Me.BLookUpEditXpcStupen.EnterMoveNextControl = True
        Me.BLookUpEditXpcStupen.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcStupen, "BLookUpEditXpcStupen")
        Me.BLookUpEditXpcStupen.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcStupen.Name = "BLookUpEditXpcStupen"
        Me.BLookUpEditXpcStupen.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcStupen.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcStupen.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcStupen.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcStupen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcStupen.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcStupen.Properties.NullText = resources.GetString("BLookUpEditXpcStupen.Properties.NullText")
        Me.BLookUpEditXpcStupen.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.BDateEditDatum.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
        Me.BDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem2, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(598, 165)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(237, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(84, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXpcStupen
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(237, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(359, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(84, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BGridLookUpEditXnoUkon
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(596, 32)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(84, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(596, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(84, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditSadzbaDPH
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(206, 92)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(156, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(84, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditHodnotaSDph
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(362, 92)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(234, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(84, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLinkLabelUloha
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(596, 41)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(84, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditHodnota
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(206, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(84, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'EditPausalPravo
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPausalPravo"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditHodnotaSDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSadzbaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoUkon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStupen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcStupen As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoUkon As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLinkLabelUloha As Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditHodnota As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditHodnotaSDph As Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditSadzbaDPH As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
End Class
