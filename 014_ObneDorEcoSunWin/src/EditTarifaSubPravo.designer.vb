#Region "Imports"
Option Explicit On
Option Strict Off

Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditTarifaSubPravo
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTarifaSubPravo))
        Me.BDateEditDatum = New bDateEdit()
        Me.BLayoutControl1 = New bLayoutControl()
        Me.BLookUpEditXpcVycVeci = New bLookUpEditXpc()
        Me.BCalcEditPocUcast = New bCalcEdit()
        Me.BSimpleButtonOdmena = New bSimpleButton()
        Me.BCheckEditNepocitat = New bCheckEdit()
        Me.BCalcEditOdmena = New bCalcEdit()
        Me.BCalcEditTarifHodVec = New bCalcEdit()
        Me.LayoutControlGroup1 = New bLayoutControlGroup()
        Me.LayoutControlItem1 = New bLayoutControlItem()
        Me.LayoutControlItem5 = New bLayoutControlItem()
        Me.LayoutControlItem7 = New bLayoutControlItem()
        Me.LayoutControlItem13 = New bLayoutControlItem()
        Me.EmptySpaceItem2 = New bEmptySpaceItem()
        Me.LayoutControlItem3 = New bLayoutControlItem()
        Me.LayoutControlItem8 = New bLayoutControlItem()
        Me.EmptySpaceItem3 = New bEmptySpaceItem()
        Me.EmptySpaceItem4 = New bEmptySpaceItem()
        Me.LayoutControlItem2 = New bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcVycVeci.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocUcast.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNepocitat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdmena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTarifHodVec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        resources.ApplyResources(Me.BarButtonItemStromObjektu, "BarButtonItemStromObjektu")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Properties.Appearance.BackColor = CType(resources.GetObject("BDateEditDatum.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.BDateEditDatum.Properties.Appearance.Options.UseBackColor = True
        Me.BDateEditDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.BDateEditDatum.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
        Me.BDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcVycVeci)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocUcast)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOdmena)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepocitat)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdmena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTarifHodVec)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(721, 83, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditXpcVycVeci
        '
        Me.BLookUpEditXpcVycVeci.EnterMoveNextControl = True
        Me.BLookUpEditXpcVycVeci.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcVycVeci, "BLookUpEditXpcVycVeci")
        Me.BLookUpEditXpcVycVeci.Name = "BLookUpEditXpcVycVeci"
        Me.BLookUpEditXpcVycVeci.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXpcVycVeci.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcVycVeci.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcVycVeci.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcVycVeci.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcVycVeci.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcVycVeci.Properties.NullText = resources.GetString("BLookUpEditXpcVycVeci.Properties.NullText")
        Me.BLookUpEditXpcVycVeci.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPocUcast
        '
        Me.BCalcEditPocUcast.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditPocUcast, "BCalcEditPocUcast")
        Me.BCalcEditPocUcast.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocUcast.Name = "BCalcEditPocUcast"
        Me.BCalcEditPocUcast.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocUcast.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocUcast.Properties.DisplayFormat.FormatString = "###"
        Me.BCalcEditPocUcast.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPocUcast.Properties.EditFormat.FormatString = "###"
        Me.BCalcEditPocUcast.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPocUcast.Properties.Mask.EditMask = resources.GetString("BCalcEditPocUcast.Properties.Mask.EditMask")
        Me.BCalcEditPocUcast.Properties.Precision = 0
        Me.BCalcEditPocUcast.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocUcast.TabStop = False
        '
        'BSimpleButtonOdmena
        '
        Me.BSimpleButtonOdmena.Image = CType(resources.GetObject("BSimpleButtonOdmena.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonOdmena, "BSimpleButtonOdmena")
        Me.BSimpleButtonOdmena.Name = "BSimpleButtonOdmena"
        Me.BSimpleButtonOdmena.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNepocitat
        '
        Me.BCheckEditNepocitat.EnterMoveNextControl = True
        Me.BCheckEditNepocitat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNepocitat, "BCheckEditNepocitat")
        Me.BCheckEditNepocitat.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNepocitat.Name = "BCheckEditNepocitat"
        Me.BCheckEditNepocitat.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditNepocitat.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditNepocitat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNepocitat.Properties.Caption = resources.GetString("BCheckEditNepocitat.Properties.Caption")
        Me.BCheckEditNepocitat.StyleController = Me.BLayoutControl1
        '
        'BCalcEditOdmena
        '
        Me.BCalcEditOdmena.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditOdmena, "BCalcEditOdmena")
        Me.BCalcEditOdmena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdmena.Name = "BCalcEditOdmena"
        Me.BCalcEditOdmena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdmena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdmena.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOdmena.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOdmena.Properties.Precision = 2
        Me.BCalcEditOdmena.Properties.ReadOnly = True
        Me.BCalcEditOdmena.StyleController = Me.BLayoutControl1
        '
        'BCalcEditTarifHodVec
        '
        Me.BCalcEditTarifHodVec.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditTarifHodVec, "BCalcEditTarifHodVec")
        Me.BCalcEditTarifHodVec.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTarifHodVec.Name = "BCalcEditTarifHodVec"
        Me.BCalcEditTarifHodVec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditTarifHodVec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditTarifHodVec.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditTarifHodVec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditTarifHodVec.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditTarifHodVec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditTarifHodVec.Properties.Mask.EditMask = resources.GetString("BCalcEditTarifHodVec.Properties.Mask.EditMask")
        Me.BCalcEditTarifHodVec.Properties.Precision = 2
        Me.BCalcEditTarifHodVec.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem13, Me.EmptySpaceItem2, Me.LayoutControlItem3, Me.LayoutControlItem8, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(580, 174)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(231, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(88, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditOdmena
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(288, 82)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(88, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditNepocitat
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(456, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(122, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditPocUcast
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(288, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(88, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(288, 60)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(290, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditTarifHodVec
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(288, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(88, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonOdmena
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(288, 90)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(43, 82)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(331, 90)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(247, 82)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(231, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(225, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXpcVycVeci
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(288, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(290, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(88, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'EditTarifaSubPravo
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditTarifaSubPravo"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcVycVeci.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocUcast.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepocitat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdmena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTarifHodVec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BDateEditDatum As bDateEdit
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents BCalcEditPocUcast As bCalcEdit
    Friend WithEvents BSimpleButtonOdmena As bSimpleButton
    Friend WithEvents BCheckEditNepocitat As bCheckEdit
    Friend WithEvents BCalcEditOdmena As bCalcEdit
    Friend WithEvents BCalcEditTarifHodVec As bCalcEdit
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcVycVeci As bLookUpEditXpc
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
End Class
