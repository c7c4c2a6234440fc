Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditTypPHP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTypPHP))
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPopisNadoby = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyhotovenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHmotnosť = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoDruhHasiva = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditTlak = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditObjem = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditXnoVyrobca = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Hmotnos = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPopisNadoby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyhotovenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHmotnosť.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhHasiva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Hmotnos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(329, 28)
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisNadoby)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyhotovenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHmotnosť)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhHasiva)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTlak)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditObjem)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoVyrobca)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1174, 167, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditPopisNadoby
        '
        Me.BTextEditPopisNadoby.EnterMoveNextControl = True
        Me.BTextEditPopisNadoby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopisNadoby, "BTextEditPopisNadoby")
        Me.BTextEditPopisNadoby.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopisNadoby.Name = "BTextEditPopisNadoby"
        Me.BTextEditPopisNadoby.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopisNadoby.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopisNadoby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopisNadoby.StyleController = Me.BLayoutControl1
        '
        'BTextEditVyhotovenie
        '
        Me.BTextEditVyhotovenie.EnterMoveNextControl = True
        Me.BTextEditVyhotovenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyhotovenie, "BTextEditVyhotovenie")
        Me.BTextEditVyhotovenie.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyhotovenie.Name = "BTextEditVyhotovenie"
        Me.BTextEditVyhotovenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVyhotovenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVyhotovenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyhotovenie.StyleController = Me.BLayoutControl1
        '
        'BTextEditHmotnosť
        '
        Me.BTextEditHmotnosť.EnterMoveNextControl = True
        Me.BTextEditHmotnosť.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHmotnosť, "BTextEditHmotnosť")
        Me.BTextEditHmotnosť.MenuManager = Me.BarManagerEdit
        Me.BTextEditHmotnosť.Name = "BTextEditHmotnosť"
        Me.BTextEditHmotnosť.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditHmotnosť.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditHmotnosť.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHmotnosť.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoDruhHasiva
        '
        Me.BLookUpEditXnoDruhHasiva.DetailMember = Nothing
        Me.BLookUpEditXnoDruhHasiva.EnterMoveNextControl = True
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhHasiva.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoDruhHasiva.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhHasiva, "BLookUpEditXnoDruhHasiva")
        Me.BLookUpEditXnoDruhHasiva.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhHasiva.Name = "BLookUpEditXnoDruhHasiva"
        Me.BLookUpEditXnoDruhHasiva.ParentObject = Nothing
        Me.BLookUpEditXnoDruhHasiva.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhHasiva.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhHasiva.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhHasiva.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhHasiva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhHasiva.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhHasiva.Properties.NullText = resources.GetString("BLookUpEditXnoDruhHasiva.Properties.NullText")
        Me.BLookUpEditXnoDruhHasiva.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhHasiva.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhHasiva.VypniGridTlacitko = False
        '
        'BTextEditTlak
        '
        Me.BTextEditTlak.EnterMoveNextControl = True
        Me.BTextEditTlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTlak, "BTextEditTlak")
        Me.BTextEditTlak.MenuManager = Me.BarManagerEdit
        Me.BTextEditTlak.Name = "BTextEditTlak"
        Me.BTextEditTlak.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTlak.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTlak.StyleController = Me.BLayoutControl1
        '
        'BTextEditObjem
        '
        Me.BTextEditObjem.EnterMoveNextControl = True
        Me.BTextEditObjem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditObjem, "BTextEditObjem")
        Me.BTextEditObjem.MenuManager = Me.BarManagerEdit
        Me.BTextEditObjem.Name = "BTextEditObjem"
        Me.BTextEditObjem.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditObjem.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditObjem.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditObjem.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoVyrobca
        '
        Me.BGridLookUpEditXnoVyrobca.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoVyrobca, "BGridLookUpEditXnoVyrobca")
        Me.BGridLookUpEditXnoVyrobca.EnterMoveNextControl = True
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoVyrobca.Funkcie = LookUpEditFunkcie1
        Me.BGridLookUpEditXnoVyrobca.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoVyrobca.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoVyrobca.Name = "BGridLookUpEditXnoVyrobca"
        Me.BGridLookUpEditXnoVyrobca.ParentObject = Nothing
        Me.BGridLookUpEditXnoVyrobca.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoVyrobca.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoVyrobca.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoVyrobca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoVyrobca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoVyrobca.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoVyrobca.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoVyrobca.Properties.NullText = resources.GetString("BGridLookUpEditXnoVyrobca.Properties.NullText")
        Me.BGridLookUpEditXnoVyrobca.Properties.View = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoVyrobca.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoVyrobca.VypniEditTlacitka = True
        Me.BGridLookUpEditXnoVyrobca.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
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
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.Hmotnos, Me.EmptySpaceItem1, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(477, 256)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(477, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(87, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BGridLookUpEditXnoVyrobca
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(477, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(87, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditObjem
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(238, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(87, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditTlak
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(238, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(87, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXnoDruhHasiva
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(238, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(87, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'Hmotnos
        '
        Me.Hmotnos.Control = Me.BTextEditHmotnosť
        resources.ApplyResources(Me.Hmotnos, "Hmotnos")
        Me.Hmotnos.Location = New System.Drawing.Point(0, 180)
        Me.Hmotnos.Name = "Hmotnos"
        Me.Hmotnos.Size = New System.Drawing.Size(238, 30)
        Me.Hmotnos.TextSize = New System.Drawing.Size(87, 13)
        Me.Hmotnos.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 240)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(477, 16)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditVyhotovenie
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 210)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(477, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(87, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditPopisNadoby
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(477, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(87, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(238, 60)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(239, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(238, 180)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(239, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(238, 90)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(239, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(238, 150)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(239, 30)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditTypPHP
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditTypPHP"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPopisNadoby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyhotovenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHmotnosť.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhHasiva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Hmotnos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditHmotnosť As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXnoDruhHasiva As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BTextEditTlak As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditObjem As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BGridLookUpEditXnoVyrobca As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents Hmotnos As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditVyhotovenie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopisNadoby As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem

End Class
End Namespace
