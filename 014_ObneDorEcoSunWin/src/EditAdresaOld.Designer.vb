<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditAdresaOld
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditAdresaOld))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BGridLookUpEditXnoPouzAdresy = New Fw.Win.bSearchLookUpEditXno()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.UEditSearchKraj = New Fw.Win.uEditSearch()
        Me.UEditSearchOkres = New Fw.Win.uEditSearch()
        Me.UEditSearchMesto = New Fw.Win.uEditSearch()
        Me.BTextEditOrientCis = New Fw.Win.bTextEdit()
        Me.BTextEdiPopisneCis = New Fw.Win.bTextEdit()
        Me.BTextEditPopis = New Fw.Win.bTextEdit()
        Me.BLookUpStat = New Fw.Win.bLookUpEditXpc()
        Me.BTextEditPSC = New Fw.Win.bTextEdit()
        Me.BTextEditUlica = New Fw.Win.bTextEdit()
        Me.LayoutControlItem8 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPopis = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemIneAdresy = New Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BGridLookUpEditXnoPouzAdresy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOrientCis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdiPopisneCis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpStat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUlica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemIneAdresy, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPouzAdresy)
        Me.BLayoutControl1.Controls.Add(Me.UEditSearchKraj)
        Me.BLayoutControl1.Controls.Add(Me.UEditSearchOkres)
        Me.BLayoutControl1.Controls.Add(Me.UEditSearchMesto)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOrientCis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdiPopisneCis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpStat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPSC)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUlica)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem7})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BGridLookUpEditXnoPouzAdresy
        '
        Me.BGridLookUpEditXnoPouzAdresy.DetailMember = Nothing
        Me.BGridLookUpEditXnoPouzAdresy.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPouzAdresy.Funkcie = Nothing
        Me.BGridLookUpEditXnoPouzAdresy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoPouzAdresy, "BGridLookUpEditXnoPouzAdresy")
        Me.BGridLookUpEditXnoPouzAdresy.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPouzAdresy.Name = "BGridLookUpEditXnoPouzAdresy"
        Me.BGridLookUpEditXnoPouzAdresy.NoUpAndDown = True
        Me.BGridLookUpEditXnoPouzAdresy.ParentObject = Nothing
        Me.BGridLookUpEditXnoPouzAdresy.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPouzAdresy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoPouzAdresy.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoPouzAdresy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPouzAdresy.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BGridLookUpEditXnoPouzAdresy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPouzAdresy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPouzAdresy.Properties.NullText = resources.GetString("BGridLookUpEditXnoPouzAdresy.Properties.NullText")
        Me.BGridLookUpEditXnoPouzAdresy.Properties.View = Me.GridView5
        Me.BGridLookUpEditXnoPouzAdresy.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPouzAdresy.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPouzAdresy.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPouzAdresy.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'UEditSearchKraj
        '
        Me.UEditSearchKraj.EditValue = ""
        resources.ApplyResources(Me.UEditSearchKraj, "UEditSearchKraj")
        Me.UEditSearchKraj.Name = "UEditSearchKraj"
        Me.UEditSearchKraj.XPObject = Nothing
        '
        'UEditSearchOkres
        '
        Me.UEditSearchOkres.EditValue = ""
        resources.ApplyResources(Me.UEditSearchOkres, "UEditSearchOkres")
        Me.UEditSearchOkres.Name = "UEditSearchOkres"
        Me.UEditSearchOkres.XPObject = Nothing
        '
        'UEditSearchMesto
        '
        Me.UEditSearchMesto.EditValue = ""
        resources.ApplyResources(Me.UEditSearchMesto, "UEditSearchMesto")
        Me.UEditSearchMesto.Name = "UEditSearchMesto"
        Me.UEditSearchMesto.XPObject = Nothing
        '
        'BTextEditOrientCis
        '
        Me.BTextEditOrientCis.EnterMoveNextControl = True
        Me.BTextEditOrientCis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOrientCis, "BTextEditOrientCis")
        Me.BTextEditOrientCis.Name = "BTextEditOrientCis"
        Me.BTextEditOrientCis.NoUpAndDown = True
        Me.BTextEditOrientCis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditOrientCis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditOrientCis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOrientCis.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditOrientCis.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditOrientCis.Properties.Mask.SaveLiteral = CType(resources.GetObject("BTextEditOrientCis.Properties.Mask.SaveLiteral"), Boolean)
        Me.BTextEditOrientCis.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditOrientCis.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditOrientCis.StyleController = Me.BLayoutControl1
        '
        'BTextEdiPopisneCis
        '
        Me.BTextEdiPopisneCis.EnterMoveNextControl = True
        Me.BTextEdiPopisneCis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdiPopisneCis, "BTextEdiPopisneCis")
        Me.BTextEdiPopisneCis.Name = "BTextEdiPopisneCis"
        Me.BTextEdiPopisneCis.NoUpAndDown = True
        Me.BTextEdiPopisneCis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdiPopisneCis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdiPopisneCis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdiPopisneCis.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEdiPopisneCis.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEdiPopisneCis.Properties.Mask.SaveLiteral = CType(resources.GetObject("BTextEdiPopisneCis.Properties.Mask.SaveLiteral"), Boolean)
        Me.BTextEdiPopisneCis.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BLookUpStat
        '
        Me.BLookUpStat.EnterMoveNextControl = True
        Me.BLookUpStat.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpStat, "BLookUpStat")
        Me.BLookUpStat.Name = "BLookUpStat"
        Me.BLookUpStat.NoUpAndDown = True
        Me.BLookUpStat.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpStat.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpStat.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpStat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpStat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpStat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpStat.Properties.NullText = resources.GetString("BLookUpStat.Properties.NullText")
        Me.BLookUpStat.StyleController = Me.BLayoutControl1
        Me.BLookUpStat.VypniTriBodkyTlacitka = False
        '
        'BTextEditPSC
        '
        Me.BTextEditPSC.EnterMoveNextControl = True
        Me.BTextEditPSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPSC, "BTextEditPSC")
        Me.BTextEditPSC.Name = "BTextEditPSC"
        Me.BTextEditPSC.NoUpAndDown = True
        Me.BTextEditPSC.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPSC.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPSC.Properties.Mask.BeepOnError = CType(resources.GetObject("BTextEditPSC.Properties.Mask.BeepOnError"), Boolean)
        Me.BTextEditPSC.Properties.Mask.EditMask = resources.GetString("BTextEditPSC.Properties.Mask.EditMask")
        Me.BTextEditPSC.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPSC.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPSC.StyleController = Me.BLayoutControl1
        '
        'BTextEditUlica
        '
        Me.BTextEditUlica.EnterMoveNextControl = True
        Me.BTextEditUlica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUlica, "BTextEditUlica")
        Me.BTextEditUlica.Name = "BTextEditUlica"
        Me.BTextEditUlica.NoUpAndDown = True
        Me.BTextEditUlica.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditUlica.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditUlica.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUlica.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditOrientCis
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(232, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(225, 30)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(76, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEdiPopisneCis
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(457, 30)
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(465, 221)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItemPopis, Me.LayoutControlItem9, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItemIneAdresy})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(463, 219)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditUlica
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(457, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditPSC
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(122, 31)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpStat
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(457, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItemPopis
        '
        Me.LayoutControlItemPopis.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItemPopis, "LayoutControlItemPopis")
        Me.LayoutControlItemPopis.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItemPopis.Name = "LayoutControlItemPopis"
        Me.LayoutControlItemPopis.Size = New System.Drawing.Size(457, 36)
        Me.LayoutControlItemPopis.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UEditSearchMesto
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(122, 60)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(335, 31)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UEditSearchOkres
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 91)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(200, 31)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UEditSearchKraj
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(200, 91)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(257, 31)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItemIneAdresy
        '
        Me.LayoutControlItemIneAdresy.Control = Me.BGridLookUpEditXnoPouzAdresy
        resources.ApplyResources(Me.LayoutControlItemIneAdresy, "LayoutControlItemIneAdresy")
        Me.LayoutControlItemIneAdresy.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemIneAdresy.Name = "LayoutControlItemIneAdresy"
        Me.LayoutControlItemIneAdresy.Size = New System.Drawing.Size(457, 30)
        Me.LayoutControlItemIneAdresy.TextSize = New System.Drawing.Size(39, 13)
        Me.LayoutControlItemIneAdresy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EditAdresaOld
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditAdresaOld"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BGridLookUpEditXnoPouzAdresy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOrientCis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdiPopisneCis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUlica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemIneAdresy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPSC As Fw.Win.bTextEdit
    Friend WithEvents BTextEditUlica As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpStat As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemPopis As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditOrientCis As Fw.Win.bTextEdit
    Friend WithEvents BTextEdiPopisneCis As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents UEditSearchMesto As Fw.Win.uEditSearch
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents UEditSearchKraj As Fw.Win.uEditSearch
    Friend WithEvents UEditSearchOkres As Fw.Win.uEditSearch
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoPouzAdresy As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemIneAdresy As Fw.Win.bLayoutControlItem
End Class
