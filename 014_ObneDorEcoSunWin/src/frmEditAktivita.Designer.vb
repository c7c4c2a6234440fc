<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEditAktivita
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditAktivita))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditTag = New ObneDor.Fw.Win.bTextEdit()
        Me.BDropDownButtonProjekt = New ObneDor.Fw.Win.bDropDownButton()
        Me.BDropDownButtonOrg = New ObneDor.Fw.Win.bDropDownButton()
        Me.BSpinPoc3 = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinPoc2 = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinPoc1 = New ObneDor.Fw.Win.bSpinEdit()
        Me.BLookUpKat3 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKat2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKat1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTimeSpanEditTrvanie = New ObneDor.Fw.Win.bTimeSpanEdit()
        Me.CheckButtonStopky = New ObneDor.Fw.Win.bCheckButton()
        Me.BLookUpUctStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditDayHours = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditPrevadzka = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditProdukt = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditZmeneneDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckDokoncene = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpNovyStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSimpleButtonNovyProjekt = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonNovaUloha = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditCesta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditTrvanie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpVykonal = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpUskutocnene = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditTerminDokonceniaDo = New ObneDor.Fw.Win.bDateEdit()
        Me.UPanelPrilohy = New uPanelGridFileEcoSun()
        Me.BMemoEditKomentar = New ObneDor.Fw.Win.bMemoEdit()
        Me.BDateEditZmenene = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlTerminDokonceniaDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlKat2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlKat3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlPoc2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlPoc3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlKat1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlPoc1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlTag = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimerStopky = New ObneDor.Fw.Win.bTimer()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinPoc3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinPoc2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinPoc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKat3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKat2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeSpanEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpUctStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDayHours.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditProdukt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZmeneneDo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZmeneneDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckDokoncene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpNovyStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpVykonal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpUskutocnene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDokonceniaDo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDokonceniaDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditKomentar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZmenene.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZmenene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlTerminDokonceniaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKat3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlPoc2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlPoc3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlPoc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlTag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTag)
        Me.BLayoutControl1.Controls.Add(Me.BDropDownButtonProjekt)
        Me.BLayoutControl1.Controls.Add(Me.BDropDownButtonOrg)
        Me.BLayoutControl1.Controls.Add(Me.BSpinPoc3)
        Me.BLayoutControl1.Controls.Add(Me.BSpinPoc2)
        Me.BLayoutControl1.Controls.Add(Me.BSpinPoc1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat3)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat1)
        Me.BLayoutControl1.Controls.Add(Me.BTimeSpanEditTrvanie)
        Me.BLayoutControl1.Controls.Add(Me.CheckButtonStopky)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpUctStav)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDayHours)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditProdukt)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZmeneneDo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckDokoncene)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpNovyStav)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNovyProjekt)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNovaUloha)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCesta)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTrvanie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpVykonal)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpUskutocnene)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTerminDokonceniaDo)
        Me.BLayoutControl1.Controls.Add(Me.UPanelPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditKomentar)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZmenene)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlTerminDokonceniaDo, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlKat2, Me.LayoutControlKat3, Me.LayoutControlPoc2, Me.LayoutControlPoc3, Me.LayoutControlKat1, Me.LayoutControlPoc1, Me.LayoutControlTag})
        Me.BLayoutControl1.LayoutVersion = "5"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditTag
        '
        Me.BTextEditTag.EnterMoveNextControl = True
        Me.BTextEditTag.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTag, "BTextEditTag")
        Me.BTextEditTag.MenuManager = Me.BarManagerEdit
        Me.BTextEditTag.Name = "BTextEditTag"
        Me.BTextEditTag.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTag.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTag.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTag.StyleController = Me.BLayoutControl1
        '
        'BDropDownButtonProjekt
        '
        resources.ApplyResources(Me.BDropDownButtonProjekt, "BDropDownButtonProjekt")
        Me.BDropDownButtonProjekt.MenuManager = Me.BarManagerEdit
        Me.BDropDownButtonProjekt.Name = "BDropDownButtonProjekt"
        Me.BDropDownButtonProjekt.StyleController = Me.BLayoutControl1
        '
        'BDropDownButtonOrg
        '
        resources.ApplyResources(Me.BDropDownButtonOrg, "BDropDownButtonOrg")
        Me.BDropDownButtonOrg.MenuManager = Me.BarManagerEdit
        Me.BDropDownButtonOrg.Name = "BDropDownButtonOrg"
        Me.BDropDownButtonOrg.StyleController = Me.BLayoutControl1
        '
        'BSpinPoc3
        '
        resources.ApplyResources(Me.BSpinPoc3, "BSpinPoc3")
        Me.BSpinPoc3.EnterMoveNextControl = True
        Me.BSpinPoc3.MenuManager = Me.BarManagerEdit
        Me.BSpinPoc3.Name = "BSpinPoc3"
        Me.BSpinPoc3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinPoc3.StyleController = Me.BLayoutControl1
        '
        'BSpinPoc2
        '
        resources.ApplyResources(Me.BSpinPoc2, "BSpinPoc2")
        Me.BSpinPoc2.EnterMoveNextControl = True
        Me.BSpinPoc2.MenuManager = Me.BarManagerEdit
        Me.BSpinPoc2.Name = "BSpinPoc2"
        Me.BSpinPoc2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinPoc2.StyleController = Me.BLayoutControl1
        '
        'BSpinPoc1
        '
        resources.ApplyResources(Me.BSpinPoc1, "BSpinPoc1")
        Me.BSpinPoc1.EnterMoveNextControl = True
        Me.BSpinPoc1.MenuManager = Me.BarManagerEdit
        Me.BSpinPoc1.Name = "BSpinPoc1"
        Me.BSpinPoc1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinPoc1.StyleController = Me.BLayoutControl1
        '
        'BLookUpKat3
        '
        Me.BLookUpKat3.EnterMoveNextControl = True
        resources.ApplyResources(Me.BLookUpKat3, "BLookUpKat3")
        Me.BLookUpKat3.MenuManager = Me.BarManagerEdit
        Me.BLookUpKat3.Name = "BLookUpKat3"
        Me.BLookUpKat3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKat3.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpKat3.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpKat3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKat3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKat3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKat3.Properties.NullText = resources.GetString("BLookUpKat3.Properties.NullText")
        Me.BLookUpKat3.StyleController = Me.BLayoutControl1
        '
        'BLookUpKat2
        '
        Me.BLookUpKat2.EnterMoveNextControl = True
        resources.ApplyResources(Me.BLookUpKat2, "BLookUpKat2")
        Me.BLookUpKat2.MenuManager = Me.BarManagerEdit
        Me.BLookUpKat2.Name = "BLookUpKat2"
        Me.BLookUpKat2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKat2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpKat2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpKat2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKat2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKat2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKat2.Properties.NullText = resources.GetString("BLookUpKat2.Properties.NullText")
        Me.BLookUpKat2.StyleController = Me.BLayoutControl1
        '
        'BLookUpKat1
        '
        Me.BLookUpKat1.EnterMoveNextControl = True
        resources.ApplyResources(Me.BLookUpKat1, "BLookUpKat1")
        Me.BLookUpKat1.MenuManager = Me.BarManagerEdit
        Me.BLookUpKat1.Name = "BLookUpKat1"
        Me.BLookUpKat1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKat1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpKat1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpKat1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKat1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKat1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKat1.Properties.NullText = resources.GetString("BLookUpKat1.Properties.NullText")
        Me.BLookUpKat1.StyleController = Me.BLayoutControl1
        '
        'BTimeSpanEditTrvanie
        '
        resources.ApplyResources(Me.BTimeSpanEditTrvanie, "BTimeSpanEditTrvanie")
        Me.BTimeSpanEditTrvanie.EditValueHours = 0R
        Me.BTimeSpanEditTrvanie.MenuManager = Me.BarManagerEdit
        Me.BTimeSpanEditTrvanie.Name = "BTimeSpanEditTrvanie"
        Me.BTimeSpanEditTrvanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BTimeSpanEditTrvanie.Properties.DisplayFormat.FormatString = "t"
        Me.BTimeSpanEditTrvanie.Properties.EditFormat.FormatString = "t"
        Me.BTimeSpanEditTrvanie.Properties.Mask.EditMask = resources.GetString("BTimeSpanEditTrvanie.Properties.Mask.EditMask")
        Me.BTimeSpanEditTrvanie.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTimeSpanEditTrvanie.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTimeSpanEditTrvanie.StyleController = Me.BLayoutControl1
        '
        'CheckButtonStopky
        '
        resources.ApplyResources(Me.CheckButtonStopky, "CheckButtonStopky")
        Me.CheckButtonStopky.Name = "CheckButtonStopky"
        Me.CheckButtonStopky.StyleController = Me.BLayoutControl1
        '
        'BLookUpUctStav
        '
        Me.BLookUpUctStav.EnterMoveNextControl = True
        resources.ApplyResources(Me.BLookUpUctStav, "BLookUpUctStav")
        Me.BLookUpUctStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpUctStav.Name = "BLookUpUctStav"
        Me.BLookUpUctStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpUctStav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpUctStav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpUctStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpUctStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpUctStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpUctStav.Properties.NullText = resources.GetString("BLookUpUctStav.Properties.NullText")
        Me.BLookUpUctStav.StyleController = Me.BLayoutControl1
        '
        'BTextEditDayHours
        '
        resources.ApplyResources(Me.BTextEditDayHours, "BTextEditDayHours")
        Me.BTextEditDayHours.EnterMoveNextControl = True
        Me.BTextEditDayHours.HodnotaAutomatickyPamatat = False
        Me.BTextEditDayHours.MenuManager = Me.BarManagerEdit
        Me.BTextEditDayHours.Name = "BTextEditDayHours"
        Me.BTextEditDayHours.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDayHours.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDayHours.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDayHours.Properties.ReadOnly = True
        Me.BTextEditDayHours.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditPrevadzka
        '
        Me.BLookUpEditPrevadzka.EnterMoveNextControl = True
        resources.ApplyResources(Me.BLookUpEditPrevadzka, "BLookUpEditPrevadzka")
        Me.BLookUpEditPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditPrevadzka.Name = "BLookUpEditPrevadzka"
        Me.BLookUpEditPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPrevadzka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditPrevadzka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPrevadzka.Properties.NullText = resources.GetString("BLookUpEditPrevadzka.Properties.NullText")
        Me.BLookUpEditPrevadzka.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditProdukt
        '
        Me.BLookUpEditProdukt.EnterMoveNextControl = True
        resources.ApplyResources(Me.BLookUpEditProdukt, "BLookUpEditProdukt")
        Me.BLookUpEditProdukt.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditProdukt.Name = "BLookUpEditProdukt"
        Me.BLookUpEditProdukt.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditProdukt.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditProdukt.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditProdukt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditProdukt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditProdukt.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditProdukt.Properties.NullText = resources.GetString("BLookUpEditProdukt.Properties.NullText")
        Me.BLookUpEditProdukt.StyleController = Me.BLayoutControl1
        '
        'BDateEditZmeneneDo
        '
        resources.ApplyResources(Me.BDateEditZmeneneDo, "BDateEditZmeneneDo")
        Me.BDateEditZmeneneDo.EnterMoveNextControl = True
        Me.BDateEditZmeneneDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditZmeneneDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditZmeneneDo.Name = "BDateEditZmeneneDo"
        Me.BDateEditZmeneneDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZmeneneDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZmeneneDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZmeneneDo.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZmeneneDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZmeneneDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZmeneneDo.Properties.Mask.EditMask = resources.GetString("BDateEditZmeneneDo.Properties.Mask.EditMask")
        Me.BDateEditZmeneneDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZmeneneDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZmeneneDo.Properties.NullDate = New Date(0L)
        Me.BDateEditZmeneneDo.Properties.ShowWeekNumbers = True
        Me.BDateEditZmeneneDo.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZmeneneDo.StyleController = Me.BLayoutControl1
        '
        'BCheckDokoncene
        '
        Me.BCheckDokoncene.EnterMoveNextControl = True
        Me.BCheckDokoncene.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckDokoncene, "BCheckDokoncene")
        Me.BCheckDokoncene.MenuManager = Me.BarManagerEdit
        Me.BCheckDokoncene.Name = "BCheckDokoncene"
        Me.BCheckDokoncene.Properties.Caption = resources.GetString("BCheckDokoncene.Properties.Caption")
        Me.BCheckDokoncene.StyleController = Me.BLayoutControl1
        '
        'BLookUpNovyStav
        '
        Me.BLookUpNovyStav.EnterMoveNextControl = True
        resources.ApplyResources(Me.BLookUpNovyStav, "BLookUpNovyStav")
        Me.BLookUpNovyStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpNovyStav.Name = "BLookUpNovyStav"
        Me.BLookUpNovyStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpNovyStav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpNovyStav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpNovyStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpNovyStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpNovyStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpNovyStav.Properties.NullText = resources.GetString("BLookUpNovyStav.Properties.NullText")
        Me.BLookUpNovyStav.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonNovyProjekt
        '
        resources.ApplyResources(Me.BSimpleButtonNovyProjekt, "BSimpleButtonNovyProjekt")
        Me.BSimpleButtonNovyProjekt.Name = "BSimpleButtonNovyProjekt"
        Me.BSimpleButtonNovyProjekt.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonNovaUloha
        '
        resources.ApplyResources(Me.BSimpleButtonNovaUloha, "BSimpleButtonNovaUloha")
        Me.BSimpleButtonNovaUloha.Name = "BSimpleButtonNovaUloha"
        Me.BSimpleButtonNovaUloha.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCesta
        '
        Me.BCalcEditCesta.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditCesta, "BCalcEditCesta")
        Me.BCalcEditCesta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCesta.Name = "BCalcEditCesta"
        Me.BCalcEditCesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCesta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCesta.StyleController = Me.BLayoutControl1
        '
        'BCalcEditTrvanie
        '
        Me.BCalcEditTrvanie.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditTrvanie, "BCalcEditTrvanie")
        Me.BCalcEditTrvanie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTrvanie.Name = "BCalcEditTrvanie"
        Me.BCalcEditTrvanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditTrvanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditTrvanie.StyleController = Me.BLayoutControl1
        '
        'BLookUpVykonal
        '
        Me.BLookUpVykonal.EnterMoveNextControl = True
        resources.ApplyResources(Me.BLookUpVykonal, "BLookUpVykonal")
        Me.BLookUpVykonal.MenuManager = Me.BarManagerEdit
        Me.BLookUpVykonal.Name = "BLookUpVykonal"
        Me.BLookUpVykonal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpVykonal.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpVykonal.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpVykonal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpVykonal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpVykonal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpVykonal.Properties.NullText = resources.GetString("BLookUpVykonal.Properties.NullText")
        Me.BLookUpVykonal.StyleController = Me.BLayoutControl1
        '
        'BLookUpUskutocnene
        '
        Me.BLookUpUskutocnene.EnterMoveNextControl = True
        resources.ApplyResources(Me.BLookUpUskutocnene, "BLookUpUskutocnene")
        Me.BLookUpUskutocnene.Name = "BLookUpUskutocnene"
        Me.BLookUpUskutocnene.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpUskutocnene.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpUskutocnene.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpUskutocnene.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpUskutocnene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpUskutocnene.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpUskutocnene.Properties.NullText = resources.GetString("BLookUpUskutocnene.Properties.NullText")
        Me.BLookUpUskutocnene.StyleController = Me.BLayoutControl1
        '
        'BDateEditTerminDokonceniaDo
        '
        resources.ApplyResources(Me.BDateEditTerminDokonceniaDo, "BDateEditTerminDokonceniaDo")
        Me.BDateEditTerminDokonceniaDo.EnterMoveNextControl = True
        Me.BDateEditTerminDokonceniaDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditTerminDokonceniaDo.Name = "BDateEditTerminDokonceniaDo"
        Me.BDateEditTerminDokonceniaDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditTerminDokonceniaDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditTerminDokonceniaDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditTerminDokonceniaDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTerminDokonceniaDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTerminDokonceniaDo.Properties.Mask.EditMask = resources.GetString("BDateEditTerminDokonceniaDo.Properties.Mask.EditMask")
        Me.BDateEditTerminDokonceniaDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditTerminDokonceniaDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditTerminDokonceniaDo.Properties.NullDate = New Date(0L)
        Me.BDateEditTerminDokonceniaDo.Properties.ShowWeekNumbers = True
        Me.BDateEditTerminDokonceniaDo.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditTerminDokonceniaDo.StyleController = Me.BLayoutControl1
        '
        'UPanelPrilohy
        '
        Me.UPanelPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelPrilohy.DataSource = Nothing
        resources.ApplyResources(Me.UPanelPrilohy, "UPanelPrilohy")
        Me.UPanelPrilohy.Name = "UPanelPrilohy"
        Me.UPanelPrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelPrilohy.oAplikaciaData = Nothing
        Me.UPanelPrilohy.oAplikaciaWin = Nothing
        Me.UPanelPrilohy.ParentForm1 = Me
        Me.UPanelPrilohy.PivotForm = Nothing
        Me.UPanelPrilohy.Uow = Nothing
        '
        'BMemoEditKomentar
        '
        resources.ApplyResources(Me.BMemoEditKomentar, "BMemoEditKomentar")
        Me.BMemoEditKomentar.Name = "BMemoEditKomentar"
        Me.BMemoEditKomentar.StyleController = Me.BLayoutControl1
        '
        'BDateEditZmenene
        '
        resources.ApplyResources(Me.BDateEditZmenene, "BDateEditZmenene")
        Me.BDateEditZmenene.EnterMoveNextControl = True
        Me.BDateEditZmenene.HodnotaAutomatickyPamatat = False
        Me.BDateEditZmenene.Name = "BDateEditZmenene"
        Me.BDateEditZmenene.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZmenene.Properties.AppearanceReadOnly.BackColor = CType(resources.GetObject("BDateEditZmenene.Properties.AppearanceReadOnly.BackColor"), System.Drawing.Color)
        Me.BDateEditZmenene.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BDateEditZmenene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZmenene.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZmenene.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZmenene.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZmenene.Properties.Mask.EditMask = resources.GetString("BDateEditZmenene.Properties.Mask.EditMask")
        Me.BDateEditZmenene.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZmenene.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZmenene.Properties.NullDate = New Date(0L)
        Me.BDateEditZmenene.Properties.ShowWeekNumbers = True
        Me.BDateEditZmenene.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZmenene.StyleController = Me.BLayoutControl1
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
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BLookUpEditProdukt
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 177)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(382, 31)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BLookUpEditPrevadzka
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 186)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(407, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BLookUpUctStav
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(224, 30)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.CheckButtonStopky
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(456, 0)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(88, 32)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(98, 60)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTimeSpanEditTrvanie
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(208, 152)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(152, 30)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem23.TextToControlDistance = 5
        '
        'LayoutControlKat2
        '
        Me.LayoutControlKat2.Control = Me.BLookUpKat2
        resources.ApplyResources(Me.LayoutControlKat2, "LayoutControlKat2")
        Me.LayoutControlKat2.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlKat2.Name = "LayoutControlKat2"
        Me.LayoutControlKat2.Size = New System.Drawing.Size(415, 30)
        Me.LayoutControlKat2.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlKat2.TextToControlDistance = 5
        '
        'LayoutControlKat3
        '
        Me.LayoutControlKat3.Control = Me.BLookUpKat3
        resources.ApplyResources(Me.LayoutControlKat3, "LayoutControlKat3")
        Me.LayoutControlKat3.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlKat3.Name = "LayoutControlKat3"
        Me.LayoutControlKat3.Size = New System.Drawing.Size(554, 30)
        Me.LayoutControlKat3.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlKat3.TextToControlDistance = 5
        '
        'LayoutControlPoc2
        '
        Me.LayoutControlPoc2.Control = Me.BSpinPoc2
        resources.ApplyResources(Me.LayoutControlPoc2, "LayoutControlPoc2")
        Me.LayoutControlPoc2.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlPoc2.Name = "LayoutControlPoc2"
        Me.LayoutControlPoc2.Size = New System.Drawing.Size(415, 30)
        Me.LayoutControlPoc2.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlPoc2.TextToControlDistance = 5
        '
        'LayoutControlPoc3
        '
        Me.LayoutControlPoc3.Control = Me.BSpinPoc3
        resources.ApplyResources(Me.LayoutControlPoc3, "LayoutControlPoc3")
        Me.LayoutControlPoc3.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlPoc3.Name = "LayoutControlPoc3"
        Me.LayoutControlPoc3.Size = New System.Drawing.Size(554, 30)
        Me.LayoutControlPoc3.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlPoc3.TextToControlDistance = 5
        '
        'LayoutControlKat1
        '
        Me.LayoutControlKat1.Control = Me.BLookUpKat1
        resources.ApplyResources(Me.LayoutControlKat1, "LayoutControlKat1")
        Me.LayoutControlKat1.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlKat1.Name = "LayoutControlKat1"
        Me.LayoutControlKat1.Size = New System.Drawing.Size(554, 30)
        Me.LayoutControlKat1.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlKat1.TextToControlDistance = 5
        '
        'LayoutControlPoc1
        '
        Me.LayoutControlPoc1.Control = Me.BSpinPoc1
        resources.ApplyResources(Me.LayoutControlPoc1, "LayoutControlPoc1")
        Me.LayoutControlPoc1.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlPoc1.Name = "LayoutControlPoc1"
        Me.LayoutControlPoc1.Size = New System.Drawing.Size(554, 30)
        Me.LayoutControlPoc1.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlPoc1.TextToControlDistance = 5
        '
        'LayoutControlTag
        '
        Me.LayoutControlTag.Control = Me.BTextEditTag
        resources.ApplyResources(Me.LayoutControlTag, "LayoutControlTag")
        Me.LayoutControlTag.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlTag.Name = "LayoutControlTag"
        Me.LayoutControlTag.Size = New System.Drawing.Size(554, 30)
        Me.LayoutControlTag.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlTag.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.TabbedControlGroup1, Me.LayoutControlItem12, Me.LayoutControlItem11, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(565, 339)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24, Me.LayoutControlItem25})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(563, 63)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BDropDownButtonOrg
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(289, 32)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem24.TextToControlDistance = 5
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BDropDownButtonProjekt
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(289, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(268, 32)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem25.TextToControlDistance = 5
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 63)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup4
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(563, 239)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem10, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem20, Me.LayoutControlItem17, Me.EmptySpaceItem2})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(555, 209)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpUskutocnene
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(213, 60)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditZmenene
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(213, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BMemoEditKomentar
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(555, 89)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpVykonal
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 149)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(208, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditTrvanie
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(208, 149)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(153, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditCesta
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(421, 149)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(134, 60)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpNovyStav
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 179)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(208, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCheckDokoncene
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(208, 179)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(213, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditDayHours
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(361, 149)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(60, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BDateEditZmeneneDo
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(213, 30)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(452, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(103, 60)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(555, 209)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelPrilohy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(555, 209)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BSimpleButtonNovyProjekt
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(338, 302)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(116, 35)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(116, 35)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(116, 35)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButtonNovaUloha
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(454, 302)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(109, 35)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(109, 35)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(109, 35)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 302)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(338, 35)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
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
        '$this
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "frmEditAktivita"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinPoc3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinPoc2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinPoc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKat3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKat2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeSpanEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpUctStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDayHours.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditProdukt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZmeneneDo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZmeneneDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckDokoncene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpNovyStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpVykonal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpUskutocnene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDokonceniaDo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDokonceniaDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditKomentar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZmenene.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZmenene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlTerminDokonceniaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKat3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlPoc2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlPoc3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlPoc1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlTag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BDateEditZmenene As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BMemoEditKomentar As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BDateEditTerminDokonceniaDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlTerminDokonceniaDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelPrilohy As uPanelGridFileEcoSun
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpUskutocnene As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpVykonal As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BCalcEditTrvanie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCesta As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BSimpleButtonNovyProjekt As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonNovaUloha As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpNovyStav As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckDokoncene As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditZmeneneDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditProdukt As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPrevadzka As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDayHours As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpUctStav As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckButtonStopky As ObneDor.Fw.Win.bCheckButton
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTimerStopky As ObneDor.Fw.Win.bTimer
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTimeSpanEditTrvanie As ObneDor.Fw.Win.bTimeSpanEdit
    Friend WithEvents LayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpKat1 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlKat1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpKat3 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpKat2 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlKat2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlKat3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinPoc1 As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlPoc1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinPoc3 As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BSpinPoc2 As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlPoc3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlPoc2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDropDownButtonProjekt As ObneDor.Fw.Win.bDropDownButton
    Friend WithEvents BDropDownButtonOrg As ObneDor.Fw.Win.bDropDownButton
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTag As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlTag As ObneDor.Fw.Win.bLayoutControlItem
End Class
