<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditLikvidacnyList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditLikvidacnyList))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditXnoPrijemka = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoInvCislo = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoUcet = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoAuto = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoTelefon = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoCStroja = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoKoop = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoZakazka = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditMenaCelkom = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCiastkaCelkom = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditMena = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditXnoStredisko = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCiastka = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditXnoPrijemka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoInvCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoCStroja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoKoop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMenaCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCiastkaCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoStredisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCiastka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 278)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(599, 45)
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
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoPrijemka)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoInvCislo)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoUcet)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoAuto)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoTelefon)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoCStroja)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoKoop)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMenaCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCiastkaCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoStredisko)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCiastka)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(599, 247)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSearchLookUpEditXnoPrijemka
        '
        Me.BSearchLookUpEditXnoPrijemka.DetailMember = Nothing
        Me.BSearchLookUpEditXnoPrijemka.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoPrijemka.Funkcie = Nothing
        Me.BSearchLookUpEditXnoPrijemka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoPrijemka.Location = New System.Drawing.Point(84, 179)
        Me.BSearchLookUpEditXnoPrijemka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoPrijemka.Name = "BSearchLookUpEditXnoPrijemka"
        Me.BSearchLookUpEditXnoPrijemka.NoUpAndDown = True
        Me.BSearchLookUpEditXnoPrijemka.ParentObject = Nothing
        Me.BSearchLookUpEditXnoPrijemka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoPrijemka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoPrijemka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoPrijemka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.BSearchLookUpEditXnoPrijemka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSearchLookUpEditXnoPrijemka.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoPrijemka.Properties.View = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoPrijemka.Size = New System.Drawing.Size(211, 20)
        Me.BSearchLookUpEditXnoPrijemka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoPrijemka.TabIndex = 144
        Me.BSearchLookUpEditXnoPrijemka.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoPrijemka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoPrijemka.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoInvCislo
        '
        Me.BSearchLookUpEditXnoInvCislo.DetailMember = Nothing
        Me.BSearchLookUpEditXnoInvCislo.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoInvCislo.Funkcie = Nothing
        Me.BSearchLookUpEditXnoInvCislo.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoInvCislo.Location = New System.Drawing.Point(384, 149)
        Me.BSearchLookUpEditXnoInvCislo.Name = "BSearchLookUpEditXnoInvCislo"
        Me.BSearchLookUpEditXnoInvCislo.NoUpAndDown = True
        Me.BSearchLookUpEditXnoInvCislo.ParentObject = Nothing
        Me.BSearchLookUpEditXnoInvCislo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoInvCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoInvCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoInvCislo.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.BSearchLookUpEditXnoInvCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSearchLookUpEditXnoInvCislo.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoInvCislo.Properties.View = Me.GridView8
        Me.BSearchLookUpEditXnoInvCislo.Size = New System.Drawing.Size(210, 20)
        Me.BSearchLookUpEditXnoInvCislo.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoInvCislo.TabIndex = 140
        Me.BSearchLookUpEditXnoInvCislo.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoInvCislo.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoInvCislo.ZapniPictureButtons = False
        '
        'GridView8
        '
        Me.GridView8.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView8.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoUcet
        '
        Me.BSearchLookUpEditXnoUcet.DetailMember = Nothing
        Me.BSearchLookUpEditXnoUcet.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoUcet.Funkcie = Nothing
        Me.BSearchLookUpEditXnoUcet.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoUcet.Location = New System.Drawing.Point(84, 149)
        Me.BSearchLookUpEditXnoUcet.Name = "BSearchLookUpEditXnoUcet"
        Me.BSearchLookUpEditXnoUcet.NoUpAndDown = True
        Me.BSearchLookUpEditXnoUcet.ParentObject = Nothing
        Me.BSearchLookUpEditXnoUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoUcet.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.BSearchLookUpEditXnoUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSearchLookUpEditXnoUcet.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoUcet.Properties.View = Me.GridView7
        Me.BSearchLookUpEditXnoUcet.Size = New System.Drawing.Size(211, 20)
        Me.BSearchLookUpEditXnoUcet.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoUcet.TabIndex = 140
        Me.BSearchLookUpEditXnoUcet.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoUcet.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoUcet.ZapniPictureButtons = False
        '
        'GridView7
        '
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoAuto
        '
        Me.BSearchLookUpEditXnoAuto.DetailMember = Nothing
        Me.BSearchLookUpEditXnoAuto.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoAuto.Funkcie = Nothing
        Me.BSearchLookUpEditXnoAuto.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoAuto.Location = New System.Drawing.Point(455, 119)
        Me.BSearchLookUpEditXnoAuto.Name = "BSearchLookUpEditXnoAuto"
        Me.BSearchLookUpEditXnoAuto.NoUpAndDown = True
        Me.BSearchLookUpEditXnoAuto.ParentObject = Nothing
        Me.BSearchLookUpEditXnoAuto.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoAuto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoAuto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoAuto.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.BSearchLookUpEditXnoAuto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSearchLookUpEditXnoAuto.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoAuto.Properties.View = Me.GridView6
        Me.BSearchLookUpEditXnoAuto.Size = New System.Drawing.Size(139, 20)
        Me.BSearchLookUpEditXnoAuto.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoAuto.TabIndex = 143
        Me.BSearchLookUpEditXnoAuto.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoAuto.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoAuto.ZapniPictureButtons = False
        '
        'GridView6
        '
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoTelefon
        '
        Me.BSearchLookUpEditXnoTelefon.DetailMember = Nothing
        Me.BSearchLookUpEditXnoTelefon.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoTelefon.Funkcie = Nothing
        Me.BSearchLookUpEditXnoTelefon.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoTelefon.Location = New System.Drawing.Point(305, 119)
        Me.BSearchLookUpEditXnoTelefon.Name = "BSearchLookUpEditXnoTelefon"
        Me.BSearchLookUpEditXnoTelefon.NoUpAndDown = True
        Me.BSearchLookUpEditXnoTelefon.ParentObject = Nothing
        Me.BSearchLookUpEditXnoTelefon.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoTelefon.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoTelefon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoTelefon.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.BSearchLookUpEditXnoTelefon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSearchLookUpEditXnoTelefon.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoTelefon.Properties.View = Me.GridView5
        Me.BSearchLookUpEditXnoTelefon.Size = New System.Drawing.Size(140, 20)
        Me.BSearchLookUpEditXnoTelefon.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoTelefon.TabIndex = 142
        Me.BSearchLookUpEditXnoTelefon.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoTelefon.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoTelefon.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoCStroja
        '
        Me.BSearchLookUpEditXnoCStroja.DetailMember = Nothing
        Me.BSearchLookUpEditXnoCStroja.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoCStroja.Funkcie = Nothing
        Me.BSearchLookUpEditXnoCStroja.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoCStroja.Location = New System.Drawing.Point(153, 119)
        Me.BSearchLookUpEditXnoCStroja.Name = "BSearchLookUpEditXnoCStroja"
        Me.BSearchLookUpEditXnoCStroja.NoUpAndDown = True
        Me.BSearchLookUpEditXnoCStroja.ParentObject = Nothing
        Me.BSearchLookUpEditXnoCStroja.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoCStroja.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoCStroja.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoCStroja.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.BSearchLookUpEditXnoCStroja.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSearchLookUpEditXnoCStroja.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoCStroja.Properties.View = Me.GridView4
        Me.BSearchLookUpEditXnoCStroja.Size = New System.Drawing.Size(142, 20)
        Me.BSearchLookUpEditXnoCStroja.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoCStroja.TabIndex = 140
        Me.BSearchLookUpEditXnoCStroja.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoCStroja.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoCStroja.ZapniPictureButtons = False
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoKoop
        '
        Me.BSearchLookUpEditXnoKoop.DetailMember = Nothing
        Me.BSearchLookUpEditXnoKoop.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoKoop.Funkcie = Nothing
        Me.BSearchLookUpEditXnoKoop.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoKoop.Location = New System.Drawing.Point(455, 71)
        Me.BSearchLookUpEditXnoKoop.Name = "BSearchLookUpEditXnoKoop"
        Me.BSearchLookUpEditXnoKoop.NoUpAndDown = True
        Me.BSearchLookUpEditXnoKoop.ParentObject = Nothing
        Me.BSearchLookUpEditXnoKoop.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoKoop.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoKoop.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoKoop.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.BSearchLookUpEditXnoKoop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSearchLookUpEditXnoKoop.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoKoop.Properties.View = Me.GridView3
        Me.BSearchLookUpEditXnoKoop.Size = New System.Drawing.Size(139, 20)
        Me.BSearchLookUpEditXnoKoop.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoKoop.TabIndex = 140
        Me.BSearchLookUpEditXnoKoop.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoKoop.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoKoop.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoZakazka
        '
        Me.BSearchLookUpEditXnoZakazka.DetailMember = Nothing
        Me.BSearchLookUpEditXnoZakazka.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoZakazka.Funkcie = Nothing
        Me.BSearchLookUpEditXnoZakazka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoZakazka.Location = New System.Drawing.Point(305, 71)
        Me.BSearchLookUpEditXnoZakazka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoZakazka.Name = "BSearchLookUpEditXnoZakazka"
        Me.BSearchLookUpEditXnoZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditXnoZakazka.ParentObject = Nothing
        Me.BSearchLookUpEditXnoZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.BSearchLookUpEditXnoZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSearchLookUpEditXnoZakazka.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoZakazka.Properties.View = Me.GridView2
        Me.BSearchLookUpEditXnoZakazka.Size = New System.Drawing.Size(140, 20)
        Me.BSearchLookUpEditXnoZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoZakazka.TabIndex = 139
        Me.BSearchLookUpEditXnoZakazka.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoZakazka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoZakazka.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BTextEditMenaCelkom
        '
        Me.BTextEditMenaCelkom.EnterMoveNextControl = True
        Me.BTextEditMenaCelkom.HodnotaAutomatickyPamatat = False
        Me.BTextEditMenaCelkom.Location = New System.Drawing.Point(94, 23)
        Me.BTextEditMenaCelkom.MenuManager = Me.BarManagerEdit
        Me.BTextEditMenaCelkom.Name = "BTextEditMenaCelkom"
        Me.BTextEditMenaCelkom.NoUpAndDown = True
        Me.BTextEditMenaCelkom.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMenaCelkom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMenaCelkom.Size = New System.Drawing.Size(52, 20)
        Me.BTextEditMenaCelkom.StyleController = Me.BLayoutControl1
        Me.BTextEditMenaCelkom.TabIndex = 141
        '
        'BCalcEditCiastkaCelkom
        '
        Me.BCalcEditCiastkaCelkom.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCiastkaCelkom.Location = New System.Drawing.Point(5, 23)
        Me.BCalcEditCiastkaCelkom.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCiastkaCelkom.Name = "BCalcEditCiastkaCelkom"
        Me.BCalcEditCiastkaCelkom.NezobrazovatNulu = False
        Me.BCalcEditCiastkaCelkom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditCiastkaCelkom.Size = New System.Drawing.Size(79, 20)
        Me.BCalcEditCiastkaCelkom.StyleController = Me.BLayoutControl1
        Me.BCalcEditCiastkaCelkom.TabIndex = 140
        Me.BCalcEditCiastkaCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditMena
        '
        Me.BTextEditMena.EnterMoveNextControl = True
        Me.BTextEditMena.HodnotaAutomatickyPamatat = False
        Me.BTextEditMena.Location = New System.Drawing.Point(91, 71)
        Me.BTextEditMena.MenuManager = Me.BarManagerEdit
        Me.BTextEditMena.Name = "BTextEditMena"
        Me.BTextEditMena.NoUpAndDown = True
        Me.BTextEditMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMena.Size = New System.Drawing.Size(52, 20)
        Me.BTextEditMena.StyleController = Me.BLayoutControl1
        Me.BTextEditMena.TabIndex = 139
        '
        'BSearchLookUpEditXnoStredisko
        '
        Me.BSearchLookUpEditXnoStredisko.DetailMember = Nothing
        Me.BSearchLookUpEditXnoStredisko.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoStredisko.Funkcie = Nothing
        Me.BSearchLookUpEditXnoStredisko.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoStredisko.Location = New System.Drawing.Point(153, 71)
        Me.BSearchLookUpEditXnoStredisko.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoStredisko.Name = "BSearchLookUpEditXnoStredisko"
        Me.BSearchLookUpEditXnoStredisko.NoUpAndDown = True
        Me.BSearchLookUpEditXnoStredisko.ParentObject = Nothing
        Me.BSearchLookUpEditXnoStredisko.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoStredisko.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoStredisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoStredisko.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.BSearchLookUpEditXnoStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSearchLookUpEditXnoStredisko.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoStredisko.Properties.View = Me.GridView1
        Me.BSearchLookUpEditXnoStredisko.Size = New System.Drawing.Size(142, 20)
        Me.BSearchLookUpEditXnoStredisko.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoStredisko.TabIndex = 138
        Me.BSearchLookUpEditXnoStredisko.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoStredisko.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoStredisko.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterMoveNextControl = True
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoznamka.Location = New System.Drawing.Point(84, 209)
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoznamka.Size = New System.Drawing.Size(510, 20)
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        Me.BTextEditPoznamka.TabIndex = 136
        '
        'BCalcEditCiastka
        '
        Me.BCalcEditCiastka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCiastka.Location = New System.Drawing.Point(5, 71)
        Me.BCalcEditCiastka.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCiastka.Name = "BCalcEditCiastka"
        Me.BCalcEditCiastka.NezobrazovatNulu = False
        Me.BCalcEditCiastka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditCiastka.Size = New System.Drawing.Size(76, 20)
        Me.BCalcEditCiastka.StyleController = Me.BLayoutControl1
        Me.BCalcEditCiastka.TabIndex = 135
        Me.BCalcEditCiastka.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem8, Me.LayoutControlItem10, Me.LayoutControlItem3, Me.LayoutControlItem12, Me.EmptySpaceItem1, Me.LayoutControlItem14, Me.LayoutControlItem16, Me.LayoutControlItem18, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(599, 247)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditPoznamka
        Me.LayoutControlItem5.CustomizationFormText = "Poznámka"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 204)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(599, 30)
        Me.LayoutControlItem5.Text = resources.GetString("LayoutControlItem5.Text")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditCiastkaCelkom
        Me.LayoutControlItem6.CustomizationFormText = "Celková čiastka"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(89, 48)
        Me.LayoutControlItem6.Text = resources.GetString("LayoutControlItem6.Text")
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditMenaCelkom
        Me.LayoutControlItem7.CustomizationFormText = "Mena"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(89, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(62, 48)
        Me.LayoutControlItem7.Text = resources.GetString("LayoutControlItem7.Text")
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(26, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(151, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(448, 48)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 234)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(599, 13)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSearchLookUpEditXnoStredisko
        Me.LayoutControlItem2.CustomizationFormText = "Hodnota dimenzie"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(148, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(152, 48)
        Me.LayoutControlItem2.Text = resources.GetString("LayoutControlItem2.Text")
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditCiastka
        Me.LayoutControlItem4.CustomizationFormText = "Čiastka"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(86, 48)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSearchLookUpEditXnoZakazka
        Me.LayoutControlItem8.CustomizationFormText = "Zákazka"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(300, 48)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(150, 48)
        Me.LayoutControlItem8.Text = resources.GetString("LayoutControlItem8.Text")
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSearchLookUpEditXnoKoop
        Me.LayoutControlItem10.CustomizationFormText = "Koop"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(450, 48)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(149, 48)
        Me.LayoutControlItem10.Text = "Koop"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(24, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditMena
        Me.LayoutControlItem3.CustomizationFormText = "Mena"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(86, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(62, 48)
        Me.LayoutControlItem3.Text = resources.GetString("LayoutControlItem3.Text")
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(26, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BSearchLookUpEditXnoCStroja
        Me.LayoutControlItem12.CustomizationFormText = "Časť stroja"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(148, 96)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(152, 48)
        Me.LayoutControlItem12.Text = resources.GetString("LayoutControlItem12.Text")
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(148, 48)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BSearchLookUpEditXnoTelefon
        Me.LayoutControlItem14.CustomizationFormText = "Telefón"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(300, 96)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(150, 48)
        Me.LayoutControlItem14.Text = resources.GetString("LayoutControlItem14.Text")
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSearchLookUpEditXnoAuto
        Me.LayoutControlItem16.CustomizationFormText = "Auto"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(450, 96)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(149, 48)
        Me.LayoutControlItem16.Text = resources.GetString("LayoutControlItem16.Text")
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BSearchLookUpEditXnoUcet
        Me.LayoutControlItem18.CustomizationFormText = "Účet"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(300, 30)
        Me.LayoutControlItem18.Text = resources.GetString("LayoutControlItem18.Text")
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BSearchLookUpEditXnoInvCislo
        Me.LayoutControlItem20.CustomizationFormText = "Inv. číslo"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(300, 144)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(299, 30)
        Me.LayoutControlItem20.Text = resources.GetString("LayoutControlItem20.Text")
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BSearchLookUpEditXnoPrijemka
        Me.LayoutControlItem21.CustomizationFormText = "Príjemka"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 174)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(300, 30)
        Me.LayoutControlItem21.Text = resources.GetString("LayoutControlItem21.Text")
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(300, 174)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(299, 30)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSearchLookUpEditXnoZakazka
        Me.LayoutControlItem1.CustomizationFormText = "Hodnota dimenzie"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(84, 60)
        Me.LayoutControlItem1.Name = "LayoutControlItem2"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(383, 48)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSearchLookUpEditXnoKoop
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem9.Name = "LayoutControlItem7"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(244, 30)
        Me.LayoutControlItem9.Text = "LayoutControlItem7"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSearchLookUpEditXnoCStroja
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem11.Name = "LayoutControlItem7"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(244, 30)
        Me.LayoutControlItem11.Text = "LayoutControlItem7"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BSearchLookUpEditXnoTelefon
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem13.Name = "LayoutControlItem7"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(244, 30)
        Me.LayoutControlItem13.Text = "LayoutControlItem7"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BSearchLookUpEditXnoAuto
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem15.Name = "LayoutControlItem7"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(244, 30)
        Me.LayoutControlItem15.Text = "LayoutControlItem7"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BSearchLookUpEditXnoUcet
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(210, 30)
        Me.LayoutControlItem17.Name = "LayoutControlItem4"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(161, 30)
        Me.LayoutControlItem17.Text = "LayoutControlItem4"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BSearchLookUpEditXnoInvCislo
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(210, 30)
        Me.LayoutControlItem19.Name = "LayoutControlItem4"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(161, 30)
        Me.LayoutControlItem19.Text = "LayoutControlItem4"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(96, 13)
        '
        'EditLikvidacnyList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(599, 323)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditLikvidacnyList"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditXnoPrijemka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoInvCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoCStroja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoKoop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMenaCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCiastkaCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoStredisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCiastka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPoznamka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditCiastka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoStredisko As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMena As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMenaCelkom As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditCiastkaCelkom As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpEditXnoZakazka As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoKoop As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoCStroja As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoTelefon As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoAuto As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpEditXnoUcet As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoInvCislo As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView8 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoPrijemka As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
