Namespace EcoSun.Win.Pu
Partial Class uPanelHlKnihaPrehladZaObd
    Inherits ObneDor.Fw.Win.uPanelEmpty

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditPocOkam = New ObneDor.Fw.Win.bCheckEdit()
        Me.BButtonEditEx1 = New ObneDor.Fw.Win.bButtonEditEx()
        Me.BTextEditRokObdo = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditBezHS = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMaDatU = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVynosy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNaklady = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPasiva = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAktiva = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditLenCudziaMenaU = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditLenZakazU = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditLenSaldokontU = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditLenX = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditNazUctu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMinulyRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPrepocet = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditObdobie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.GridControl1 = New ObneDor.Fw.Win.bGridControlPrehlady()
        Me.GridView1 = New ObneDor.Fw.Win.MyGridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditNiePodsuvahU = New ObneDor.Fw.Win.bCheckEdit()
        Me.BComboBoxEditObdoOd = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BComboBoxEditObdoDO = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupTable = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem22 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVyberObdobia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObdobie1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObdobie2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupFilter = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditPocOkam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditEx1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRokObdo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditBezHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMaDatU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVynosy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNaklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPasiva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktiva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLenCudziaMenaU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLenZakazU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLenSaldokontU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLenX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazUctu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMinulyRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNiePodsuvahU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditObdoOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditObdoDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyberObdobia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPocOkam)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditEx1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRokObdo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditBezHS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMaDatU)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVynosy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNaklady)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPasiva)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktiva)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLenCudziaMenaU)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLenZakazU)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLenSaldokontU)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLenX)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazUctu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMinulyRok)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrepocet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdobie)
        Me.BLayoutControl1.Controls.Add(Me.GridControl1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNiePodsuvahU)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditObdoOd)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditObdoDO)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(518, 285, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(1086, 564)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditPocOkam
        '
        Me.BCheckEditPocOkam.EnterIndex = 0
        Me.BCheckEditPocOkam.EnterStop = False
        Me.BCheckEditPocOkam.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPocOkam.Location = New System.Drawing.Point(744, 12)
        Me.BCheckEditPocOkam.Name = "BCheckEditPocOkam"
        Me.BCheckEditPocOkam.Properties.Caption = "Okamžitý prepočet"
        Me.BCheckEditPocOkam.Size = New System.Drawing.Size(120, 19)
        Me.BCheckEditPocOkam.StyleController = Me.BLayoutControl1
        Me.BCheckEditPocOkam.TabIndex = 197
        Me.BCheckEditPocOkam.TabStop = False
        '
        'BButtonEditEx1
        '
        Me.BButtonEditEx1.EnterIndex = 0
        Me.BButtonEditEx1.EnterStop = False
        Me.BButtonEditEx1.HodnotaAutomatickyPamatat = False
        Me.BButtonEditEx1.Location = New System.Drawing.Point(39, 12)
        Me.BButtonEditEx1.Name = "BButtonEditEx1"
        Me.BButtonEditEx1.NoUpAndDown = True
        Me.BButtonEditEx1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditEx1.Size = New System.Drawing.Size(173, 20)
        Me.BButtonEditEx1.StyleController = Me.BLayoutControl1
        Me.BButtonEditEx1.TabIndex = 196
        '
        'BTextEditRokObdo
        '
        Me.BTextEditRokObdo.EnterIndex = 0
        Me.BTextEditRokObdo.EnterStop = False
        Me.BTextEditRokObdo.HodnotaAutomatickyPamatat = False
        Me.BTextEditRokObdo.Location = New System.Drawing.Point(150, 328)
        Me.BTextEditRokObdo.Name = "BTextEditRokObdo"
        Me.BTextEditRokObdo.NoUpAndDown = True
        Me.BTextEditRokObdo.ReadOnlyKeepNormalColors = True
        Me.BTextEditRokObdo.Size = New System.Drawing.Size(56, 20)
        Me.BTextEditRokObdo.StyleController = Me.BLayoutControl1
        Me.BTextEditRokObdo.TabIndex = 192
        '
        'BCheckEditBezHS
        '
        Me.BCheckEditBezHS.EnterIndex = 0
        Me.BCheckEditBezHS.EnterStop = False
        Me.BCheckEditBezHS.HodnotaAutomatickyPamatat = True
        Me.BCheckEditBezHS.Location = New System.Drawing.Point(120, 46)
        Me.BCheckEditBezHS.Name = "BCheckEditBezHS"
        Me.BCheckEditBezHS.Properties.Caption = "Bez HS"
        Me.BCheckEditBezHS.Size = New System.Drawing.Size(66, 19)
        Me.BCheckEditBezHS.StyleController = Me.BLayoutControl1
        Me.BCheckEditBezHS.TabIndex = 189
        '
        'BCheckEditMaDatU
        '
        Me.BCheckEditMaDatU.EnterIndex = 0
        Me.BCheckEditMaDatU.EnterStop = False
        Me.BCheckEditMaDatU.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMaDatU.Location = New System.Drawing.Point(12, 80)
        Me.BCheckEditMaDatU.Name = "BCheckEditMaDatU"
        Me.BCheckEditMaDatU.Properties.Caption = "Len MD"
        Me.BCheckEditMaDatU.Size = New System.Drawing.Size(194, 19)
        Me.BCheckEditMaDatU.StyleController = Me.BLayoutControl1
        Me.BCheckEditMaDatU.TabIndex = 186
        '
        'BCheckEditVynosy
        '
        Me.BCheckEditVynosy.EnterIndex = 0
        Me.BCheckEditVynosy.EnterStop = False
        Me.BCheckEditVynosy.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVynosy.Location = New System.Drawing.Point(112, 228)
        Me.BCheckEditVynosy.Name = "BCheckEditVynosy"
        Me.BCheckEditVynosy.Properties.Caption = "Výnosy"
        Me.BCheckEditVynosy.Size = New System.Drawing.Size(94, 19)
        Me.BCheckEditVynosy.StyleController = Me.BLayoutControl1
        Me.BCheckEditVynosy.TabIndex = 185
        '
        'BCheckEditNaklady
        '
        Me.BCheckEditNaklady.EnterIndex = 0
        Me.BCheckEditNaklady.EnterStop = False
        Me.BCheckEditNaklady.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNaklady.Location = New System.Drawing.Point(112, 205)
        Me.BCheckEditNaklady.Name = "BCheckEditNaklady"
        Me.BCheckEditNaklady.Properties.Caption = "Náklady"
        Me.BCheckEditNaklady.Size = New System.Drawing.Size(94, 19)
        Me.BCheckEditNaklady.StyleController = Me.BLayoutControl1
        Me.BCheckEditNaklady.TabIndex = 184
        '
        'BCheckEditPasiva
        '
        Me.BCheckEditPasiva.EnterIndex = 0
        Me.BCheckEditPasiva.EnterStop = False
        Me.BCheckEditPasiva.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPasiva.Location = New System.Drawing.Point(12, 228)
        Me.BCheckEditPasiva.Name = "BCheckEditPasiva"
        Me.BCheckEditPasiva.Properties.Caption = "Pasíva"
        Me.BCheckEditPasiva.Size = New System.Drawing.Size(96, 19)
        Me.BCheckEditPasiva.StyleController = Me.BLayoutControl1
        Me.BCheckEditPasiva.TabIndex = 183
        '
        'BCheckEditAktiva
        '
        Me.BCheckEditAktiva.EnterIndex = 0
        Me.BCheckEditAktiva.EnterStop = False
        Me.BCheckEditAktiva.HodnotaAutomatickyPamatat = False
        Me.BCheckEditAktiva.Location = New System.Drawing.Point(12, 205)
        Me.BCheckEditAktiva.Name = "BCheckEditAktiva"
        Me.BCheckEditAktiva.Properties.Caption = "Aktíva"
        Me.BCheckEditAktiva.Size = New System.Drawing.Size(96, 19)
        Me.BCheckEditAktiva.StyleController = Me.BLayoutControl1
        Me.BCheckEditAktiva.TabIndex = 182
        '
        'BCheckEditLenCudziaMenaU
        '
        Me.BCheckEditLenCudziaMenaU.EnterIndex = 0
        Me.BCheckEditLenCudziaMenaU.EnterStop = False
        Me.BCheckEditLenCudziaMenaU.HodnotaAutomatickyPamatat = False
        Me.BCheckEditLenCudziaMenaU.Location = New System.Drawing.Point(12, 172)
        Me.BCheckEditLenCudziaMenaU.Name = "BCheckEditLenCudziaMenaU"
        Me.BCheckEditLenCudziaMenaU.Properties.Caption = "Len účty v cudzej mene"
        Me.BCheckEditLenCudziaMenaU.Size = New System.Drawing.Size(194, 19)
        Me.BCheckEditLenCudziaMenaU.StyleController = Me.BLayoutControl1
        Me.BCheckEditLenCudziaMenaU.TabIndex = 181
        '
        'BCheckEditLenZakazU
        '
        Me.BCheckEditLenZakazU.EnterIndex = 0
        Me.BCheckEditLenZakazU.EnterStop = False
        Me.BCheckEditLenZakazU.HodnotaAutomatickyPamatat = False
        Me.BCheckEditLenZakazU.Location = New System.Drawing.Point(12, 149)
        Me.BCheckEditLenZakazU.Name = "BCheckEditLenZakazU"
        Me.BCheckEditLenZakazU.Properties.Caption = "Len zákazkové účty"
        Me.BCheckEditLenZakazU.Size = New System.Drawing.Size(194, 19)
        Me.BCheckEditLenZakazU.StyleController = Me.BLayoutControl1
        Me.BCheckEditLenZakazU.TabIndex = 180
        '
        'BCheckEditLenSaldokontU
        '
        Me.BCheckEditLenSaldokontU.EnterIndex = 0
        Me.BCheckEditLenSaldokontU.EnterStop = False
        Me.BCheckEditLenSaldokontU.HodnotaAutomatickyPamatat = False
        Me.BCheckEditLenSaldokontU.Location = New System.Drawing.Point(12, 126)
        Me.BCheckEditLenSaldokontU.Name = "BCheckEditLenSaldokontU"
        Me.BCheckEditLenSaldokontU.Properties.Caption = "Len saldokontné účty"
        Me.BCheckEditLenSaldokontU.Size = New System.Drawing.Size(194, 19)
        Me.BCheckEditLenSaldokontU.StyleController = Me.BLayoutControl1
        Me.BCheckEditLenSaldokontU.TabIndex = 179
        '
        'BCheckEditLenX
        '
        Me.BCheckEditLenX.EnterIndex = 0
        Me.BCheckEditLenX.EnterStop = False
        Me.BCheckEditLenX.HodnotaAutomatickyPamatat = False
        Me.BCheckEditLenX.Location = New System.Drawing.Point(12, 103)
        Me.BCheckEditLenX.Name = "BCheckEditLenX"
        Me.BCheckEditLenX.Properties.Caption = "Len označené účty <X>"
        Me.BCheckEditLenX.Size = New System.Drawing.Size(194, 19)
        Me.BCheckEditLenX.StyleController = Me.BLayoutControl1
        Me.BCheckEditLenX.TabIndex = 171
        '
        'BTextEditNazUctu
        '
        Me.BTextEditNazUctu.EnterIndex = 0
        Me.BTextEditNazUctu.EnterStop = False
        Me.BTextEditNazUctu.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazUctu.Location = New System.Drawing.Point(216, 12)
        Me.BTextEditNazUctu.Name = "BTextEditNazUctu"
        Me.BTextEditNazUctu.NoUpAndDown = True
        Me.BTextEditNazUctu.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTextEditNazUctu.Properties.Appearance.Options.UseFont = True
        Me.BTextEditNazUctu.Properties.ReadOnly = True
        Me.BTextEditNazUctu.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazUctu.Size = New System.Drawing.Size(524, 20)
        Me.BTextEditNazUctu.StyleController = Me.BLayoutControl1
        Me.BTextEditNazUctu.TabIndex = 170
        Me.BTextEditNazUctu.TabStop = False
        '
        'BTextEditMinulyRok
        '
        Me.BTextEditMinulyRok.EnterIndex = 0
        Me.BTextEditMinulyRok.EnterStop = False
        Me.BTextEditMinulyRok.HodnotaAutomatickyPamatat = False
        Me.BTextEditMinulyRok.Location = New System.Drawing.Point(981, 12)
        Me.BTextEditMinulyRok.Name = "BTextEditMinulyRok"
        Me.BTextEditMinulyRok.NemenitDisabledColor = False
        Me.BTextEditMinulyRok.NezobrazovatKalkulacku = True
        Me.BTextEditMinulyRok.NezobrazovatNulu = False
        Me.BTextEditMinulyRok.Properties.ReadOnly = True
        Me.BTextEditMinulyRok.Size = New System.Drawing.Size(93, 20)
        Me.BTextEditMinulyRok.StyleController = Me.BLayoutControl1
        Me.BTextEditMinulyRok.TabIndex = 169
        Me.BTextEditMinulyRok.TabStop = False
        Me.BTextEditMinulyRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.Location = New System.Drawing.Point(12, 486)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.Size = New System.Drawing.Size(194, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        Me.BSimpleButton2.TabIndex = 168
        Me.BSimpleButton2.Text = "Tlač"
        '
        'BSimpleButtonPrepocet
        '
        Me.BSimpleButtonPrepocet.EnterIndex = 0
        Me.BSimpleButtonPrepocet.EnterMoveNextControl = False
        Me.BSimpleButtonPrepocet.EnterStop = False
        Me.BSimpleButtonPrepocet.Location = New System.Drawing.Point(12, 460)
        Me.BSimpleButtonPrepocet.Name = "BSimpleButtonPrepocet"
        Me.BSimpleButtonPrepocet.Size = New System.Drawing.Size(194, 22)
        Me.BSimpleButtonPrepocet.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPrepocet.TabIndex = 167
        Me.BSimpleButtonPrepocet.Text = "Prepočítať"
        '
        'BLookUpEditObdobie
        '
        Me.BLookUpEditObdobie.DajLenPrezeranie = False
        Me.BLookUpEditObdobie.EditValueObject = Nothing
        Me.BLookUpEditObdobie.EnterIndex = 0
        Me.BLookUpEditObdobie.EnterStop = False
        Me.BLookUpEditObdobie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditObdobie.Location = New System.Drawing.Point(87, 284)
        Me.BLookUpEditObdobie.Name = "BLookUpEditObdobie"
        Me.BLookUpEditObdobie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdobie.NoUpAndDown = True
        Me.BLookUpEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditObdobie.Size = New System.Drawing.Size(119, 20)
        Me.BLookUpEditObdobie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObdobie.TabIndex = 16
        Me.BLookUpEditObdobie.VypniTriBodkyTlacitka = False
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(210, 46)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(864, 462)
        Me.GridControl1.TabIndex = 15
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn7, Me.GridColumn4, Me.GridColumn6, Me.GridColumn5})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.SummariesIgnoreNullValues = True
        Me.GridView1.OptionsFilter.AllowColumnMRUFilterList = False
        Me.GridView1.OptionsFilter.AllowFilterEditor = False
        Me.GridView1.OptionsFilter.AllowFilterIncrementalSearch = False
        Me.GridView1.OptionsFilter.AllowMRUFilterList = False
        Me.GridView1.OptionsFilter.AllowMultiSelectInCheckedFilterPopup = False
        Me.GridView1.OptionsFilter.FilterEditorUseMenuForOperandsAndOperators = False
        Me.GridView1.OptionsFilter.ShowAllTableValuesInCheckedFilterPopup = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridView1.OptionsView.ShowGroupedColumns = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 20
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = COLUMN_0_NAME
        Me.GridColumn8.FieldName = COLUMN_0_NAME
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn8.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn8.OptionsFilter.AllowFilter = False
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumn1.AppearanceHeader.Options.UseFont = True
        Me.GridColumn1.FieldName = COLUMN_1_NAME
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowMove = False
        Me.GridColumn1.OptionsColumn.AllowSize = False
        Me.GridColumn1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn1.OptionsFilter.AllowFilter = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 156
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn2.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumn2.AppearanceHeader.Options.UseFont = True
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn2.Caption = "MÁ DAŤ"
        Me.GridColumn2.FieldName = COLUMN_2_NAME
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowMove = False
        Me.GridColumn2.OptionsColumn.AllowSize = False
        Me.GridColumn2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn2.OptionsFilter.AllowFilter = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 130
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn3.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumn3.AppearanceHeader.Options.UseFont = True
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn3.Caption = "DAL"
        Me.GridColumn3.FieldName = COLUMN_3_NAME
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowMove = False
        Me.GridColumn3.OptionsColumn.AllowSize = False
        Me.GridColumn3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn3.OptionsColumn.FixedWidth = True
        Me.GridColumn3.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn3.OptionsFilter.AllowFilter = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 130
        '
        'GridColumn7
        '
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.OptionsColumn.AllowMove = False
        Me.GridColumn7.OptionsColumn.AllowSize = False
        Me.GridColumn7.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn7.OptionsColumn.FixedWidth = True
        Me.GridColumn7.OptionsColumn.ShowCaption = False
        Me.GridColumn7.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn7.OptionsFilter.AllowFilter = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 3
        Me.GridColumn7.Width = 20
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn4.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumn4.AppearanceHeader.Options.UseFont = True
        Me.GridColumn4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn4.Caption = "ROZDIEL"
        Me.GridColumn4.FieldName = COLUMN_4_NAME
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowMove = False
        Me.GridColumn4.OptionsColumn.AllowSize = False
        Me.GridColumn4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn4.OptionsColumn.FixedWidth = True
        Me.GridColumn4.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn4.OptionsFilter.AllowFilter = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 4
        Me.GridColumn4.Width = 130
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn6.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumn6.AppearanceHeader.Options.UseFont = True
        Me.GridColumn6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn6.Caption = "ZOSTATOK"
        Me.GridColumn6.FieldName = COLUMN_5_NAME
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowMove = False
        Me.GridColumn6.OptionsColumn.AllowSize = False
        Me.GridColumn6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn6.OptionsColumn.FixedWidth = True
        Me.GridColumn6.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn6.OptionsFilter.AllowFilter = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 130
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = " "
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn5.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn5.OptionsFilter.AllowFilter = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 6
        Me.GridColumn5.Width = 168
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterMoveNextControl = True
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcHS.Location = New System.Drawing.Point(39, 46)
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcHS.Properties.NullText = "-"
        Me.BLookUpEditXpcHS.Size = New System.Drawing.Size(77, 20)
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.TabIndex = 9
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = True
        '
        'BCheckEditNiePodsuvahU
        '
        Me.BCheckEditNiePodsuvahU.EnterIndex = 0
        Me.BCheckEditNiePodsuvahU.EnterStop = False
        Me.BCheckEditNiePodsuvahU.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNiePodsuvahU.Location = New System.Drawing.Point(12, 251)
        Me.BCheckEditNiePodsuvahU.Name = "BCheckEditNiePodsuvahU"
        Me.BCheckEditNiePodsuvahU.Properties.Caption = "Nie podsúvahové účty"
        Me.BCheckEditNiePodsuvahU.Size = New System.Drawing.Size(194, 19)
        Me.BCheckEditNiePodsuvahU.StyleController = Me.BLayoutControl1
        Me.BCheckEditNiePodsuvahU.TabIndex = 179
        '
        'BComboBoxEditObdoOd
        '
        Me.BComboBoxEditObdoOd.DajLenPrezeranie = False
        Me.BComboBoxEditObdoOd.EditValueObject = Nothing
        Me.BComboBoxEditObdoOd.EnterIndex = 0
        Me.BComboBoxEditObdoOd.EnterStop = False
        Me.BComboBoxEditObdoOd.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditObdoOd.Location = New System.Drawing.Point(12, 328)
        Me.BComboBoxEditObdoOd.Name = "BComboBoxEditObdoOd"
        Me.BComboBoxEditObdoOd.NoCriteriaAutoHodnota = False
        Me.BComboBoxEditObdoOd.NoUpAndDown = True
        Me.BComboBoxEditObdoOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditObdoOd.Size = New System.Drawing.Size(56, 20)
        Me.BComboBoxEditObdoOd.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditObdoOd.TabIndex = 10
        Me.BComboBoxEditObdoOd.VypniTriBodkyTlacitka = False
        '
        'BComboBoxEditObdoDO
        '
        Me.BComboBoxEditObdoDO.DajLenPrezeranie = False
        Me.BComboBoxEditObdoDO.EditValueObject = Nothing
        Me.BComboBoxEditObdoDO.EnterIndex = 0
        Me.BComboBoxEditObdoDO.EnterStop = False
        Me.BComboBoxEditObdoDO.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditObdoDO.Location = New System.Drawing.Point(81, 328)
        Me.BComboBoxEditObdoDO.Name = "BComboBoxEditObdoDO"
        Me.BComboBoxEditObdoDO.NoCriteriaAutoHodnota = False
        Me.BComboBoxEditObdoDO.NoUpAndDown = True
        Me.BComboBoxEditObdoDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditObdoDO.Size = New System.Drawing.Size(56, 20)
        Me.BComboBoxEditObdoDO.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditObdoDO.TabIndex = 10
        Me.BComboBoxEditObdoDO.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupTable, Me.LayoutControlGroupFilter})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1086, 564)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupTable
        '
        Me.LayoutControlGroupTable.GroupBordersVisible = False
        Me.LayoutControlGroupTable.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem7, Me.EmptySpaceItem5, Me.LayoutControlItem8, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem21, Me.LayoutControlItem20, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.EmptySpaceItem10, Me.EmptySpaceItem14, Me.EmptySpaceItem15, Me.LayoutControlItem27, Me.EmptySpaceItem22, Me.LayoutControlItemVyberObdobia, Me.LayoutControlItem30, Me.LayoutControlItemObdobie1, Me.LayoutControlItemObdobie2, Me.SimpleLabelItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem24})
        Me.LayoutControlGroupTable.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlGroupTable.Name = "LayoutControlGroupTable"
        Me.LayoutControlGroupTable.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupTable.Size = New System.Drawing.Size(1066, 520)
        Me.LayoutControlGroupTable.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(198, 10)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(868, 466)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonPrepocet
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 424)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsPrint.AllowPrint = False
        Me.LayoutControlItem3.Size = New System.Drawing.Size(198, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButton2
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 450)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsPrint.AllowPrint = False
        Me.LayoutControlItem4.Size = New System.Drawing.Size(198, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXpcHS
        Me.LayoutControlItem7.CustomizationFormText = "Sklad"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 10)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(108, 24)
        Me.LayoutControlItem7.Text = "HS"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(22, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(178, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditLenX
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 67)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(198, 23)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCheckEditLenSaldokontU
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(198, 23)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCheckEditLenZakazU
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 113)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(198, 23)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckEditLenCudziaMenaU
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 136)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(198, 23)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCheckEditAktiva
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 169)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(100, 23)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCheckEditNaklady
        Me.LayoutControlItem21.Location = New System.Drawing.Point(100, 169)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(98, 23)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCheckEditPasiva
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(100, 23)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BCheckEditVynosy
        Me.LayoutControlItem22.Location = New System.Drawing.Point(100, 192)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(98, 23)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BCheckEditNiePodsuvahU
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 215)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(198, 23)
        Me.LayoutControlItem23.Text = "LayoutControlItem16"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 159)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(198, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 322)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(198, 102)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 34)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(198, 10)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BCheckEditBezHS
        Me.LayoutControlItem27.Location = New System.Drawing.Point(108, 10)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(70, 24)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.AllowHotTrack = False
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(0, 476)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(1066, 44)
        Me.EmptySpaceItem22.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemVyberObdobia
        '
        Me.LayoutControlItemVyberObdobia.Control = Me.BLookUpEditObdobie
        Me.LayoutControlItemVyberObdobia.Location = New System.Drawing.Point(0, 248)
        Me.LayoutControlItemVyberObdobia.Name = "LayoutControlItemVyberObdobia"
        Me.LayoutControlItemVyberObdobia.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItemVyberObdobia.Text = "Výber roku"
        Me.LayoutControlItemVyberObdobia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemVyberObdobia.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItemVyberObdobia.TextToControlDistance = 5
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BTextEditRokObdo
        Me.LayoutControlItem30.Location = New System.Drawing.Point(129, 292)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(69, 30)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(69, 30)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(69, 30)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "/"
        Me.LayoutControlItem30.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(4, 13)
        Me.LayoutControlItem30.TextToControlDistance = 5
        '
        'LayoutControlItemObdobie1
        '
        Me.LayoutControlItemObdobie1.Control = Me.BComboBoxEditObdoOd
        Me.LayoutControlItemObdobie1.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobie1.Location = New System.Drawing.Point(0, 292)
        Me.LayoutControlItemObdobie1.MaxSize = New System.Drawing.Size(60, 30)
        Me.LayoutControlItemObdobie1.MinSize = New System.Drawing.Size(60, 30)
        Me.LayoutControlItemObdobie1.Name = "LayoutControlItemObdobie1"
        Me.LayoutControlItemObdobie1.Size = New System.Drawing.Size(60, 30)
        Me.LayoutControlItemObdobie1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemObdobie1.Text = "Obdobie"
        Me.LayoutControlItemObdobie1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemObdobie1.TextVisible = False
        '
        'LayoutControlItemObdobie2
        '
        Me.LayoutControlItemObdobie2.Control = Me.BComboBoxEditObdoDO
        Me.LayoutControlItemObdobie2.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobie2.Location = New System.Drawing.Point(60, 292)
        Me.LayoutControlItemObdobie2.MaxSize = New System.Drawing.Size(69, 30)
        Me.LayoutControlItemObdobie2.MinSize = New System.Drawing.Size(69, 30)
        Me.LayoutControlItemObdobie2.Name = "LayoutControlItemObdobie2"
        Me.LayoutControlItemObdobie2.Size = New System.Drawing.Size(69, 30)
        Me.LayoutControlItemObdobie2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemObdobie2.Text = "-"
        Me.LayoutControlItemObdobie2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemObdobie2.TextSize = New System.Drawing.Size(4, 13)
        Me.LayoutControlItemObdobie2.TextToControlDistance = 5
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 272)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(198, 20)
        Me.SimpleLabelItem1.Text = "Výber obdobia"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(69, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 238)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(198, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1066, 10)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCheckEditMaDatU
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(198, 23)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlGroupFilter
        '
        Me.LayoutControlGroupFilter.GroupBordersVisible = False
        Me.LayoutControlGroupFilter.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem5, Me.EmptySpaceItem3, Me.LayoutControlItem34, Me.LayoutControlItem6})
        Me.LayoutControlGroupFilter.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupFilter.Name = "LayoutControlGroupFilter"
        Me.LayoutControlGroupFilter.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupFilter.Size = New System.Drawing.Size(1066, 24)
        Me.LayoutControlGroupFilter.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditMinulyRok
        Me.LayoutControlItem2.Location = New System.Drawing.Point(916, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(150, 24)
        Me.LayoutControlItem2.Text = "Minulý rok"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(48, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditNazUctu
        Me.LayoutControlItem5.Location = New System.Drawing.Point(204, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(528, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(856, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(60, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BButtonEditEx1
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(204, 24)
        Me.LayoutControlItem34.Text = "Účet"
        Me.LayoutControlItem34.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(22, 13)
        Me.LayoutControlItem34.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditPocOkam
        Me.LayoutControlItem6.Location = New System.Drawing.Point(732, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.OptionsPrint.AllowPrint = False
        Me.LayoutControlItem6.Size = New System.Drawing.Size(124, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'uPanelHlKnihaPrehladZaObd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelHlKnihaPrehladZaObd"
        Me.Size = New System.Drawing.Size(1086, 564)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditPocOkam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditEx1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRokObdo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditBezHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMaDatU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVynosy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNaklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPasiva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktiva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLenCudziaMenaU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLenZakazU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLenSaldokontU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLenX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazUctu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMinulyRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNiePodsuvahU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditObdoOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditObdoDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyberObdobia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
