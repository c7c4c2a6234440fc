Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditVykonovaNormaNORTEVIK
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVykonovaNormaNORTEVIK))
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditSadzba = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditFinal = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditNormoMin = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKusyZaHod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoOperacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BCalcEditPoradoveCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemSadzba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPoradoveCislo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditSadzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNormoMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyZaHod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoOperacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSadzba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoradoveCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 182)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(530, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSadzba)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFinal)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNormoMin)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusyZaHod)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoOperacia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoradoveCislo)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemSadzba, Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(667, 198, 437, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(530, 151)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditSadzba
        '
        Me.BTextEditSadzba.EnterIndex = 0
        Me.BTextEditSadzba.EnterStop = False
        Me.BTextEditSadzba.HodnotaAutomatickyPamatat = False
        Me.BTextEditSadzba.Location = New System.Drawing.Point(424, 156)
        Me.BTextEditSadzba.MenuManager = Me.BarManagerEdit
        Me.BTextEditSadzba.Name = "BTextEditSadzba"
        Me.BTextEditSadzba.NemenitDisabledColor = False
        Me.BTextEditSadzba.NezobrazovatKalkulacku = True
        Me.BTextEditSadzba.NezobrazovatNulu = False
        Me.BTextEditSadzba.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditSadzba.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditSadzba.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditSadzba.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditSadzba.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditSadzba.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditSadzba.Properties.ReadOnly = True
        Me.BTextEditSadzba.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditSadzba.StyleController = Me.BLayoutControl1
        Me.BTextEditSadzba.TabIndex = 9
        Me.BTextEditSadzba.TabStop = False
        Me.BTextEditSadzba.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditFinal
        '
        Me.BCheckEditFinal.EnterIndex = 0
        Me.BCheckEditFinal.EnterStop = False
        Me.BCheckEditFinal.HodnotaAutomatickyPamatat = False
        Me.BCheckEditFinal.Location = New System.Drawing.Point(261, 190)
        Me.BCheckEditFinal.MenuManager = Me.BarManagerEdit
        Me.BCheckEditFinal.Name = "BCheckEditFinal"
        Me.BCheckEditFinal.Properties.Caption = "Finálna"
        Me.BCheckEditFinal.Size = New System.Drawing.Size(104, 19)
        Me.BCheckEditFinal.StyleController = Me.BLayoutControl1
        Me.BCheckEditFinal.TabIndex = 7
        '
        'BCalcEditNormoMin
        '
        Me.BCalcEditNormoMin.EnterIndex = 0
        Me.BCalcEditNormoMin.EnterStop = False
        Me.BCalcEditNormoMin.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNormoMin.Location = New System.Drawing.Point(259, 60)
        Me.BCalcEditNormoMin.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNormoMin.Name = "BCalcEditNormoMin"
        Me.BCalcEditNormoMin.NemenitDisabledColor = False
        Me.BCalcEditNormoMin.NezobrazovatKalkulacku = True
        Me.BCalcEditNormoMin.NezobrazovatNulu = False
        Me.BCalcEditNormoMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditNormoMin.Properties.DisplayFormat.FormatString = "#0.000000"
        Me.BCalcEditNormoMin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNormoMin.Properties.EditFormat.FormatString = "#0.000000"
        Me.BCalcEditNormoMin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNormoMin.Size = New System.Drawing.Size(89, 20)
        Me.BCalcEditNormoMin.StyleController = Me.BLayoutControl1
        Me.BCalcEditNormoMin.TabIndex = 6
        Me.BCalcEditNormoMin.ZobrazovatNulyZaDesCiarkou = True
        '
        'BCalcEditKusyZaHod
        '
        Me.BCalcEditKusyZaHod.EnterIndex = 0
        Me.BCalcEditKusyZaHod.EnterStop = False
        Me.BCalcEditKusyZaHod.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusyZaHod.Location = New System.Drawing.Point(89, 60)
        Me.BCalcEditKusyZaHod.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusyZaHod.Name = "BCalcEditKusyZaHod"
        Me.BCalcEditKusyZaHod.NemenitDisabledColor = False
        Me.BCalcEditKusyZaHod.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyZaHod.NezobrazovatNulu = False
        Me.BCalcEditKusyZaHod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditKusyZaHod.Properties.DisplayFormat.FormatString = "n3"
        Me.BCalcEditKusyZaHod.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditKusyZaHod.Properties.EditFormat.FormatString = "n3"
        Me.BCalcEditKusyZaHod.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditKusyZaHod.Size = New System.Drawing.Size(89, 20)
        Me.BCalcEditKusyZaHod.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusyZaHod.TabIndex = 5
        Me.BCalcEditKusyZaHod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoOperacia
        '
        Me.BLookUpEditXnoOperacia.CriteriaIgnorovat = False
        Me.BLookUpEditXnoOperacia.DajLenPrezeranie = False
        Me.BLookUpEditXnoOperacia.DetailMember = Nothing
        Me.BLookUpEditXnoOperacia.EditValueObject = Nothing
        Me.BLookUpEditXnoOperacia.EnterIndex = 0
        Me.BLookUpEditXnoOperacia.EnterMoveNextControl = True
        Me.BLookUpEditXnoOperacia.EnterStop = False
        Me.BLookUpEditXnoOperacia.Funkcie = Nothing
        Me.BLookUpEditXnoOperacia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoOperacia.LinqIFSource = Nothing
        Me.BLookUpEditXnoOperacia.Location = New System.Drawing.Point(89, 36)
        Me.BLookUpEditXnoOperacia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoOperacia.Name = "BLookUpEditXnoOperacia"
        Me.BLookUpEditXnoOperacia.NoUpAndDown = True
        Me.BLookUpEditXnoOperacia.OknoZVonka = False
        Me.BLookUpEditXnoOperacia.ParentObject = Nothing
        Me.BLookUpEditXnoOperacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoOperacia.Properties.NullText = "-"
        Me.BLookUpEditXnoOperacia.Size = New System.Drawing.Size(429, 20)
        Me.BLookUpEditXnoOperacia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoOperacia.TabIndex = 4
        Me.BLookUpEditXnoOperacia.View = Nothing
        Me.BLookUpEditXnoOperacia.VypniEditTlacitka = False
        Me.BLookUpEditXnoOperacia.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXnoOperacia.ZapniPictureButtons = False
        '
        'BCalcEditPoradoveCislo
        '
        Me.BCalcEditPoradoveCislo.EnterIndex = 0
        Me.BCalcEditPoradoveCislo.EnterStop = False
        Me.BCalcEditPoradoveCislo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoradoveCislo.Location = New System.Drawing.Point(89, 12)
        Me.BCalcEditPoradoveCislo.Name = "BCalcEditPoradoveCislo"
        Me.BCalcEditPoradoveCislo.NemenitDisabledColor = False
        Me.BCalcEditPoradoveCislo.NezobrazovatKalkulacku = True
        Me.BCalcEditPoradoveCislo.NezobrazovatNulu = False
        Me.BCalcEditPoradoveCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoradoveCislo.Size = New System.Drawing.Size(174, 20)
        Me.BCalcEditPoradoveCislo.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoradoveCislo.TabIndex = 11
        Me.BCalcEditPoradoveCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemSadzba
        '
        Me.BLayoutControlItemSadzba.Control = Me.BTextEditSadzba
        Me.BLayoutControlItemSadzba.Location = New System.Drawing.Point(303, 144)
        Me.BLayoutControlItemSadzba.Name = "BLayoutControlItemSadzba"
        Me.BLayoutControlItemSadzba.Size = New System.Drawing.Size(163, 24)
        Me.BLayoutControlItemSadzba.Text = "Sadzba"
        Me.BLayoutControlItemSadzba.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditFinal
        Me.LayoutControlItem4.Location = New System.Drawing.Point(249, 178)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(108, 48)
        Me.LayoutControlItem4.Text = "Finálna"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.BLayoutControlItemPoradoveCislo, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.EmptySpaceItem5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(530, 151)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoOperacia
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(510, 24)
        Me.LayoutControlItem1.Text = "Operácia"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditKusyZaHod
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem2.Text = "Kusy za hodinu"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditNormoMin
        Me.LayoutControlItem3.Location = New System.Drawing.Point(170, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem3.Text = "Normo minúty"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemPoradoveCislo
        '
        Me.BLayoutControlItemPoradoveCislo.Control = Me.BCalcEditPoradoveCislo
        Me.BLayoutControlItemPoradoveCislo.CustomizationFormText = "Poradové číslo"
        Me.BLayoutControlItemPoradoveCislo.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemPoradoveCislo.Name = "BLayoutControlItemPoradoveCislo"
        Me.BLayoutControlItemPoradoveCislo.Size = New System.Drawing.Size(255, 24)
        Me.BLayoutControlItemPoradoveCislo.Text = "Poradové číslo"
        Me.BLayoutControlItemPoradoveCislo.TextSize = New System.Drawing.Size(72, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(255, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(255, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 72)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(510, 59)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(340, 48)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(170, 24)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditVykonovaNormaNORTEVIK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(530, 226)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVykonovaNormaNORTEVIK"
        Me.Text = "Výkonová norma"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditSadzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNormoMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyZaHod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoOperacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSadzba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoradoveCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLookUpEditXnoOperacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKusyZaHod As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNormoMin As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditFinal As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSadzba As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemSadzba As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPoradoveCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemPoradoveCislo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
