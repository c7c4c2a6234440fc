Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditVydavokCesta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVydavokCesta))
        Dim LookUpEditXnoFunkcieTmena As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject139 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject140 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditVydavokBezDph = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVydavokSadzbaDph = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVydavokDph = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVydavokCiastka = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoMena = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditVydavokPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.bDateEditVydavokDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditVydavokBezDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVydavokSadzbaDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVydavokDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVydavokCiastka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVydavokPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditVydavokDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditVydavokDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVydavokBezDph)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVydavokSadzbaDph)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVydavokDph)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVydavokCiastka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMena)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVydavokPopis)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditVydavokDatum)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(932, 152, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditVydavokBezDph
        '
        Me.BTextEditVydavokBezDph.EnterMoveNextControl = True
        Me.BTextEditVydavokBezDph.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVydavokBezDph, "BTextEditVydavokBezDph")
        Me.BTextEditVydavokBezDph.MenuManager = Me.BarManagerEdit
        Me.BTextEditVydavokBezDph.Name = "BTextEditVydavokBezDph"
        Me.BTextEditVydavokBezDph.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVydavokBezDph.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVydavokBezDph.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVydavokBezDph.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVydavokBezDph.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVydavokBezDph.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVydavokBezDph.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVydavokBezDph.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditVydavokBezDph.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVydavokBezDph.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditVydavokBezDph.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVydavokBezDph.StyleController = Me.BLayoutControl1
        '
        'BTextEditVydavokSadzbaDph
        '
        Me.BTextEditVydavokSadzbaDph.EnterMoveNextControl = True
        Me.BTextEditVydavokSadzbaDph.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVydavokSadzbaDph, "BTextEditVydavokSadzbaDph")
        Me.BTextEditVydavokSadzbaDph.MenuManager = Me.BarManagerEdit
        Me.BTextEditVydavokSadzbaDph.Name = "BTextEditVydavokSadzbaDph"
        Me.BTextEditVydavokSadzbaDph.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVydavokSadzbaDph.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVydavokSadzbaDph.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVydavokSadzbaDph.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVydavokSadzbaDph.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVydavokSadzbaDph.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVydavokSadzbaDph.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVydavokSadzbaDph.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditVydavokSadzbaDph.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVydavokSadzbaDph.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditVydavokSadzbaDph.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVydavokSadzbaDph.StyleController = Me.BLayoutControl1
        '
        'BTextEditVydavokDph
        '
        Me.BTextEditVydavokDph.EnterMoveNextControl = True
        Me.BTextEditVydavokDph.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVydavokDph, "BTextEditVydavokDph")
        Me.BTextEditVydavokDph.MenuManager = Me.BarManagerEdit
        Me.BTextEditVydavokDph.Name = "BTextEditVydavokDph"
        Me.BTextEditVydavokDph.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVydavokDph.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVydavokDph.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVydavokDph.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVydavokDph.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVydavokDph.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVydavokDph.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVydavokDph.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditVydavokDph.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVydavokDph.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditVydavokDph.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVydavokDph.StyleController = Me.BLayoutControl1
        '
        'BTextEditVydavokCiastka
        '
        Me.BTextEditVydavokCiastka.EnterMoveNextControl = True
        Me.BTextEditVydavokCiastka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVydavokCiastka, "BTextEditVydavokCiastka")
        Me.BTextEditVydavokCiastka.MenuManager = Me.BarManagerEdit
        Me.BTextEditVydavokCiastka.Name = "BTextEditVydavokCiastka"
        Me.BTextEditVydavokCiastka.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVydavokCiastka.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVydavokCiastka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVydavokCiastka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVydavokCiastka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVydavokCiastka.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVydavokCiastka.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVydavokCiastka.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditVydavokCiastka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVydavokCiastka.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditVydavokCiastka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVydavokCiastka.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoMena
        '
        Me.BLookUpEditXnoMena.DetailMember = Nothing
        Me.BLookUpEditXnoMena.EnterMoveNextControl = True
        LookUpEditXnoFunkcieTmena.ZobrazujBiznisPartnerov = CType(resources.GetObject("BLookUpEditXnoMena.Funkcie.ZobrazujBiznisPartnerov"), ObneDor.Fw.Win.eZobrazujBiznisPartnerov)
        LookUpEditXnoFunkcieTmena.ZobrazujVideoPopup = CType(resources.GetObject("BLookUpEditXnoMena.Funkcie.ZobrazujVideoPopup"), Boolean)
        Me.BLookUpEditXnoMena.Funkcie = LookUpEditXnoFunkcieTmena
        resources.ApplyResources(Me.BLookUpEditXnoMena, "BLookUpEditXnoMena")
        Me.BLookUpEditXnoMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMena.Name = "BLookUpEditXnoMena"
        Me.BLookUpEditXnoMena.ParentObject = Nothing
        Me.BLookUpEditXnoMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoMena.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoMena.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMena.Properties.NullText = resources.GetString("BLookUpEditXnoMena.Properties.NullText")
        Me.BLookUpEditXnoMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMena.VypniEditTlacitka = True
        Me.BLookUpEditXnoMena.VypniGridTlacitko = False
        '
        'BTextEditVydavokPopis
        '
        Me.BTextEditVydavokPopis.EnterMoveNextControl = True
        Me.BTextEditVydavokPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVydavokPopis, "BTextEditVydavokPopis")
        Me.BTextEditVydavokPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditVydavokPopis.Name = "BTextEditVydavokPopis"
        Me.BTextEditVydavokPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVydavokPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVydavokPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVydavokPopis.StyleController = Me.BLayoutControl1
        '
        'bDateEditVydavokDatum
        '
        resources.ApplyResources(Me.bDateEditVydavokDatum, "bDateEditVydavokDatum")
        Me.bDateEditVydavokDatum.EnterMoveNextControl = True
        Me.bDateEditVydavokDatum.HodnotaAutomatickyPamatat = False
        Me.bDateEditVydavokDatum.MenuManager = Me.BarManagerEdit
        Me.bDateEditVydavokDatum.Name = "bDateEditVydavokDatum"
        Me.bDateEditVydavokDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditVydavokDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("bDateEditVydavokDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.bDateEditVydavokDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditVydavokDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditVydavokDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditVydavokDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditVydavokDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditVydavokDatum.Properties.Mask.EditMask = resources.GetString("bDateEditVydavokDatum.Properties.Mask.EditMask")
        Me.bDateEditVydavokDatum.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditVydavokDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditVydavokDatum.Properties.NullDate = New Date(CType(0, Long))
        Me.bDateEditVydavokDatum.Properties.ShowWeekNumbers = True
        Me.bDateEditVydavokDatum.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditVydavokDatum.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem6, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem8})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(537, 210)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.bDateEditVydavokDatum
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(254, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditVydavokPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(537, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(254, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(283, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditVydavokCiastka
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(181, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(537, 90)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(394, 60)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(143, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditVydavokBezDph
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(181, 90)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(213, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditVydavokDph
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(394, 90)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(143, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditVydavokSadzbaDph
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(181, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditXnoMena
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(181, 60)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(213, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'EditVydavokCesta
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVydavokCesta"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditVydavokBezDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVydavokSadzbaDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVydavokDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVydavokCiastka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVydavokPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditVydavokDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditVydavokDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditVydavokBezDph As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditVydavokSadzbaDph As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditVydavokDph As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditVydavokCiastka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditVydavokPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents bDateEditVydavokDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoMena As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
