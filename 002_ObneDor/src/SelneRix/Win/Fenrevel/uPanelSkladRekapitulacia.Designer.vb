Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelSkladRekapitulacia
    Inherits ObneDor.Fw.Win.uPanelEmpty 'UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckedComboBoxEditSklad = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BComboBoxEditTovarSkupina = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BComboBoxEditTypSumaru = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.GridReadOnlyDataMarza = New ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData()
        Me.GridReadOnlyDataTrzby = New ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData()
        Me.GridReadOnlyDataVydajPC = New ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData()
        Me.BLabelControl3 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl2 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.GridReadOnlyDataCelkomVydaj = New ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData()
        Me.GridReadOnlyDataCelkom = New ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.GridReadOnlyDataVydaj = New ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData()
        Me.GridReadOnlyDataPrijem = New ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData()
        Me.GridReadOnlyDataStav = New ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData()
        Me.BLookUpEditRok = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditMesiac = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupAll = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTypSumaru = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTovSkupina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem16 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVyberSkladu = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckedComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditTovarSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditTypSumaru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypSumaru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTovSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyberSkladu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSklad)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditTovarSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditTypSumaru)
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.GridReadOnlyDataMarza)
        Me.BLayoutControl1.Controls.Add(Me.GridReadOnlyDataTrzby)
        Me.BLayoutControl1.Controls.Add(Me.GridReadOnlyDataVydajPC)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.GridReadOnlyDataCelkomVydaj)
        Me.BLayoutControl1.Controls.Add(Me.GridReadOnlyDataCelkom)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl1)
        Me.BLayoutControl1.Controls.Add(Me.GridReadOnlyDataVydaj)
        Me.BLayoutControl1.Controls.Add(Me.GridReadOnlyDataPrijem)
        Me.BLayoutControl1.Controls.Add(Me.GridReadOnlyDataStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMesiac)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(748, 487)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckedComboBoxEditSklad
        '
        Me.BCheckedComboBoxEditSklad.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSklad.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSklad.Location = New System.Drawing.Point(79, 2)
        Me.BCheckedComboBoxEditSklad.Name = "BCheckedComboBoxEditSklad"
        Me.BCheckedComboBoxEditSklad.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSklad.NoUpAndDown = False
        Me.BCheckedComboBoxEditSklad.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSklad.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditSklad.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSklad.Size = New System.Drawing.Size(150, 20)
        Me.BCheckedComboBoxEditSklad.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditSklad.TabIndex = 54
        '
        'BComboBoxEditTovarSkupina
        '
        Me.BComboBoxEditTovarSkupina.EnterIndex = 0
        Me.BComboBoxEditTovarSkupina.EnterStop = False
        Me.BComboBoxEditTovarSkupina.HodnotaAutomatickyPamatat = True
        Me.BComboBoxEditTovarSkupina.Location = New System.Drawing.Point(588, 26)
        Me.BComboBoxEditTovarSkupina.Name = "BComboBoxEditTovarSkupina"
        Me.BComboBoxEditTovarSkupina.NoUpAndDown = False
        Me.BComboBoxEditTovarSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditTovarSkupina.Properties.NullText = "-"
        Me.BComboBoxEditTovarSkupina.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.BComboBoxEditTovarSkupina.Size = New System.Drawing.Size(148, 20)
        Me.BComboBoxEditTovarSkupina.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditTovarSkupina.TabIndex = 53
        '
        'BComboBoxEditTypSumaru
        '
        Me.BComboBoxEditTypSumaru.EnterIndex = 0
        Me.BComboBoxEditTypSumaru.EnterStop = False
        Me.BComboBoxEditTypSumaru.HodnotaAutomatickyPamatat = True
        Me.BComboBoxEditTypSumaru.Location = New System.Drawing.Point(588, 2)
        Me.BComboBoxEditTypSumaru.Name = "BComboBoxEditTypSumaru"
        Me.BComboBoxEditTypSumaru.NoUpAndDown = False
        Me.BComboBoxEditTypSumaru.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditTypSumaru.Properties.NullText = "-"
        Me.BComboBoxEditTypSumaru.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.BComboBoxEditTypSumaru.Size = New System.Drawing.Size(148, 20)
        Me.BComboBoxEditTypSumaru.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditTypSumaru.TabIndex = 51
        '
        'BLabel2
        '
        Me.BLabel2.Location = New System.Drawing.Point(195, 390)
        Me.BLabel2.Name = "BLabel2"
        Me.BLabel2.Size = New System.Drawing.Size(24, 35)
        Me.BLabel2.TabIndex = 50
        Me.BLabel2.Text = "(a)"
        Me.BLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLabel1
        '
        Me.BLabel1.Location = New System.Drawing.Point(416, 390)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(24, 35)
        Me.BLabel1.TabIndex = 49
        Me.BLabel1.Text = "(b)"
        Me.BLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridReadOnlyDataMarza
        '
        Me.GridReadOnlyDataMarza.Location = New System.Drawing.Point(546, 275)
        Me.GridReadOnlyDataMarza.Name = "GridReadOnlyDataMarza"
        Me.GridReadOnlyDataMarza.Size = New System.Drawing.Size(136, 44)
        Me.GridReadOnlyDataMarza.TabIndex = 47
        '
        'GridReadOnlyDataTrzby
        '
        Me.GridReadOnlyDataTrzby.Location = New System.Drawing.Point(417, 275)
        Me.GridReadOnlyDataTrzby.Name = "GridReadOnlyDataTrzby"
        Me.GridReadOnlyDataTrzby.Size = New System.Drawing.Size(125, 44)
        Me.GridReadOnlyDataTrzby.TabIndex = 46
        '
        'GridReadOnlyDataVydajPC
        '
        Me.GridReadOnlyDataVydajPC.Location = New System.Drawing.Point(277, 275)
        Me.GridReadOnlyDataVydajPC.Name = "GridReadOnlyDataVydajPC"
        Me.GridReadOnlyDataVydajPC.Size = New System.Drawing.Size(136, 44)
        Me.GridReadOnlyDataVydajPC.TabIndex = 45
        '
        'BLabelControl3
        '
        Me.BLabelControl3.FontAutoSize = False
        Me.BLabelControl3.Location = New System.Drawing.Point(625, 258)
        Me.BLabelControl3.Name = "BLabelControl3"
        Me.BLabelControl3.Size = New System.Drawing.Size(60, 13)
        Me.BLabelControl3.StyleController = Me.BLayoutControl1
        Me.BLabelControl3.TabIndex = 44
        Me.BLabelControl3.Text = "Marža (EUR)"
        '
        'BLabelControl2
        '
        Me.BLabelControl2.FontAutoSize = False
        Me.BLabelControl2.Location = New System.Drawing.Point(463, 258)
        Me.BLabelControl2.Name = "BLabelControl2"
        Me.BLabelControl2.Size = New System.Drawing.Size(86, 13)
        Me.BLabelControl2.StyleController = Me.BLayoutControl1
        Me.BLabelControl2.TabIndex = 43
        Me.BLabelControl2.Text = "Realizované tržby"
        '
        'BLabelControl1
        '
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Location = New System.Drawing.Point(289, 258)
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.Size = New System.Drawing.Size(130, 13)
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        Me.BLabelControl1.TabIndex = 42
        Me.BLabelControl1.Text = "Výdaj v predajných cenách"
        '
        'GridReadOnlyDataCelkomVydaj
        '
        Me.GridReadOnlyDataCelkomVydaj.Location = New System.Drawing.Point(223, 390)
        Me.GridReadOnlyDataCelkomVydaj.Name = "GridReadOnlyDataCelkomVydaj"
        Me.GridReadOnlyDataCelkomVydaj.Size = New System.Drawing.Size(189, 35)
        Me.GridReadOnlyDataCelkomVydaj.TabIndex = 38
        '
        'GridReadOnlyDataCelkom
        '
        Me.GridReadOnlyDataCelkom.Location = New System.Drawing.Point(2, 390)
        Me.GridReadOnlyDataCelkom.Name = "GridReadOnlyDataCelkom"
        Me.GridReadOnlyDataCelkom.Size = New System.Drawing.Size(189, 35)
        Me.GridReadOnlyDataCelkom.TabIndex = 37
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.AutoSizeMode = True
        Me.SeparatorControl1.Location = New System.Drawing.Point(2, 360)
        Me.SeparatorControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.SeparatorControl1.Margin = New System.Windows.Forms.Padding(1)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl1.Size = New System.Drawing.Size(744, 26)
        Me.SeparatorControl1.TabIndex = 36
        '
        'GridReadOnlyDataVydaj
        '
        Me.GridReadOnlyDataVydaj.Location = New System.Drawing.Point(2, 275)
        Me.GridReadOnlyDataVydaj.Name = "GridReadOnlyDataVydaj"
        Me.GridReadOnlyDataVydaj.Size = New System.Drawing.Size(187, 81)
        Me.GridReadOnlyDataVydaj.TabIndex = 35
        '
        'GridReadOnlyDataPrijem
        '
        Me.GridReadOnlyDataPrijem.Location = New System.Drawing.Point(2, 153)
        Me.GridReadOnlyDataPrijem.Name = "GridReadOnlyDataPrijem"
        Me.GridReadOnlyDataPrijem.Size = New System.Drawing.Size(187, 118)
        Me.GridReadOnlyDataPrijem.TabIndex = 34
        '
        'GridReadOnlyDataStav
        '
        Me.GridReadOnlyDataStav.Location = New System.Drawing.Point(2, 82)
        Me.GridReadOnlyDataStav.Name = "GridReadOnlyDataStav"
        Me.GridReadOnlyDataStav.Size = New System.Drawing.Size(187, 67)
        Me.GridReadOnlyDataStav.TabIndex = 32
        '
        'BLookUpEditRok
        '
        Me.BLookUpEditRok.DajLenPrezeranie = False
        Me.BLookUpEditRok.EditValueObject = Nothing
        Me.BLookUpEditRok.EnterIndex = 0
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
        'BLookUpEditMesiac
        '
        Me.BLookUpEditMesiac.DajLenPrezeranie = False
        Me.BLookUpEditMesiac.EditValueObject = Nothing
        Me.BLookUpEditMesiac.EnterIndex = 0
        Me.BLookUpEditMesiac.EnterStop = False
        Me.BLookUpEditMesiac.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditMesiac.Location = New System.Drawing.Point(428, 2)
        Me.BLookUpEditMesiac.Name = "BLookUpEditMesiac"
        Me.BLookUpEditMesiac.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMesiac.NoUpAndDown = True
        Me.BLookUpEditMesiac.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditMesiac.Properties.NullText = "-"
        Me.BLookUpEditMesiac.Size = New System.Drawing.Size(56, 20)
        Me.BLookUpEditMesiac.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMesiac.TabIndex = 30
        Me.BLookUpEditMesiac.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupAll})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(748, 487)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupAll
        '
        Me.LayoutControlGroupAll.GroupBordersVisible = False
        Me.LayoutControlGroupAll.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemRok, Me.LayoutControlItemMesiac, Me.LayoutControlItemTypSumaru, Me.LayoutControlItemTovSkupina, Me.EmptySpaceItem7, Me.EmptySpaceItem2, Me.LayoutControlItemStav, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.EmptySpaceItem13, Me.EmptySpaceItem10, Me.EmptySpaceItem15, Me.LayoutControlItem12, Me.EmptySpaceItem12, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem3, Me.EmptySpaceItem11, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem8, Me.EmptySpaceItem5, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem9, Me.LayoutControlItem6, Me.LayoutControlItem14, Me.LayoutControlItem13, Me.EmptySpaceItem14, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem16, Me.EmptySpaceItem6, Me.LayoutControlItemVyberSkladu})
        Me.LayoutControlGroupAll.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupAll.Name = "LayoutControlGroupAll"
        Me.LayoutControlGroupAll.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupAll.Size = New System.Drawing.Size(748, 487)
        Me.LayoutControlGroupAll.TextVisible = False
        '
        'LayoutControlItemRok
        '
        Me.LayoutControlItemRok.Control = Me.BLookUpEditRok
        Me.LayoutControlItemRok.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemRok.Location = New System.Drawing.Point(241, 0)
        Me.LayoutControlItemRok.MaxSize = New System.Drawing.Size(185, 0)
        Me.LayoutControlItemRok.MinSize = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemRok.Name = "LayoutControlItemRok"
        Me.LayoutControlItemRok.Size = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemRok.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemRok.Text = "Výber obdobia"
        Me.LayoutControlItemRok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemRok.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItemRok.TextToControlDistance = 5
        '
        'LayoutControlItemMesiac
        '
        Me.LayoutControlItemMesiac.Control = Me.BLookUpEditMesiac
        Me.LayoutControlItemMesiac.CustomizationFormText = "LayoutControlItemMesiac"
        Me.LayoutControlItemMesiac.Location = New System.Drawing.Point(426, 0)
        Me.LayoutControlItemMesiac.MaxSize = New System.Drawing.Size(60, 24)
        Me.LayoutControlItemMesiac.MinSize = New System.Drawing.Size(60, 24)
        Me.LayoutControlItemMesiac.Name = "LayoutControlItemMesiac"
        Me.LayoutControlItemMesiac.Size = New System.Drawing.Size(60, 24)
        Me.LayoutControlItemMesiac.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemMesiac.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemMesiac.TextVisible = False
        '
        'LayoutControlItemTypSumaru
        '
        Me.LayoutControlItemTypSumaru.Control = Me.BComboBoxEditTypSumaru
        Me.LayoutControlItemTypSumaru.Location = New System.Drawing.Point(496, 0)
        Me.LayoutControlItemTypSumaru.Name = "LayoutControlItemTypSumaru"
        Me.LayoutControlItemTypSumaru.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItemTypSumaru.Text = "Typ sumáru"
        Me.LayoutControlItemTypSumaru.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItemTovSkupina
        '
        Me.LayoutControlItemTovSkupina.Control = Me.BComboBoxEditTovarSkupina
        Me.LayoutControlItemTovSkupina.Location = New System.Drawing.Point(496, 24)
        Me.LayoutControlItemTovSkupina.Name = "LayoutControlItemTovSkupina"
        Me.LayoutControlItemTovSkupina.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItemTovSkupina.Text = "Tovarová skupina"
        Me.LayoutControlItemTovSkupina.TextSize = New System.Drawing.Size(85, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(748, 32)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(191, 80)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(557, 71)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemStav
        '
        Me.LayoutControlItemStav.Control = Me.GridReadOnlyDataStav
        Me.LayoutControlItemStav.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItemStav.MaxSize = New System.Drawing.Size(0, 71)
        Me.LayoutControlItemStav.MinSize = New System.Drawing.Size(110, 71)
        Me.LayoutControlItemStav.Name = "LayoutControlItemStav"
        Me.LayoutControlItemStav.Size = New System.Drawing.Size(191, 71)
        Me.LayoutControlItemStav.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemStav.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemStav.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(191, 151)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(557, 105)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GridReadOnlyDataPrijem
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 151)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 122)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(110, 122)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(191, 122)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(191, 256)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(96, 17)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(421, 256)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(40, 17)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(551, 256)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(72, 17)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLabelControl3
        Me.LayoutControlItem12.Location = New System.Drawing.Point(623, 256)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(64, 17)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(687, 256)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(61, 17)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLabelControl2
        Me.LayoutControlItem11.Location = New System.Drawing.Point(461, 256)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(90, 17)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLabelControl1
        Me.LayoutControlItem10.Location = New System.Drawing.Point(287, 256)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(134, 17)
        Me.LayoutControlItem10.Text = "Výdaj v predajných cenách"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.GridReadOnlyDataVydaj
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 273)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 85)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(110, 85)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(191, 85)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(191, 273)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(84, 48)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.GridReadOnlyDataVydajPC
        Me.LayoutControlItem7.Location = New System.Drawing.Point(275, 273)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(140, 48)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.GridReadOnlyDataTrzby
        Me.LayoutControlItem8.Location = New System.Drawing.Point(415, 273)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(129, 48)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.GridReadOnlyDataMarza
        Me.LayoutControlItem9.Location = New System.Drawing.Point(544, 273)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(140, 48)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(684, 273)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(64, 48)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(191, 321)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(557, 37)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.SeparatorControl1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 358)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(748, 30)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.GridReadOnlyDataCelkom
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 388)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(193, 39)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(442, 388)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 39)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 39)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(306, 39)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.GridReadOnlyDataCelkomVydaj
        Me.LayoutControlItem6.Location = New System.Drawing.Point(221, 388)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(193, 39)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BLabel1
        Me.LayoutControlItem14.Location = New System.Drawing.Point(414, 388)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(28, 39)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLabel2
        Me.LayoutControlItem13.Location = New System.Drawing.Point(193, 388)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(28, 39)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 427)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(748, 60)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(231, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(486, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(486, 0)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(738, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemVyberSkladu
        '
        Me.LayoutControlItemVyberSkladu.Control = Me.BCheckedComboBoxEditSklad
        Me.LayoutControlItemVyberSkladu.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemVyberSkladu.MaxSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItemVyberSkladu.MinSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItemVyberSkladu.Name = "LayoutControlItemVyberSkladu"
        Me.LayoutControlItemVyberSkladu.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 2, 2, 2)
        Me.LayoutControlItemVyberSkladu.Size = New System.Drawing.Size(231, 24)
        Me.LayoutControlItemVyberSkladu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemVyberSkladu.Text = "Výber skladu"
        Me.LayoutControlItemVyberSkladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemVyberSkladu.TextSize = New System.Drawing.Size(61, 13)
        Me.LayoutControlItemVyberSkladu.TextToControlDistance = 14
        '
        'uPanelSkladRekapitulacia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelSkladRekapitulacia"
        Me.Size = New System.Drawing.Size(748, 487)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckedComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditTovarSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditTypSumaru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypSumaru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTovSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyberSkladu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditRok As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemRok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditMesiac As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemMesiac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents GridReadOnlyDataStav As ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData
    Friend WithEvents LayoutControlItemStav As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents GridReadOnlyDataPrijem As ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents GridReadOnlyDataVydaj As ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridReadOnlyDataCelkomVydaj As ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData
    Friend WithEvents GridReadOnlyDataCelkom As ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents GridReadOnlyDataMarza As ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData
    Friend WithEvents GridReadOnlyDataTrzby As ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData
    Friend WithEvents GridReadOnlyDataVydajPC As ObneDor.EcoSun.Win.Fenrevel.GridReadOnlyData
    Friend WithEvents BLabelControl3 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControl2 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents EmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem14 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem15 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel2 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BComboBoxEditTypSumaru As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents LayoutControlItemTypSumaru As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BComboBoxEditTovarSkupina As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents LayoutControlItemTovSkupina As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupAll As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditSklad As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutControlItemVyberSkladu As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
