Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditMeranieVelicina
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMeranieVelicina))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BGridLookUpEditXnoZariadenie = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditPoradie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditSkratka = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoMernaJednotka = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditHodnota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BGridLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkratka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMernaJednotka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.NovyKopia = True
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
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoradie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkratka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMernaJednotka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnota)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BGridLookUpEditXnoZariadenie
        '
        Me.BGridLookUpEditXnoZariadenie.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoZariadenie, "BGridLookUpEditXnoZariadenie")
        Me.BGridLookUpEditXnoZariadenie.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoZariadenie.Funkcie = Nothing
        Me.BGridLookUpEditXnoZariadenie.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoZariadenie.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoZariadenie.Name = "BGridLookUpEditXnoZariadenie"
        Me.BGridLookUpEditXnoZariadenie.ParentObject = Nothing
        Me.BGridLookUpEditXnoZariadenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoZariadenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoZariadenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoZariadenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoZariadenie.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoZariadenie.Properties.NullText = resources.GetString("BGridLookUpEditXnoZariadenie.Properties.NullText")
        Me.BGridLookUpEditXnoZariadenie.Properties.View = Me.GridView7
        Me.BGridLookUpEditXnoZariadenie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoZariadenie.VypniEditTlacitka = True
        Me.BGridLookUpEditXnoZariadenie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoZariadenie.ZapniPictureButtons = False
        '
        'GridView7
        '
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditPoradie
        '
        Me.BCalcEditPoradie.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditPoradie, "BCalcEditPoradie")
        Me.BCalcEditPoradie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoradie.Name = "BCalcEditPoradie"
        Me.BCalcEditPoradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoradie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPoradie.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPoradie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPoradie.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPoradie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPoradie.Properties.Mask.EditMask = resources.GetString("BCalcEditPoradie.Properties.Mask.EditMask")
        Me.BCalcEditPoradie.Properties.Precision = 2
        Me.BCalcEditPoradie.StyleController = Me.BLayoutControl1
        '
        'BTextEditSkratka
        '
        Me.BTextEditSkratka.EnterMoveNextControl = True
        Me.BTextEditSkratka.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditSkratka, "BTextEditSkratka")
        Me.BTextEditSkratka.MenuManager = Me.BarManagerEdit
        Me.BTextEditSkratka.Name = "BTextEditSkratka"
        Me.BTextEditSkratka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSkratka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSkratka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSkratka.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoMernaJednotka
        '
        Me.BLookUpEditXnoMernaJednotka.DetailMember = Nothing
        Me.BLookUpEditXnoMernaJednotka.EnterMoveNextControl = True
        Me.BLookUpEditXnoMernaJednotka.Funkcie = Nothing
        Me.BLookUpEditXnoMernaJednotka.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoMernaJednotka, "BLookUpEditXnoMernaJednotka")
        Me.BLookUpEditXnoMernaJednotka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMernaJednotka.Name = "BLookUpEditXnoMernaJednotka"
        Me.BLookUpEditXnoMernaJednotka.ParentObject = Nothing
        Me.BLookUpEditXnoMernaJednotka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoMernaJednotka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoMernaJednotka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoMernaJednotka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoMernaJednotka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMernaJednotka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMernaJednotka.Properties.NullText = resources.GetString("BLookUpEditXnoMernaJednotka.Properties.NullText")
        Me.BLookUpEditXnoMernaJednotka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMernaJednotka.VypniEditTlacitka = True
        Me.BLookUpEditXnoMernaJednotka.VypniGridTlacitko = False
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
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.LayoutControlItem9, Me.LayoutControlItem1, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(393, 136)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(393, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditHodnota
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(197, 46)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXnoMernaJednotka
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(197, 90)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(196, 46)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditSkratka
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(198, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditPoradie
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(198, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(195, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BGridLookUpEditXnoZariadenie
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(393, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem2"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(507, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCalcEditHodnota
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 126)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(288, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXnoMernaJednotka
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem5.Name = "LayoutControlItem2"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(288, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditSkratka
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem1"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(196, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditPoradie
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(198, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BGridLookUpEditXnoZariadenie
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(680, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'EditMeranieVelicina
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditMeranieVelicina"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BGridLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkratka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMernaJednotka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCalcEditHodnota As bCalcEdit
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoMernaJednotka As bLookUpEditXno
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BTextEditSkratka As bTextEdit
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents BCalcEditPoradie As bCalcEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoZariadenie As bGridLookUpEditXno
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
End Class
End Namespace
