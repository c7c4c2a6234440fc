Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HromadnaPredkontaciaOasis
    Inherits ObneDor.Fw.Win.bXtraFormParam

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
        Me.BLayoutControl1 = New obnedor.Fw.Win.bLayoutControl()
        Me.BCheckEditVyplUctyNeprepisuj = New obnedor.Fw.Win.bCheckEdit()
        Me.BCheckEditVyplHSNeprepisuj = New obnedor.Fw.Win.bCheckEdit()
        Me.BRadioGroupNacitanieUctov = New obnedor.Fw.Win.bRadioGroup()
        Me.BRadioGroupRozsah = New obnedor.Fw.Win.bRadioGroup()
        Me.BSimpleButtonPredkont = New obnedor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKoniec = New obnedor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXpcTypDokladu = New obnedor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditOd = New obnedor.Fw.Win.bDateEdit()
        Me.BDateEditDo = New obnedor.Fw.Win.bDateEdit()
        Me.BGridLookUpEditObdobie = New obnedor.Fw.Win.bLookUpEdit()
        Me.BSearchLookUpEditVENesklKarta = New obnedor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditPENesklKarta = New obnedor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New obnedor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New obnedor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New obnedor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New obnedor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New obnedor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New obnedor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New obnedor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupDokl = New obnedor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New obnedor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New obnedor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDateOd = New obnedor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDateDo = New obnedor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New obnedor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New obnedor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemObdobie = New obnedor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New obnedor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New obnedor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem6 = New obnedor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New obnedor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New obnedor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New obnedor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New obnedor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPE = New obnedor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVE = New obnedor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New obnedor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditVyplUctyNeprepisuj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyplHSNeprepisuj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupNacitanieUctov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupRozsah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditVENesklKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditPENesklKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupDokl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyplUctyNeprepisuj)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyplHSNeprepisuj)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupNacitanieUctov)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupRozsah)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPredkont)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditVENesklKarta)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditPENesklKarta)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(616, 197, 298, 394)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(498, 508)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditVyplUctyNeprepisuj
        '
        Me.BCheckEditVyplUctyNeprepisuj.EnterIndex = 0
        Me.BCheckEditVyplUctyNeprepisuj.EnterStop = False
        Me.BCheckEditVyplUctyNeprepisuj.HodnotaAutomatickyPamatat = True
        Me.BCheckEditVyplUctyNeprepisuj.Location = New System.Drawing.Point(24, 243)
        Me.BCheckEditVyplUctyNeprepisuj.Name = "BCheckEditVyplUctyNeprepisuj"
        Me.BCheckEditVyplUctyNeprepisuj.Properties.Caption = "vyplnené analytické účty"
        Me.BCheckEditVyplUctyNeprepisuj.Size = New System.Drawing.Size(185, 20)
        Me.BCheckEditVyplUctyNeprepisuj.StyleController = Me.BLayoutControl1
        Me.BCheckEditVyplUctyNeprepisuj.TabIndex = 21
        '
        'BCheckEditVyplHSNeprepisuj
        '
        Me.BCheckEditVyplHSNeprepisuj.EnterIndex = 0
        Me.BCheckEditVyplHSNeprepisuj.EnterStop = False
        Me.BCheckEditVyplHSNeprepisuj.HodnotaAutomatickyPamatat = True
        Me.BCheckEditVyplHSNeprepisuj.Location = New System.Drawing.Point(24, 267)
        Me.BCheckEditVyplHSNeprepisuj.Name = "BCheckEditVyplHSNeprepisuj"
        Me.BCheckEditVyplHSNeprepisuj.Properties.Caption = "vyplnené hospodárske strediská"
        Me.BCheckEditVyplHSNeprepisuj.Size = New System.Drawing.Size(185, 20)
        Me.BCheckEditVyplHSNeprepisuj.StyleController = Me.BLayoutControl1
        Me.BCheckEditVyplHSNeprepisuj.TabIndex = 20
        '
        'BRadioGroupNacitanieUctov
        '
        Me.BRadioGroupNacitanieUctov.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupNacitanieUctov.Location = New System.Drawing.Point(24, 336)
        Me.BRadioGroupNacitanieUctov.Name = "BRadioGroupNacitanieUctov"
        Me.BRadioGroupNacitanieUctov.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupNacitanieUctov.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupNacitanieUctov.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupNacitanieUctov.Properties.Columns = 1
        Me.BRadioGroupNacitanieUctov.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "nechaj"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "NacLenPrazd"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "nacitVsetky")})
        Me.BRadioGroupNacitanieUctov.Size = New System.Drawing.Size(450, 80)
        Me.BRadioGroupNacitanieUctov.StyleController = Me.BLayoutControl1
        Me.BRadioGroupNacitanieUctov.TabIndex = 19
        '
        'BRadioGroupRozsah
        '
        Me.BRadioGroupRozsah.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupRozsah.Location = New System.Drawing.Point(24, 45)
        Me.BRadioGroupRozsah.Name = "BRadioGroupRozsah"
        Me.BRadioGroupRozsah.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupRozsah.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupRozsah.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupRozsah.Properties.Columns = 1
        Me.BRadioGroupRozsah.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Obdobie"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "OznX"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "OznV"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "RozsDat"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "AllDokl")})
        Me.BRadioGroupRozsah.Size = New System.Drawing.Size(120, 125)
        Me.BRadioGroupRozsah.StyleController = Me.BLayoutControl1
        Me.BRadioGroupRozsah.TabIndex = 18
        '
        'BSimpleButtonPredkont
        '
        Me.BSimpleButtonPredkont.EnterIndex = 0
        Me.BSimpleButtonPredkont.EnterMoveNextControl = False
        Me.BSimpleButtonPredkont.EnterStop = False
        Me.BSimpleButtonPredkont.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.BSimpleButtonPredkont.Location = New System.Drawing.Point(144, 468)
        Me.BSimpleButtonPredkont.Name = "BSimpleButtonPredkont"
        Me.BSimpleButtonPredkont.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPredkont.Size = New System.Drawing.Size(101, 28)
        Me.BSimpleButtonPredkont.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPredkont.TabIndex = 6
        Me.BSimpleButtonPredkont.Text = "Predkontovať"
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.CausesValidation = False
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.ImageOptions.Image = My.Resources.Resources.cancel_16x16
        Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(249, 468)
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(101, 28)
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKoniec.TabIndex = 7
        Me.BSimpleButtonKoniec.Text = "Koniec"
        '
        'BLookUpEditXpcTypDokladu
        '
        Me.BLookUpEditXpcTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditXpcTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditXpcTypDokladu.EnterIndex = 0
        Me.BLookUpEditXpcTypDokladu.EnterStop = False
        Me.BLookUpEditXpcTypDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcTypDokladu.Location = New System.Drawing.Point(105, 174)
        Me.BLookUpEditXpcTypDokladu.Name = "BLookUpEditXpcTypDokladu"
        Me.BLookUpEditXpcTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTypDokladu.NoUpAndDown = True
        Me.BLookUpEditXpcTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcTypDokladu.Size = New System.Drawing.Size(369, 20)
        Me.BLookUpEditXpcTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTypDokladu.TabIndex = 10
        Me.BLookUpEditXpcTypDokladu.VypniTriBodkyTlacitka = True
        '
        'BDateEditOd
        '
        Me.BDateEditOd.CausesValidation = False
        Me.BDateEditOd.EditValue = New Date(2016, 1, 19, 14, 25, 52, 0)
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditOd.Location = New System.Drawing.Point(148, 123)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(99, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        Me.BDateEditOd.TabIndex = 4
        '
        'BDateEditDo
        '
        Me.BDateEditDo.CausesValidation = False
        Me.BDateEditDo.EditValue = New Date(2016, 1, 19, 14, 25, 52, 0)
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDo.Location = New System.Drawing.Point(275, 123)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(90, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDo.TabIndex = 4
        '
        'BGridLookUpEditObdobie
        '
        Me.BGridLookUpEditObdobie.DajLenPrezeranie = False
        Me.BGridLookUpEditObdobie.EditValueObject = Nothing
        Me.BGridLookUpEditObdobie.EnterIndex = 0
        Me.BGridLookUpEditObdobie.EnterStop = False
        Me.BGridLookUpEditObdobie.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditObdobie.Location = New System.Drawing.Point(193, 55)
        Me.BGridLookUpEditObdobie.Name = "BGridLookUpEditObdobie"
        Me.BGridLookUpEditObdobie.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditObdobie.NoUpAndDown = True
        Me.BGridLookUpEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditObdobie.Size = New System.Drawing.Size(54, 20)
        Me.BGridLookUpEditObdobie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditObdobie.TabIndex = 10
        Me.BGridLookUpEditObdobie.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditVENesklKarta
        '
        Me.BSearchLookUpEditVENesklKarta.CriteriaIgnorovat = False
        Me.BSearchLookUpEditVENesklKarta.DajLenPrezeranie = False
        Me.BSearchLookUpEditVENesklKarta.DetailMember = Nothing
        Me.BSearchLookUpEditVENesklKarta.EditValueObject = Nothing
        Me.BSearchLookUpEditVENesklKarta.EnterIndex = 0
        Me.BSearchLookUpEditVENesklKarta.EnterMoveNextControl = True
        Me.BSearchLookUpEditVENesklKarta.EnterStop = False
        Me.BSearchLookUpEditVENesklKarta.Funkcie = Nothing
        Me.BSearchLookUpEditVENesklKarta.HodnotaAutomatickyPamatat = True
        Me.BSearchLookUpEditVENesklKarta.LinqIFSource = Nothing
        Me.BSearchLookUpEditVENesklKarta.Location = New System.Drawing.Point(254, 243)
        Me.BSearchLookUpEditVENesklKarta.Name = "BSearchLookUpEditVENesklKarta"
        Me.BSearchLookUpEditVENesklKarta.NoUpAndDown = True
        Me.BSearchLookUpEditVENesklKarta.OknoZVonka = False
        Me.BSearchLookUpEditVENesklKarta.ParentObject = Nothing
        Me.BSearchLookUpEditVENesklKarta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditVENesklKarta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditVENesklKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditVENesklKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditVENesklKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditVENesklKarta.Properties.NullText = ""
        Me.BSearchLookUpEditVENesklKarta.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditVENesklKarta.Size = New System.Drawing.Size(220, 20)
        Me.BSearchLookUpEditVENesklKarta.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditVENesklKarta.TabIndex = 233
        Me.BSearchLookUpEditVENesklKarta.View = Nothing
        Me.BSearchLookUpEditVENesklKarta.VypniEditTlacitka = True
        Me.BSearchLookUpEditVENesklKarta.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditVENesklKarta.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditPENesklKarta
        '
        Me.BSearchLookUpEditPENesklKarta.CriteriaIgnorovat = False
        Me.BSearchLookUpEditPENesklKarta.DajLenPrezeranie = False
        Me.BSearchLookUpEditPENesklKarta.DetailMember = Nothing
        Me.BSearchLookUpEditPENesklKarta.EditValueObject = Nothing
        Me.BSearchLookUpEditPENesklKarta.EnterIndex = 0
        Me.BSearchLookUpEditPENesklKarta.EnterMoveNextControl = True
        Me.BSearchLookUpEditPENesklKarta.EnterStop = False
        Me.BSearchLookUpEditPENesklKarta.Funkcie = Nothing
        Me.BSearchLookUpEditPENesklKarta.HodnotaAutomatickyPamatat = True
        Me.BSearchLookUpEditPENesklKarta.LinqIFSource = Nothing
        Me.BSearchLookUpEditPENesklKarta.Location = New System.Drawing.Point(254, 267)
        Me.BSearchLookUpEditPENesklKarta.Name = "BSearchLookUpEditPENesklKarta"
        Me.BSearchLookUpEditPENesklKarta.NoUpAndDown = True
        Me.BSearchLookUpEditPENesklKarta.OknoZVonka = False
        Me.BSearchLookUpEditPENesklKarta.ParentObject = Nothing
        Me.BSearchLookUpEditPENesklKarta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditPENesklKarta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditPENesklKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditPENesklKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditPENesklKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditPENesklKarta.Properties.NullText = ""
        Me.BSearchLookUpEditPENesklKarta.Properties.PopupView = Me.GridView2
        Me.BSearchLookUpEditPENesklKarta.Size = New System.Drawing.Size(220, 20)
        Me.BSearchLookUpEditPENesklKarta.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditPENesklKarta.TabIndex = 233
        Me.BSearchLookUpEditPENesklKarta.View = Nothing
        Me.BSearchLookUpEditPENesklKarta.VypniEditTlacitka = True
        Me.BSearchLookUpEditPENesklKarta.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditPENesklKarta.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem11, Me.EmptySpaceItem2, Me.LayoutControlItem2, Me.LayoutControlGroup2, Me.LayoutControlGroupDokl, Me.LayoutControlGroup3, Me.LayoutControlGroup5, Me.EmptySpaceItem1, Me.SimpleLabelItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(498, 508)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonKoniec
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(237, 456)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 456)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(132, 32)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 437)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(478, 19)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonPredkont
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(132, 456)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 291)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(478, 129)
        Me.LayoutControlGroup2.Text = "Načítať účty na hlavičky faktúr z číselníka:"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BRadioGroupNacitanieUctov
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 84)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(60, 84)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(454, 84)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroupDokl
        '
        Me.LayoutControlGroupDokl.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.LayoutControlItem1, Me.LayoutControlItemDateOd, Me.LayoutControlItemDateDo, Me.EmptySpaceItem5, Me.EmptySpaceItem3, Me.LayoutControlItemObdobie, Me.EmptySpaceItem7, Me.EmptySpaceItem6, Me.SimpleLabelItem1, Me.LayoutControlItem6})
        Me.LayoutControlGroupDokl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupDokl.Name = "LayoutControlGroupDokl"
        Me.LayoutControlGroupDokl.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupDokl.Size = New System.Drawing.Size(478, 198)
        Me.LayoutControlGroupDokl.Text = "Predkontovať doklady"
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(124, 102)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(330, 27)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BRadioGroupRozsah
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 129)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(60, 129)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(124, 129)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemDateOd
        '
        Me.LayoutControlItemDateOd.Control = Me.BDateEditOd
        Me.LayoutControlItemDateOd.CustomizationFormText = "Dátum inv."
        Me.LayoutControlItemDateOd.Location = New System.Drawing.Point(124, 78)
        Me.LayoutControlItemDateOd.Name = "LayoutControlItemDateOd"
        Me.LayoutControlItemDateOd.Size = New System.Drawing.Size(103, 24)
        Me.LayoutControlItemDateOd.Text = "Od"
        Me.LayoutControlItemDateOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemDateOd.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDateOd.TextToControlDistance = 0
        Me.LayoutControlItemDateOd.TextVisible = False
        '
        'LayoutControlItemDateDo
        '
        Me.LayoutControlItemDateDo.Control = Me.BDateEditDo
        Me.LayoutControlItemDateDo.CustomizationFormText = "Dátum inv."
        Me.LayoutControlItemDateDo.Location = New System.Drawing.Point(251, 78)
        Me.LayoutControlItemDateDo.Name = "LayoutControlItemDateDo"
        Me.LayoutControlItemDateDo.Size = New System.Drawing.Size(94, 24)
        Me.LayoutControlItemDateDo.Text = "-"
        Me.LayoutControlItemDateDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemDateDo.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDateDo.TextToControlDistance = 0
        Me.LayoutControlItemDateDo.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(124, 34)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(330, 44)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(227, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(227, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemObdobie
        '
        Me.LayoutControlItemObdobie.Control = Me.BGridLookUpEditObdobie
        Me.LayoutControlItemObdobie.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobie.Location = New System.Drawing.Point(124, 10)
        Me.LayoutControlItemObdobie.Name = "LayoutControlItemObdobie"
        Me.LayoutControlItemObdobie.Size = New System.Drawing.Size(103, 24)
        Me.LayoutControlItemObdobie.Text = "Obdobie"
        Me.LayoutControlItemObdobie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemObdobie.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItemObdobie.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(345, 78)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(109, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(124, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(330, 10)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(227, 78)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(24, 24)
        Me.SimpleLabelItem1.Text = "–"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(6, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXpcTypDokladu
        Me.LayoutControlItem6.CustomizationFormText = "Typ dokladu"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 129)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(454, 24)
        Me.LayoutControlItem6.Text = "Len typ dokladu"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 198)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(213, 93)
        Me.LayoutControlGroup3.Text = "Na položkách neprepisovať:"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditVyplUctyNeprepisuj
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditVyplHSNeprepisuj
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPE, Me.LayoutControlItemVE})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(213, 198)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(265, 93)
        Me.LayoutControlGroup5.Text = "Na korekciu zaokrúhlenia použiť neskladovú kartu:"
        '
        'LayoutControlItemPE
        '
        Me.LayoutControlItemPE.Control = Me.BSearchLookUpEditPENesklKarta
        Me.LayoutControlItemPE.CustomizationFormText = "Zákazka"
        Me.LayoutControlItemPE.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemPE.Name = "LayoutControlItemPE"
        Me.LayoutControlItemPE.Size = New System.Drawing.Size(241, 24)
        Me.LayoutControlItemPE.Text = "PE"
        Me.LayoutControlItemPE.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPE.TextSize = New System.Drawing.Size(12, 13)
        Me.LayoutControlItemPE.TextToControlDistance = 5
        '
        'LayoutControlItemVE
        '
        Me.LayoutControlItemVE.Control = Me.BSearchLookUpEditVENesklKarta
        Me.LayoutControlItemVE.CustomizationFormText = "Zákazka"
        Me.LayoutControlItemVE.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemVE.Name = "LayoutControlItemVE"
        Me.LayoutControlItemVE.Size = New System.Drawing.Size(241, 24)
        Me.LayoutControlItemVE.Text = "VE"
        Me.LayoutControlItemVE.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemVE.TextSize = New System.Drawing.Size(12, 13)
        Me.LayoutControlItemVE.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(342, 456)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(136, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Italic
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 420)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(478, 17)
        Me.SimpleLabelItem2.Text = "Pozor, zaúčtované doklady a doklady typu 202, 204 nebudú predkontované!"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(370, 13)
        '
        'HromadnaPredkontaciaOasis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(498, 508)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.MinimumSize = New System.Drawing.Size(400, 524)
        Me.Name = "HromadnaPredkontaciaOasis"
        Me.Text = "Automatická predkontácia dokladov"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditVyplUctyNeprepisuj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyplHSNeprepisuj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupNacitanieUctov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupRozsah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditVENesklKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditPENesklKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupDokl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As obnedor.Fw.Win.bLayoutControl
    Friend WithEvents BRadioGroupRozsah As obnedor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlGroup1 As obnedor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As obnedor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPredkont As obnedor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonKoniec As obnedor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As obnedor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As obnedor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As obnedor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupNacitanieUctov As obnedor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem4 As obnedor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcTypDokladu As obnedor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem6 As obnedor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As obnedor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditVyplUctyNeprepisuj As obnedor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVyplHSNeprepisuj As obnedor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem7 As obnedor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As obnedor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditOd As obnedor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDo As obnedor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDateOd As obnedor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDateDo As obnedor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As obnedor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As obnedor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As obnedor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BGridLookUpEditObdobie As obnedor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemObdobie As obnedor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As obnedor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As obnedor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroupDokl As obnedor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSearchLookUpEditVENesklKarta As obnedor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditPENesklKarta As obnedor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup5 As obnedor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemPE As obnedor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemVE As obnedor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As obnedor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As obnedor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As obnedor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
End Class
End Namespace
