Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditPostaAktivita
    Inherits _frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditPostaAktivita))
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLinkLabelPosta = New ObneDor.Fw.Win.bLinkLabel()
        Me.BLinkLabelOrg = New ObneDor.Fw.Win.bLinkLabel()
        Me.BLookUpVytvoril = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpNovyStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditTerminDokonceniaDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BMemoEditKomentar = New ObneDor.Fw.Win.bMemoEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlTerminDokonceniaDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpVytvoril.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpNovyStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDokonceniaDo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDokonceniaDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditKomentar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlTerminDokonceniaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'LayoutControlItem13
        '
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(217, 35)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem13"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(217, 35)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 172)
        Me.LayoutControlItem14.Name = "LayoutControlItem4"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(251, 31)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelPosta)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelOrg)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpVytvoril)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpNovyStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTerminDokonceniaDo)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditKomentar)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlTerminDokonceniaDo})
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLinkLabelPosta
        '
        resources.ApplyResources(Me.BLinkLabelPosta, "BLinkLabelPosta")
        Me.BLinkLabelPosta.Name = "BLinkLabelPosta"
        Me.BLinkLabelPosta.TabStop = True
        '
        'BLinkLabelOrg
        '
        resources.ApplyResources(Me.BLinkLabelOrg, "BLinkLabelOrg")
        Me.BLinkLabelOrg.Name = "BLinkLabelOrg"
        Me.BLinkLabelOrg.TabStop = True
        '
        'BLookUpVytvoril
        '
        Me.BLookUpVytvoril.EnterMoveNextControl = True
        resources.ApplyResources(Me.BLookUpVytvoril, "BLookUpVytvoril")
        Me.BLookUpVytvoril.Name = "BLookUpVytvoril"
        Me.BLookUpVytvoril.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpVytvoril.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpVytvoril.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpVytvoril.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpVytvoril.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpVytvoril.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpVytvoril.Properties.NullText = resources.GetString("BLookUpVytvoril.Properties.NullText")
        Me.BLookUpVytvoril.Properties.ReadOnly = True
        Me.BLookUpVytvoril.StyleController = Me.BLayoutControl1
        '
        'BLookUpNovyStav
        '
        Me.BLookUpNovyStav.EnterMoveNextControl = True
        resources.ApplyResources(Me.BLookUpNovyStav, "BLookUpNovyStav")
        Me.BLookUpNovyStav.Name = "BLookUpNovyStav"
        Me.BLookUpNovyStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpNovyStav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpNovyStav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpNovyStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpNovyStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpNovyStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpNovyStav.Properties.NullText = resources.GetString("BLookUpNovyStav.Properties.NullText")
        Me.BLookUpNovyStav.StyleController = Me.BLayoutControl1
        '
        'BLookUpZodpovedny
        '
        Me.BLookUpZodpovedny.EnterMoveNextControl = True
        resources.ApplyResources(Me.BLookUpZodpovedny, "BLookUpZodpovedny")
        Me.BLookUpZodpovedny.Name = "BLookUpZodpovedny"
        Me.BLookUpZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpZodpovedny.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpZodpovedny.Properties.NullText = resources.GetString("BLookUpZodpovedny.Properties.NullText")
        Me.BLookUpZodpovedny.StyleController = Me.BLayoutControl1
        '
        'BDateEditTerminDokonceniaDo
        '
        resources.ApplyResources(Me.BDateEditTerminDokonceniaDo, "BDateEditTerminDokonceniaDo")
        Me.BDateEditTerminDokonceniaDo.EnterMoveNextControl = True
        Me.BDateEditTerminDokonceniaDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditTerminDokonceniaDo.Name = "BDateEditTerminDokonceniaDo"
        Me.BDateEditTerminDokonceniaDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditTerminDokonceniaDo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditTerminDokonceniaDo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditTerminDokonceniaDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditTerminDokonceniaDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditTerminDokonceniaDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditTerminDokonceniaDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTerminDokonceniaDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTerminDokonceniaDo.Properties.Mask.EditMask = resources.GetString("BDateEditTerminDokonceniaDo.Properties.Mask.EditMask")
        Me.BDateEditTerminDokonceniaDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditTerminDokonceniaDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditTerminDokonceniaDo.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditTerminDokonceniaDo.Properties.ShowWeekNumbers = True
        Me.BDateEditTerminDokonceniaDo.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditTerminDokonceniaDo.StyleController = Me.BLayoutControl1
        '
        'BMemoEditKomentar
        '
        resources.ApplyResources(Me.BMemoEditKomentar, "BMemoEditKomentar")
        Me.BMemoEditKomentar.Name = "BMemoEditKomentar"
        Me.BMemoEditKomentar.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatum.Properties.AppearanceReadOnly.BackColor = CType(resources.GetObject("BDateEditDatum.Properties.AppearanceReadOnly.BackColor"), System.Drawing.Color)
        Me.BDateEditDatum.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
        Me.BDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'LayoutControlTerminDokonceniaDo
        '
        Me.LayoutControlTerminDokonceniaDo.Control = Me.BDateEditTerminDokonceniaDo
        resources.ApplyResources(Me.LayoutControlTerminDokonceniaDo, "LayoutControlTerminDokonceniaDo")
        Me.LayoutControlTerminDokonceniaDo.Location = New System.Drawing.Point(385, 238)
        Me.LayoutControlTerminDokonceniaDo.Name = "LayoutControlTerminDokonceniaDo"
        Me.LayoutControlTerminDokonceniaDo.Size = New System.Drawing.Size(307, 31)
        Me.LayoutControlTerminDokonceniaDo.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlTerminDokonceniaDo.TextToControlDistance = 5
        Me.LayoutControlTerminDokonceniaDo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(487, 277)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem6})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(485, 61)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLinkLabelOrg
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(241, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLinkLabelPosta
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(241, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(238, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem15, Me.LayoutControlItem4, Me.LayoutControlItem3})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 61)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(485, 214)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BMemoEditKomentar
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(479, 129)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpNovyStav
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(240, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpVytvoril
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(240, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpZodpovedny
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'frmEditPostaAktivita
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "frmEditPostaAktivita"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpVytvoril.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpNovyStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDokonceniaDo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDokonceniaDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditKomentar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlTerminDokonceniaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents BLinkLabelPosta As bLinkLabel
    Friend WithEvents BLinkLabelOrg As bLinkLabel
    Friend WithEvents BLookUpVytvoril As bLookUpEditXpc
    Friend WithEvents BLookUpNovyStav As bLookUpEditXpc
    Friend WithEvents BLookUpZodpovedny As bLookUpEditXpc
    Friend WithEvents BDateEditTerminDokonceniaDo As bDateEdit
    Friend WithEvents BMemoEditKomentar As bMemoEdit
    Friend WithEvents BDateEditDatum As bDateEdit
    Friend WithEvents LayoutControlTerminDokonceniaDo As bLayoutControlItem
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
End Class
End Namespace
