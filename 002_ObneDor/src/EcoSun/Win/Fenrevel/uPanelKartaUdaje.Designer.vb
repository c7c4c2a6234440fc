Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelKartaUdaje
    Inherits ObneDor.Fw.Win.uPanelEmpty

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonPrepocet = New ObneDor.Fw.Win.bSimpleButton()
        Me.GridReadOnlyDataStavy = New ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData()
        Me.BComboBoxEditSklad = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BLookUpEditMesiac = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditRok = New ObneDor.Fw.Win.bLookUpEdit()
        Me.GridReadOnlyDataCeny = New ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData()
        Me.BSimpleButtonKontra = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonRezerv = New ObneDor.Fw.Win.bSimpleButton()
        Me.GridControlCeny = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCeny = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cislo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.bezDPH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.sDPH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.marza = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridReadOnlyDataPrijemVydaj = New ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData()
        Me.GridReadOnlyDataDane = New ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData()
        Me.GridReadOnlyDataUdaje = New ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupAll = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemCenyON = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPrijemVydaj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemUdaje = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDane = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCenyON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrijemVydaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUdaje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrepocet)
        Me.BLayoutControl1.Controls.Add(Me.GridReadOnlyDataStavy)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditSklad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditRok)
        Me.BLayoutControl1.Controls.Add(Me.GridReadOnlyDataCeny)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKontra)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRezerv)
        Me.BLayoutControl1.Controls.Add(Me.GridControlCeny)
        Me.BLayoutControl1.Controls.Add(Me.GridReadOnlyDataPrijemVydaj)
        Me.BLayoutControl1.Controls.Add(Me.GridReadOnlyDataDane)
        Me.BLayoutControl1.Controls.Add(Me.GridReadOnlyDataUdaje)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(424, 559, 650, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(780, 447)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonPrepocet
        '
        Me.BSimpleButtonPrepocet.EnterIndex = CType(0, Short)
        Me.BSimpleButtonPrepocet.EnterMoveNextControl = False
        Me.BSimpleButtonPrepocet.EnterStop = False
        Me.BSimpleButtonPrepocet.ImageOptions.Image = My.Resources.Resources.karta_prepocet
        Me.BSimpleButtonPrepocet.Location = New System.Drawing.Point(720, 379)
        Me.BSimpleButtonPrepocet.Name = "BSimpleButtonPrepocet"
        Me.BSimpleButtonPrepocet.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrepocet.Size = New System.Drawing.Size(171, 22)
        Me.BSimpleButtonPrepocet.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPrepocet.TabIndex = 33
        Me.BSimpleButtonPrepocet.Text = "Prepočet stavov karty"
        '
        'GridReadOnlyDataStavy
        '
        Me.GridReadOnlyDataStavy.Location = New System.Drawing.Point(2, 159)
        Me.GridReadOnlyDataStavy.Name = "GridReadOnlyDataStavy"
        Me.GridReadOnlyDataStavy.Size = New System.Drawing.Size(305, 127)
        Me.GridReadOnlyDataStavy.TabIndex = 32
        '
        'BComboBoxEditSklad
        '
        Me.BComboBoxEditSklad.EnterIndex = CType(0, Short)
        Me.BComboBoxEditSklad.EnterStop = False
        Me.BComboBoxEditSklad.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditSklad.Location = New System.Drawing.Point(79, 2)
        Me.BComboBoxEditSklad.Name = "BComboBoxEditSklad"
        Me.BComboBoxEditSklad.NoUpAndDown = False
        Me.BComboBoxEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditSklad.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditSklad.Size = New System.Drawing.Size(150, 20)
        Me.BComboBoxEditSklad.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditSklad.TabIndex = 31
        '
        'BLookUpEditMesiac
        '
        Me.BLookUpEditMesiac.DajLenPrezeranie = False
        Me.BLookUpEditMesiac.EditValueObject = Nothing
        Me.BLookUpEditMesiac.EnterIndex = CType(0, Short)
        Me.BLookUpEditMesiac.EnterStop = False
        Me.BLookUpEditMesiac.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditMesiac.Location = New System.Drawing.Point(428, 2)
        Me.BLookUpEditMesiac.Name = "BLookUpEditMesiac"
        Me.BLookUpEditMesiac.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMesiac.NoUpAndDown = True
        Me.BLookUpEditMesiac.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditMesiac.Properties.NullText = "-"
        Me.BLookUpEditMesiac.Size = New System.Drawing.Size(73, 20)
        Me.BLookUpEditMesiac.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMesiac.TabIndex = 30
        Me.BLookUpEditMesiac.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditRok
        '
        Me.BLookUpEditRok.DajLenPrezeranie = False
        Me.BLookUpEditRok.EditValueObject = Nothing
        Me.BLookUpEditRok.EnterIndex = CType(0, Short)
        Me.BLookUpEditRok.EnterStop = False
        Me.BLookUpEditRok.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditRok.Location = New System.Drawing.Point(317, 2)
        Me.BLookUpEditRok.Name = "BLookUpEditRok"
        Me.BLookUpEditRok.NoCriteriaAutoHodnota = False
        Me.BLookUpEditRok.NoUpAndDown = True
        Me.BLookUpEditRok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditRok.Properties.NullText = "-"
        Me.BLookUpEditRok.Size = New System.Drawing.Size(107, 20)
        Me.BLookUpEditRok.StyleController = Me.BLayoutControl1
        Me.BLookUpEditRok.TabIndex = 29
        Me.BLookUpEditRok.VypniTriBodkyTlacitka = False
        '
        'GridReadOnlyDataCeny
        '
        Me.GridReadOnlyDataCeny.Location = New System.Drawing.Point(572, 261)
        Me.GridReadOnlyDataCeny.Name = "GridReadOnlyDataCeny"
        Me.GridReadOnlyDataCeny.Size = New System.Drawing.Size(319, 114)
        Me.GridReadOnlyDataCeny.TabIndex = 27
        '
        'BSimpleButtonKontra
        '
        Me.BSimpleButtonKontra.EnterIndex = CType(0, Short)
        Me.BSimpleButtonKontra.EnterMoveNextControl = False
        Me.BSimpleButtonKontra.EnterStop = False
        Me.BSimpleButtonKontra.ImageOptions.Image = My.Resources.Resources.objv
        Me.BSimpleButtonKontra.Location = New System.Drawing.Point(311, 241)
        Me.BSimpleButtonKontra.Name = "BSimpleButtonKontra"
        Me.BSimpleButtonKontra.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKontra.Size = New System.Drawing.Size(30, 28)
        Me.BSimpleButtonKontra.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKontra.TabIndex = 26
        '
        'BSimpleButtonRezerv
        '
        Me.BSimpleButtonRezerv.EnterIndex = CType(0, Short)
        Me.BSimpleButtonRezerv.EnterMoveNextControl = False
        Me.BSimpleButtonRezerv.EnterStop = False
        Me.BSimpleButtonRezerv.ImageOptions.Image = My.Resources.Resources.objd
        Me.BSimpleButtonRezerv.Location = New System.Drawing.Point(311, 187)
        Me.BSimpleButtonRezerv.Name = "BSimpleButtonRezerv"
        Me.BSimpleButtonRezerv.PaintDisabledAsEnabled = False
        Me.BSimpleButtonRezerv.Size = New System.Drawing.Size(30, 28)
        Me.BSimpleButtonRezerv.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonRezerv.TabIndex = 25
        '
        'GridControlCeny
        '
        Me.GridControlCeny.Location = New System.Drawing.Point(355, 54)
        Me.GridControlCeny.MainView = Me.GridViewCeny
        Me.GridControlCeny.Name = "GridControlCeny"
        Me.GridControlCeny.Size = New System.Drawing.Size(536, 203)
        Me.GridControlCeny.TabIndex = 15
        Me.GridControlCeny.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCeny})
        '
        'GridViewCeny
        '
        Me.GridViewCeny.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.cislo, Me.bezDPH, Me.sDPH, Me.marza})
        Me.GridViewCeny.GridControl = Me.GridControlCeny
        Me.GridViewCeny.Name = "GridViewCeny"
        Me.GridViewCeny.OptionsBehavior.Editable = False
        Me.GridViewCeny.OptionsView.ShowGroupPanel = False
        Me.GridViewCeny.OptionsView.ShowIndicator = False
        '
        'cislo
        '
        Me.cislo.Caption = "Cena"
        Me.cislo.DisplayFormat.FormatString = "D1"
        Me.cislo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cislo.FieldName = "cislo"
        Me.cislo.Name = "cislo"
        Me.cislo.Visible = True
        Me.cislo.VisibleIndex = 0
        Me.cislo.Width = 35
        '
        'bezDPH
        '
        Me.bezDPH.Caption = "Bez DPH"
        Me.bezDPH.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.bezDPH.FieldName = "bezDPH"
        Me.bezDPH.Name = "bezDPH"
        Me.bezDPH.Visible = True
        Me.bezDPH.VisibleIndex = 1
        Me.bezDPH.Width = 111
        '
        'sDPH
        '
        Me.sDPH.Caption = "S DPH"
        Me.sDPH.DisplayFormat.FormatString = "N5"
        Me.sDPH.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.sDPH.FieldName = "sDPH"
        Me.sDPH.Name = "sDPH"
        Me.sDPH.Visible = True
        Me.sDPH.VisibleIndex = 2
        Me.sDPH.Width = 111
        '
        'marza
        '
        Me.marza.Caption = "Marža (voči priem.cene)"
        Me.marza.DisplayFormat.FormatString = "N1"
        Me.marza.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.marza.FieldName = "marza"
        Me.marza.Name = "marza"
        Me.marza.Visible = True
        Me.marza.VisibleIndex = 3
        Me.marza.Width = 117
        '
        'GridReadOnlyDataPrijemVydaj
        '
        Me.GridReadOnlyDataPrijemVydaj.Location = New System.Drawing.Point(2, 36)
        Me.GridReadOnlyDataPrijemVydaj.Name = "GridReadOnlyDataPrijemVydaj"
        Me.GridReadOnlyDataPrijemVydaj.Size = New System.Drawing.Size(305, 119)
        Me.GridReadOnlyDataPrijemVydaj.TabIndex = 14
        '
        'GridReadOnlyDataDane
        '
        Me.GridReadOnlyDataDane.Location = New System.Drawing.Point(355, 261)
        Me.GridReadOnlyDataDane.Name = "GridReadOnlyDataDane"
        Me.GridReadOnlyDataDane.Size = New System.Drawing.Size(203, 55)
        Me.GridReadOnlyDataDane.TabIndex = 13
        '
        'GridReadOnlyDataUdaje
        '
        Me.GridReadOnlyDataUdaje.Location = New System.Drawing.Point(2, 290)
        Me.GridReadOnlyDataUdaje.Name = "GridReadOnlyDataUdaje"
        Me.GridReadOnlyDataUdaje.Size = New System.Drawing.Size(305, 61)
        Me.GridReadOnlyDataUdaje.TabIndex = 12
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupAll})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(903, 430)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupAll
        '
        Me.LayoutControlGroupAll.GroupBordersVisible = False
        Me.LayoutControlGroupAll.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItemCeny, Me.EmptySpaceItem5, Me.LayoutControlItemCenyON, Me.EmptySpaceItem3, Me.LayoutControlItemPrijemVydaj, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.LayoutControlItemRok, Me.LayoutControlItemMesiac, Me.LayoutControlItemSklad, Me.EmptySpaceItem10, Me.LayoutControlItem2, Me.EmptySpaceItem7, Me.EmptySpaceItem11, Me.LayoutControlItem1, Me.EmptySpaceItem12, Me.LayoutControlItem3, Me.EmptySpaceItem13, Me.EmptySpaceItem14, Me.LayoutControlItem4, Me.EmptySpaceItem15, Me.LayoutControlItemUdaje, Me.EmptySpaceItem1, Me.LayoutControlItemDane, Me.EmptySpaceItem4, Me.EmptySpaceItem6})
        Me.LayoutControlGroupAll.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupAll.Name = "LayoutControlGroupAll"
        Me.LayoutControlGroupAll.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupAll.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroupAll.Size = New System.Drawing.Size(903, 430)
        Me.LayoutControlGroupAll.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(893, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemCeny
        '
        Me.LayoutControlItemCeny.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItemCeny.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutControlItemCeny.Control = Me.GridControlCeny
        Me.LayoutControlItemCeny.Location = New System.Drawing.Point(353, 34)
        Me.LayoutControlItemCeny.Name = "LayoutControlItemCeny"
        Me.LayoutControlItemCeny.Size = New System.Drawing.Size(540, 225)
        Me.LayoutControlItemCeny.Text = "CENY za MJ"
        Me.LayoutControlItemCeny.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemCeny.TextSize = New System.Drawing.Size(69, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(353, 318)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(207, 59)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemCenyON
        '
        Me.LayoutControlItemCenyON.Control = Me.GridReadOnlyDataCeny
        Me.LayoutControlItemCenyON.Location = New System.Drawing.Point(570, 259)
        Me.LayoutControlItemCenyON.MaxSize = New System.Drawing.Size(323, 0)
        Me.LayoutControlItemCenyON.MinSize = New System.Drawing.Size(323, 30)
        Me.LayoutControlItemCenyON.Name = "LayoutControlItemCenyON"
        Me.LayoutControlItemCenyON.Size = New System.Drawing.Size(323, 118)
        Me.LayoutControlItemCenyON.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemCenyON.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemCenyON.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(309, 34)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 129)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 129)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(34, 129)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPrijemVydaj
        '
        Me.LayoutControlItemPrijemVydaj.Control = Me.GridReadOnlyDataPrijemVydaj
        Me.LayoutControlItemPrijemVydaj.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItemPrijemVydaj.MaxSize = New System.Drawing.Size(309, 123)
        Me.LayoutControlItemPrijemVydaj.MinSize = New System.Drawing.Size(309, 123)
        Me.LayoutControlItemPrijemVydaj.Name = "LayoutControlItemPrijemVydaj"
        Me.LayoutControlItemPrijemVydaj.Size = New System.Drawing.Size(309, 123)
        Me.LayoutControlItemPrijemVydaj.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPrijemVydaj.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPrijemVydaj.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 377)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(718, 26)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(503, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(390, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemRok
        '
        Me.LayoutControlItemRok.Control = Me.BLookUpEditRok
        Me.LayoutControlItemRok.Location = New System.Drawing.Point(241, 0)
        Me.LayoutControlItemRok.MaxSize = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemRok.MinSize = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemRok.Name = "LayoutControlItemRok"
        Me.LayoutControlItemRok.Size = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemRok.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemRok.Text = "Výber obdobia"
        Me.LayoutControlItemRok.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItemMesiac
        '
        Me.LayoutControlItemMesiac.Control = Me.BLookUpEditMesiac
        Me.LayoutControlItemMesiac.Location = New System.Drawing.Point(426, 0)
        Me.LayoutControlItemMesiac.MaxSize = New System.Drawing.Size(77, 24)
        Me.LayoutControlItemMesiac.MinSize = New System.Drawing.Size(77, 24)
        Me.LayoutControlItemMesiac.Name = "LayoutControlItemMesiac"
        Me.LayoutControlItemMesiac.Size = New System.Drawing.Size(77, 24)
        Me.LayoutControlItemMesiac.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemMesiac.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemMesiac.TextVisible = False
        '
        'LayoutControlItemSklad
        '
        Me.LayoutControlItemSklad.Control = Me.BComboBoxEditSklad
        Me.LayoutControlItemSklad.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemSklad.MaxSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItemSklad.MinSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItemSklad.Name = "LayoutControlItemSklad"
        Me.LayoutControlItemSklad.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.LayoutControlItemSklad.Size = New System.Drawing.Size(231, 24)
        Me.LayoutControlItemSklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemSklad.Text = "Výber skladu"
        Me.LayoutControlItemSklad.TextSize = New System.Drawing.Size(69, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 353)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(309, 24)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GridReadOnlyDataStavy
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 157)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(309, 131)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(309, 131)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(309, 131)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItemStavy"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(343, 34)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 343)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(309, 163)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 22)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 22)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(34, 22)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButtonRezerv
        Me.LayoutControlItem1.Location = New System.Drawing.Point(309, 185)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(309, 217)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 22)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 22)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(34, 22)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonKontra
        Me.LayoutControlItem3.Location = New System.Drawing.Point(309, 239)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(309, 271)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(34, 20)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 403)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(893, 27)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonPrepocet
        Me.LayoutControlItem4.Location = New System.Drawing.Point(718, 377)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(175, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(231, 0)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemUdaje
        '
        Me.LayoutControlItemUdaje.Control = Me.GridReadOnlyDataUdaje
        Me.LayoutControlItemUdaje.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItemUdaje.MaxSize = New System.Drawing.Size(309, 65)
        Me.LayoutControlItemUdaje.MinSize = New System.Drawing.Size(309, 65)
        Me.LayoutControlItemUdaje.Name = "LayoutControlItemUdaje"
        Me.LayoutControlItemUdaje.Size = New System.Drawing.Size(309, 65)
        Me.LayoutControlItemUdaje.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemUdaje.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemUdaje.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(309, 291)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(34, 86)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemDane
        '
        Me.LayoutControlItemDane.Control = Me.GridReadOnlyDataDane
        Me.LayoutControlItemDane.Location = New System.Drawing.Point(353, 259)
        Me.LayoutControlItemDane.MaxSize = New System.Drawing.Size(207, 0)
        Me.LayoutControlItemDane.MinSize = New System.Drawing.Size(207, 30)
        Me.LayoutControlItemDane.Name = "LayoutControlItemDane"
        Me.LayoutControlItemDane.Size = New System.Drawing.Size(207, 59)
        Me.LayoutControlItemDane.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDane.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDane.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(893, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 430)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(560, 259)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 118)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'uPanelKartaUdaje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelKartaUdaje"
        Me.Size = New System.Drawing.Size(780, 447)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCenyON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrijemVydaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUdaje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents GridReadOnlyDataDane As GridReadOnlyData
    Friend WithEvents GridReadOnlyDataUdaje As GridReadOnlyData
    Friend WithEvents LayoutControlItemUdaje As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDane As Fw.Win.bLayoutControlItem
    Friend WithEvents GridControlCeny As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCeny As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridReadOnlyDataPrijemVydaj As GridReadOnlyData
    Friend WithEvents LayoutControlItemCeny As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemPrijemVydaj As Fw.Win.bLayoutControlItem
    Friend WithEvents cislo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bezDPH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents sDPH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents marza As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonKontra As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonRezerv As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents GridReadOnlyDataCeny As GridReadOnlyData
    Friend WithEvents LayoutControlItemCenyON As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupAll As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem9 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditRok As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemRok As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditMesiac As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemMesiac As Fw.Win.bLayoutControlItem
    Friend WithEvents BComboBoxEditSklad As Fw.Win.bComboBoxEdit
    Friend WithEvents LayoutControlItemSklad As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As Fw.Win.bEmptySpaceItem
    Friend WithEvents GridReadOnlyDataStavy As GridReadOnlyData
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonPrepocet As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem14 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem15 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
