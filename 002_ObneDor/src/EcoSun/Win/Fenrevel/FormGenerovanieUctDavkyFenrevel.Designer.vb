Namespace EcoSun.Win.Fenrevel
Partial Class FormGenerovanieUctDavkyFenrevel
    Inherits ObneDor.Fw.Win.bXtraFormParam

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGenerovanieUctDavkyFenrevel))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditFaHromadne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditUkoloveListkyZNV = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditUkoloveListkyNNV = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFV = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFD = New ObneDor.Fw.Win.bCheckEdit()
        Me.BRadioGroupFA = New ObneDor.Fw.Win.bRadioGroup()
        Me.BRadioGroupRozsah = New ObneDor.Fw.Win.bRadioGroup()
        Me.BSimpleButtonPredkont = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.bLookUpEditObdobie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSimpleButtonKontrola = New ObneDor.Fw.Win.bSimpleButton()
        Me.BRadioGroupDPH = New ObneDor.Fw.Win.bRadioGroup()
        Me.BLookUpEditObdDph = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditRokDph = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BRadioGroupZaokRozdiely = New ObneDor.Fw.Win.bRadioGroup()
        Me.BLookUpEditRozdUcetVyst = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditRozdUcetPrij = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditPDFV = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPDFD = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOprPolFA = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditHromDokl = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditUhrFV = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditUhrFD = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZalohy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPreddavky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVE = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVI = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPE = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPI = New ObneDor.Fw.Win.bCheckEdit()
        Me.BRadioGroupSklad = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckEditRozdielSklad = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutControlGroupDokl1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemObdobie1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemObdobie2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpZaokruhlenie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObdobie3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObdobie4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator4 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.laySkladUctovanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layUkoloveListky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layFaHromadne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupDokl = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDateOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDateDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.lblPomlckaDatumy = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layTypDokladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layDatumHromadny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditFaHromadne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUkoloveListkyZNV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUkoloveListkyNNV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupRozsah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditRokDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupZaokRozdiely.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditRozdUcetVyst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditRozdUcetPrij.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPDFV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPDFD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOprPolFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditHromDokl.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditHromDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUhrFV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUhrFD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZalohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPreddavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozdielSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupDokl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpZaokruhlenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySkladUctovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUkoloveListky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layFaHromadne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupDokl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPomlckaDatumy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumHromadny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFaHromadne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUkoloveListkyZNV)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUkoloveListkyNNV)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFV)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFD)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupFA)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupRozsah)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPredkont)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.bLookUpEditObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKontrola)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupDPH)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdDph)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditRokDph)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupZaokRozdiely)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditRozdUcetVyst)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditRozdUcetPrij)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPDFV)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPDFD)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOprPolFA)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditHromDokl)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUhrFV)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUhrFD)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZalohy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPreddavky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVE)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVI)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPE)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPI)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupSklad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozdielSklad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupDokl1, Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(851, 356, 298, 395))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(693, 533)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditFaHromadne
        '
        Me.BCheckEditFaHromadne.EnterIndex = 0
        Me.BCheckEditFaHromadne.EnterStop = False
        Me.BCheckEditFaHromadne.HodnotaAutomatickyPamatat = True
        Me.BCheckEditFaHromadne.Location = New System.Drawing.Point(225, 42)
        Me.BCheckEditFaHromadne.Name = "BCheckEditFaHromadne"
        Me.BCheckEditFaHromadne.Properties.Caption = "Hromadné"
        Me.BCheckEditFaHromadne.Size = New System.Drawing.Size(105, 19)
        Me.BCheckEditFaHromadne.StyleController = Me.BLayoutControl1
        Me.BCheckEditFaHromadne.TabIndex = 24
        '
        'BCheckEditUkoloveListkyZNV
        '
        Me.BCheckEditUkoloveListkyZNV.EnterIndex = 0
        Me.BCheckEditUkoloveListkyZNV.EnterStop = False
        Me.BCheckEditUkoloveListkyZNV.HodnotaAutomatickyPamatat = True
        Me.BCheckEditUkoloveListkyZNV.Location = New System.Drawing.Point(334, 283)
        Me.BCheckEditUkoloveListkyZNV.Name = "BCheckEditUkoloveListkyZNV"
        Me.BCheckEditUkoloveListkyZNV.Properties.Caption = "Úkolové lístky (zníženie NV)"
        Me.BCheckEditUkoloveListkyZNV.Size = New System.Drawing.Size(335, 19)
        Me.BCheckEditUkoloveListkyZNV.StyleController = Me.BLayoutControl1
        Me.BCheckEditUkoloveListkyZNV.TabIndex = 23
        '
        'BCheckEditUkoloveListkyNNV
        '
        Me.BCheckEditUkoloveListkyNNV.EnterIndex = 0
        Me.BCheckEditUkoloveListkyNNV.EnterStop = False
        Me.BCheckEditUkoloveListkyNNV.HodnotaAutomatickyPamatat = True
        Me.BCheckEditUkoloveListkyNNV.Location = New System.Drawing.Point(24, 283)
        Me.BCheckEditUkoloveListkyNNV.Name = "BCheckEditUkoloveListkyNNV"
        Me.BCheckEditUkoloveListkyNNV.Properties.Caption = "Úkolové lístky (navýšenie NV)"
        Me.BCheckEditUkoloveListkyNNV.Size = New System.Drawing.Size(306, 19)
        Me.BCheckEditUkoloveListkyNNV.StyleController = Me.BLayoutControl1
        Me.BCheckEditUkoloveListkyNNV.TabIndex = 22
        '
        'BCheckEditFV
        '
        Me.BCheckEditFV.EnterIndex = 0
        Me.BCheckEditFV.EnterStop = False
        Me.BCheckEditFV.HodnotaAutomatickyPamatat = True
        Me.BCheckEditFV.Location = New System.Drawing.Point(24, 42)
        Me.BCheckEditFV.Name = "BCheckEditFV"
        Me.BCheckEditFV.Properties.Caption = "Vystavené faktúry"
        Me.BCheckEditFV.Size = New System.Drawing.Size(197, 19)
        Me.BCheckEditFV.StyleController = Me.BLayoutControl1
        Me.BCheckEditFV.TabIndex = 21
        '
        'BCheckEditFD
        '
        Me.BCheckEditFD.EnterIndex = 0
        Me.BCheckEditFD.EnterStop = False
        Me.BCheckEditFD.HodnotaAutomatickyPamatat = True
        Me.BCheckEditFD.Location = New System.Drawing.Point(24, 65)
        Me.BCheckEditFD.Name = "BCheckEditFD"
        Me.BCheckEditFD.Properties.Caption = "Prijaté faktúry"
        Me.BCheckEditFD.Size = New System.Drawing.Size(306, 19)
        Me.BCheckEditFD.StyleController = Me.BLayoutControl1
        Me.BCheckEditFD.TabIndex = 20
        '
        'BRadioGroupFA
        '
        Me.BRadioGroupFA.Enabled = False
        Me.BRadioGroupFA.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupFA.Location = New System.Drawing.Point(509, 342)
        Me.BRadioGroupFA.Name = "BRadioGroupFA"
        Me.BRadioGroupFA.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupFA.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupFA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupFA.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Položkovitý účt.doklad"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Hromadný účt.doklad")})
        Me.BRadioGroupFA.Size = New System.Drawing.Size(172, 132)
        Me.BRadioGroupFA.StyleController = Me.BLayoutControl1
        Me.BRadioGroupFA.TabIndex = 19
        '
        'BRadioGroupRozsah
        '
        Me.BRadioGroupRozsah.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupRozsah.Location = New System.Drawing.Point(15, 363)
        Me.BRadioGroupRozsah.Name = "BRadioGroupRozsah"
        Me.BRadioGroupRozsah.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupRozsah.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupRozsah.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupRozsah.Properties.Columns = 1
        Me.BRadioGroupRozsah.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Za obdobie"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Označené doklady X"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "V rozsahu dátumov")})
        Me.BRadioGroupRozsah.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.BRadioGroupRozsah.Size = New System.Drawing.Size(136, 84)
        Me.BRadioGroupRozsah.StyleController = Me.BLayoutControl1
        Me.BRadioGroupRozsah.TabIndex = 18
        '
        'BSimpleButtonPredkont
        '
        Me.BSimpleButtonPredkont.EnterIndex = 0
        Me.BSimpleButtonPredkont.EnterMoveNextControl = False
        Me.BSimpleButtonPredkont.EnterStop = False
        Me.BSimpleButtonPredkont.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.apply_16x16
        Me.BSimpleButtonPredkont.Location = New System.Drawing.Point(294, 493)
        Me.BSimpleButtonPredkont.Name = "BSimpleButtonPredkont"
        Me.BSimpleButtonPredkont.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPredkont.Size = New System.Drawing.Size(101, 28)
        Me.BSimpleButtonPredkont.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPredkont.TabIndex = 6
        Me.BSimpleButtonPredkont.Text = "Generovať"
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.CausesValidation = False
        Me.BSimpleButtonKoniec.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.cancel_16x16
        Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(399, 493)
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(101, 28)
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKoniec.TabIndex = 7
        Me.BSimpleButtonKoniec.Text = "Koniec"
        '
        'BDateEditOd
        '
        Me.BDateEditOd.CausesValidation = False
        Me.BDateEditOd.EditValue = New Date(2016, 1, 19, 14, 25, 52, 0)
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditOd.Location = New System.Drawing.Point(155, 421)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(85, 20)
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
        Me.BDateEditDo.Location = New System.Drawing.Point(260, 421)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(80, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDo.TabIndex = 4
        '
        'bLookUpEditObdobie
        '
        Me.bLookUpEditObdobie.DajLenPrezeranie = False
        Me.bLookUpEditObdobie.EditValueObject = Nothing
        Me.bLookUpEditObdobie.EnterIndex = 0
        Me.bLookUpEditObdobie.EnterStop = False
        Me.bLookUpEditObdobie.HodnotaAutomatickyPamatat = True
        Me.bLookUpEditObdobie.Location = New System.Drawing.Point(155, 373)
        Me.bLookUpEditObdobie.Name = "bLookUpEditObdobie"
        Me.bLookUpEditObdobie.NoCriteriaAutoHodnota = False
        Me.bLookUpEditObdobie.NoUpAndDown = True
        Me.bLookUpEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bLookUpEditObdobie.Size = New System.Drawing.Size(54, 20)
        Me.bLookUpEditObdobie.StyleController = Me.BLayoutControl1
        Me.bLookUpEditObdobie.TabIndex = 10
        Me.bLookUpEditObdobie.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonKontrola
        '
        Me.BSimpleButtonKontrola.EnterIndex = 0
        Me.BSimpleButtonKontrola.EnterMoveNextControl = False
        Me.BSimpleButtonKontrola.EnterStop = False
        Me.BSimpleButtonKontrola.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonKontrola.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonKontrola.Location = New System.Drawing.Point(189, 493)
        Me.BSimpleButtonKontrola.Name = "BSimpleButtonKontrola"
        Me.BSimpleButtonKontrola.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKontrola.Size = New System.Drawing.Size(101, 28)
        Me.BSimpleButtonKontrola.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKontrola.TabIndex = 6
        Me.BSimpleButtonKontrola.Text = "Kontrola"
        '
        'BRadioGroupDPH
        '
        Me.BRadioGroupDPH.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupDPH.Location = New System.Drawing.Point(380, 372)
        Me.BRadioGroupDPH.Name = "BRadioGroupDPH"
        Me.BRadioGroupDPH.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupDPH.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupDPH.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupDPH.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Zaradené v období"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Označené doklady X")})
        Me.BRadioGroupDPH.Size = New System.Drawing.Size(131, 65)
        Me.BRadioGroupDPH.StyleController = Me.BLayoutControl1
        Me.BRadioGroupDPH.TabIndex = 18
        '
        'BLookUpEditObdDph
        '
        Me.BLookUpEditObdDph.DajLenPrezeranie = False
        Me.BLookUpEditObdDph.EditValueObject = Nothing
        Me.BLookUpEditObdDph.EnterIndex = 0
        Me.BLookUpEditObdDph.EnterStop = False
        Me.BLookUpEditObdDph.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditObdDph.Location = New System.Drawing.Point(515, 385)
        Me.BLookUpEditObdDph.Name = "BLookUpEditObdDph"
        Me.BLookUpEditObdDph.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdDph.NoUpAndDown = True
        Me.BLookUpEditObdDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditObdDph.Size = New System.Drawing.Size(56, 20)
        Me.BLookUpEditObdDph.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObdDph.TabIndex = 10
        Me.BLookUpEditObdDph.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditRokDph
        '
        Me.BLookUpEditRokDph.DajLenPrezeranie = False
        Me.BLookUpEditRokDph.EditValueObject = Nothing
        Me.BLookUpEditRokDph.EnterIndex = 0
        Me.BLookUpEditRokDph.EnterStop = False
        Me.BLookUpEditRokDph.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditRokDph.Location = New System.Drawing.Point(575, 385)
        Me.BLookUpEditRokDph.Name = "BLookUpEditRokDph"
        Me.BLookUpEditRokDph.NoCriteriaAutoHodnota = False
        Me.BLookUpEditRokDph.NoUpAndDown = True
        Me.BLookUpEditRokDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditRokDph.Size = New System.Drawing.Size(70, 20)
        Me.BLookUpEditRokDph.StyleController = Me.BLayoutControl1
        Me.BLookUpEditRokDph.TabIndex = 10
        Me.BLookUpEditRokDph.VypniTriBodkyTlacitka = False
        '
        'BRadioGroupZaokRozdiely
        '
        Me.BRadioGroupZaokRozdiely.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupZaokRozdiely.Location = New System.Drawing.Point(337, 63)
        Me.BRadioGroupZaokRozdiely.Name = "BRadioGroupZaokRozdiely"
        Me.BRadioGroupZaokRozdiely.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupZaokRozdiely.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupZaokRozdiely.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupZaokRozdiely.Properties.Columns = 1
        Me.BRadioGroupZaokRozdiely.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Automatické"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Na účet")})
        Me.BRadioGroupZaokRozdiely.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.BRadioGroupZaokRozdiely.Size = New System.Drawing.Size(104, 44)
        Me.BRadioGroupZaokRozdiely.StyleController = Me.BLayoutControl1
        Me.BRadioGroupZaokRozdiely.TabIndex = 19
        '
        'BLookUpEditRozdUcetVyst
        '
        Me.BLookUpEditRozdUcetVyst.DajLenPrezeranie = False
        Me.BLookUpEditRozdUcetVyst.EditValueObject = Nothing
        Me.BLookUpEditRozdUcetVyst.EnterIndex = 0
        Me.BLookUpEditRozdUcetVyst.EnterStop = False
        Me.BLookUpEditRozdUcetVyst.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditRozdUcetVyst.Location = New System.Drawing.Point(501, 63)
        Me.BLookUpEditRozdUcetVyst.Name = "BLookUpEditRozdUcetVyst"
        Me.BLookUpEditRozdUcetVyst.NoCriteriaAutoHodnota = False
        Me.BLookUpEditRozdUcetVyst.NoUpAndDown = True
        Me.BLookUpEditRozdUcetVyst.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditRozdUcetVyst.Size = New System.Drawing.Size(97, 20)
        Me.BLookUpEditRozdUcetVyst.StyleController = Me.BLayoutControl1
        Me.BLookUpEditRozdUcetVyst.TabIndex = 10
        Me.BLookUpEditRozdUcetVyst.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditRozdUcetPrij
        '
        Me.BLookUpEditRozdUcetPrij.DajLenPrezeranie = False
        Me.BLookUpEditRozdUcetPrij.EditValueObject = Nothing
        Me.BLookUpEditRozdUcetPrij.EnterIndex = 0
        Me.BLookUpEditRozdUcetPrij.EnterStop = False
        Me.BLookUpEditRozdUcetPrij.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditRozdUcetPrij.Location = New System.Drawing.Point(501, 87)
        Me.BLookUpEditRozdUcetPrij.Name = "BLookUpEditRozdUcetPrij"
        Me.BLookUpEditRozdUcetPrij.NoCriteriaAutoHodnota = False
        Me.BLookUpEditRozdUcetPrij.NoUpAndDown = True
        Me.BLookUpEditRozdUcetPrij.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditRozdUcetPrij.Size = New System.Drawing.Size(97, 20)
        Me.BLookUpEditRozdUcetPrij.StyleController = Me.BLayoutControl1
        Me.BLookUpEditRozdUcetPrij.TabIndex = 10
        Me.BLookUpEditRozdUcetPrij.VypniTriBodkyTlacitka = False
        '
        'BCheckEditPDFV
        '
        Me.BCheckEditPDFV.EnterIndex = 0
        Me.BCheckEditPDFV.EnterStop = False
        Me.BCheckEditPDFV.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPDFV.Location = New System.Drawing.Point(24, 116)
        Me.BCheckEditPDFV.Name = "BCheckEditPDFV"
        Me.BCheckEditPDFV.Properties.Caption = "Vystavené preddavkové faktúry"
        Me.BCheckEditPDFV.Size = New System.Drawing.Size(306, 19)
        Me.BCheckEditPDFV.StyleController = Me.BLayoutControl1
        Me.BCheckEditPDFV.TabIndex = 21
        '
        'BCheckEditPDFD
        '
        Me.BCheckEditPDFD.EnterIndex = 0
        Me.BCheckEditPDFD.EnterStop = False
        Me.BCheckEditPDFD.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPDFD.Location = New System.Drawing.Point(334, 116)
        Me.BCheckEditPDFD.Name = "BCheckEditPDFD"
        Me.BCheckEditPDFD.Properties.Caption = "Prijaté preddavkové faktúry"
        Me.BCheckEditPDFD.Size = New System.Drawing.Size(335, 19)
        Me.BCheckEditPDFD.StyleController = Me.BLayoutControl1
        Me.BCheckEditPDFD.TabIndex = 21
        '
        'BCheckEditOprPolFA
        '
        Me.BCheckEditOprPolFA.EnterIndex = 0
        Me.BCheckEditOprPolFA.EnterStop = False
        Me.BCheckEditOprPolFA.HodnotaAutomatickyPamatat = True
        Me.BCheckEditOprPolFA.Location = New System.Drawing.Point(24, 88)
        Me.BCheckEditOprPolFA.Name = "BCheckEditOprPolFA"
        Me.BCheckEditOprPolFA.Properties.Caption = "Opravné položky k faktúram"
        Me.BCheckEditOprPolFA.Size = New System.Drawing.Size(306, 19)
        Me.BCheckEditOprPolFA.StyleController = Me.BLayoutControl1
        Me.BCheckEditOprPolFA.TabIndex = 21
        '
        'BDateEditHromDokl
        '
        Me.BDateEditHromDokl.CausesValidation = False
        Me.BDateEditHromDokl.EditValue = New Date(2016, 1, 19, 14, 25, 52, 0)
        Me.BDateEditHromDokl.EnterIndex = 0
        Me.BDateEditHromDokl.EnterStop = False
        Me.BDateEditHromDokl.HodnotaAutomatickyPamatat = True
        Me.BDateEditHromDokl.Location = New System.Drawing.Point(171, 318)
        Me.BDateEditHromDokl.Name = "BDateEditHromDokl"
        Me.BDateEditHromDokl.NoUpAndDown = True
        Me.BDateEditHromDokl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditHromDokl.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditHromDokl.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditHromDokl.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditHromDokl.Size = New System.Drawing.Size(85, 20)
        Me.BDateEditHromDokl.StyleController = Me.BLayoutControl1
        Me.BDateEditHromDokl.TabIndex = 4
        '
        'BCheckEditUhrFV
        '
        Me.BCheckEditUhrFV.EnterIndex = 0
        Me.BCheckEditUhrFV.EnterStop = False
        Me.BCheckEditUhrFV.HodnotaAutomatickyPamatat = True
        Me.BCheckEditUhrFV.Location = New System.Drawing.Point(24, 141)
        Me.BCheckEditUhrFV.Name = "BCheckEditUhrFV"
        Me.BCheckEditUhrFV.Properties.Caption = "Úhrady vystavených faktúr"
        Me.BCheckEditUhrFV.Size = New System.Drawing.Size(306, 19)
        Me.BCheckEditUhrFV.StyleController = Me.BLayoutControl1
        Me.BCheckEditUhrFV.TabIndex = 21
        '
        'BCheckEditUhrFD
        '
        Me.BCheckEditUhrFD.EnterIndex = 0
        Me.BCheckEditUhrFD.EnterStop = False
        Me.BCheckEditUhrFD.HodnotaAutomatickyPamatat = True
        Me.BCheckEditUhrFD.Location = New System.Drawing.Point(334, 141)
        Me.BCheckEditUhrFD.Name = "BCheckEditUhrFD"
        Me.BCheckEditUhrFD.Properties.Caption = "Úhrady prijatých faktúr"
        Me.BCheckEditUhrFD.Size = New System.Drawing.Size(335, 19)
        Me.BCheckEditUhrFD.StyleController = Me.BLayoutControl1
        Me.BCheckEditUhrFD.TabIndex = 21
        '
        'BCheckEditZalohy
        '
        Me.BCheckEditZalohy.EnterIndex = 0
        Me.BCheckEditZalohy.EnterStop = False
        Me.BCheckEditZalohy.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZalohy.Location = New System.Drawing.Point(24, 189)
        Me.BCheckEditZalohy.Name = "BCheckEditZalohy"
        Me.BCheckEditZalohy.Properties.Caption = "Úhrady vystavených predfaktúr (prijaté zálohy)"
        Me.BCheckEditZalohy.Size = New System.Drawing.Size(306, 19)
        Me.BCheckEditZalohy.StyleController = Me.BLayoutControl1
        Me.BCheckEditZalohy.TabIndex = 21
        '
        'BCheckEditPreddavky
        '
        Me.BCheckEditPreddavky.EnterIndex = 0
        Me.BCheckEditPreddavky.EnterStop = False
        Me.BCheckEditPreddavky.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPreddavky.Location = New System.Drawing.Point(334, 189)
        Me.BCheckEditPreddavky.Name = "BCheckEditPreddavky"
        Me.BCheckEditPreddavky.Properties.Caption = "Úhrady prijatých predfaktúr (poskytnuté preddavky)"
        Me.BCheckEditPreddavky.Size = New System.Drawing.Size(335, 19)
        Me.BCheckEditPreddavky.StyleController = Me.BLayoutControl1
        Me.BCheckEditPreddavky.TabIndex = 21
        '
        'BCheckEditVE
        '
        Me.BCheckEditVE.EnterIndex = 0
        Me.BCheckEditVE.EnterStop = False
        Me.BCheckEditVE.HodnotaAutomatickyPamatat = True
        Me.BCheckEditVE.Location = New System.Drawing.Point(24, 214)
        Me.BCheckEditVE.Name = "BCheckEditVE"
        Me.BCheckEditVE.Properties.Caption = "Výdaj zo skladu externý"
        Me.BCheckEditVE.Size = New System.Drawing.Size(306, 19)
        Me.BCheckEditVE.StyleController = Me.BLayoutControl1
        Me.BCheckEditVE.TabIndex = 21
        '
        'BCheckEditVI
        '
        Me.BCheckEditVI.EnterIndex = 0
        Me.BCheckEditVI.EnterStop = False
        Me.BCheckEditVI.HodnotaAutomatickyPamatat = True
        Me.BCheckEditVI.Location = New System.Drawing.Point(334, 214)
        Me.BCheckEditVI.Name = "BCheckEditVI"
        Me.BCheckEditVI.Properties.Caption = "Výdaj zo skladu interný"
        Me.BCheckEditVI.Size = New System.Drawing.Size(155, 19)
        Me.BCheckEditVI.StyleController = Me.BLayoutControl1
        Me.BCheckEditVI.TabIndex = 21
        '
        'BCheckEditPE
        '
        Me.BCheckEditPE.EnterIndex = 0
        Me.BCheckEditPE.EnterStop = False
        Me.BCheckEditPE.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPE.Location = New System.Drawing.Point(24, 237)
        Me.BCheckEditPE.Name = "BCheckEditPE"
        Me.BCheckEditPE.Properties.Caption = "Príjem na sklad externý"
        Me.BCheckEditPE.Size = New System.Drawing.Size(306, 19)
        Me.BCheckEditPE.StyleController = Me.BLayoutControl1
        Me.BCheckEditPE.TabIndex = 21
        '
        'BCheckEditPI
        '
        Me.BCheckEditPI.EnterIndex = 0
        Me.BCheckEditPI.EnterStop = False
        Me.BCheckEditPI.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPI.Location = New System.Drawing.Point(334, 237)
        Me.BCheckEditPI.Name = "BCheckEditPI"
        Me.BCheckEditPI.Properties.Caption = "Príjem na sklad interný"
        Me.BCheckEditPI.Size = New System.Drawing.Size(155, 19)
        Me.BCheckEditPI.StyleController = Me.BLayoutControl1
        Me.BCheckEditPI.TabIndex = 21
        '
        'BRadioGroupSklad
        '
        Me.BRadioGroupSklad.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupSklad.Location = New System.Drawing.Point(493, 214)
        Me.BRadioGroupSklad.Name = "BRadioGroupSklad"
        Me.BRadioGroupSklad.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupSklad.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupSklad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupSklad.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Hromadný účt.doklad"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Účt.doklad po skladoch"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Účt.doklad po dokladoch")})
        Me.BRadioGroupSklad.Size = New System.Drawing.Size(176, 65)
        Me.BRadioGroupSklad.StyleController = Me.BLayoutControl1
        Me.BRadioGroupSklad.TabIndex = 19
        '
        'BCheckEditRozdielSklad
        '
        Me.BCheckEditRozdielSklad.EnterIndex = 0
        Me.BCheckEditRozdielSklad.EnterStop = False
        Me.BCheckEditRozdielSklad.HodnotaAutomatickyPamatat = True
        Me.BCheckEditRozdielSklad.Location = New System.Drawing.Point(24, 260)
        Me.BCheckEditRozdielSklad.Name = "BCheckEditRozdielSklad"
        Me.BCheckEditRozdielSklad.Properties.Caption = "Generovať rozdielové položky pre zaúčtované skladové doklady"
        Me.BCheckEditRozdielSklad.Size = New System.Drawing.Size(465, 19)
        Me.BCheckEditRozdielSklad.StyleController = Me.BLayoutControl1
        Me.BCheckEditRozdielSklad.TabIndex = 21
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladu.Location = New System.Drawing.Point(84, 451)
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu.Size = New System.Drawing.Size(156, 20)
        Me.BLookUpEditTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTypDokladu.TabIndex = 10
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroupDokl1
        '
        Me.LayoutControlGroupDokl1.CustomizationFormText = "Voľba rozsahu pre preúčtovanie DPH"
        Me.LayoutControlGroupDokl1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem9, Me.LayoutControlItem6, Me.EmptySpaceItem12, Me.LayoutControlItemObdobie1, Me.EmptySpaceItem14, Me.LayoutControlItemObdobie2})
        Me.LayoutControlGroupDokl1.Location = New System.Drawing.Point(356, 330)
        Me.LayoutControlGroupDokl1.Name = "LayoutControlGroupDokl1"
        Me.LayoutControlGroupDokl1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupDokl1.Size = New System.Drawing.Size(317, 136)
        Me.LayoutControlGroupDokl1.Text = "Voľba rozsahu pre preúčtovanie DPH"
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(135, 43)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(158, 51)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BRadioGroupDPH
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(135, 69)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(135, 69)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(135, 94)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem1"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(269, 13)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(24, 30)
        Me.EmptySpaceItem12.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemObdobie1
        '
        Me.LayoutControlItemObdobie1.Control = Me.BLookUpEditObdDph
        Me.LayoutControlItemObdobie1.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobie1.Location = New System.Drawing.Point(135, 13)
        Me.LayoutControlItemObdobie1.MaxSize = New System.Drawing.Size(60, 30)
        Me.LayoutControlItemObdobie1.MinSize = New System.Drawing.Size(60, 30)
        Me.LayoutControlItemObdobie1.Name = "LayoutControlItemObdobie1"
        Me.LayoutControlItemObdobie1.Size = New System.Drawing.Size(60, 30)
        Me.LayoutControlItemObdobie1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemObdobie1.Text = "Obdobie"
        Me.LayoutControlItemObdobie1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemObdobie1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemObdobie1.TextToControlDistance = 0
        Me.LayoutControlItemObdobie1.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(135, 0)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(158, 13)
        Me.EmptySpaceItem14.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemObdobie2
        '
        Me.LayoutControlItemObdobie2.Control = Me.BLookUpEditRokDph
        Me.LayoutControlItemObdobie2.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobie2.Location = New System.Drawing.Point(195, 13)
        Me.LayoutControlItemObdobie2.MaxSize = New System.Drawing.Size(74, 30)
        Me.LayoutControlItemObdobie2.MinSize = New System.Drawing.Size(74, 30)
        Me.LayoutControlItemObdobie2.Name = "LayoutControlItemObdobie2"
        Me.LayoutControlItemObdobie2.Size = New System.Drawing.Size(74, 30)
        Me.LayoutControlItemObdobie2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemObdobie2.Text = "Obdobie"
        Me.LayoutControlItemObdobie2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemObdobie2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemObdobie2.TextToControlDistance = 0
        Me.LayoutControlItemObdobie2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BRadioGroupFA
        Me.LayoutControlItem4.Location = New System.Drawing.Point(497, 330)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(176, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(176, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(176, 136)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem11, Me.LayoutControlItem2, Me.LayoutControlGroup3, Me.EmptySpaceItem1, Me.LayoutControlItem8, Me.LayoutControlGroupDokl, Me.EmptySpaceItem10, Me.EmptySpaceItem13, Me.layDatumHromadny, Me.EmptySpaceItem15, Me.EmptySpaceItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(693, 533)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonKoniec
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(387, 481)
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
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 481)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(177, 32)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonPredkont
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(282, 481)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem5, Me.grpZaokruhlenie, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem11, Me.SimpleSeparator1, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.SimpleSeparator2, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.SimpleSeparator3, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem22, Me.laySkladUctovanie, Me.layUkoloveListky, Me.BLayoutControlItem1, Me.layFaHromadne, Me.SimpleSeparator4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(673, 306)
        Me.LayoutControlGroup3.Text = "Vytvoriť účtovnú dávku pre"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditFV
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(201, 23)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditFD
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(310, 23)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'grpZaokruhlenie
        '
        Me.grpZaokruhlenie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItemObdobie3, Me.LayoutControlItemObdobie4, Me.EmptySpaceItem2})
        Me.grpZaokruhlenie.Location = New System.Drawing.Point(310, 0)
        Me.grpZaokruhlenie.Name = "grpZaokruhlenie"
        Me.grpZaokruhlenie.OptionsItemText.TextToControlDistance = 5
        Me.grpZaokruhlenie.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.grpZaokruhlenie.Size = New System.Drawing.Size(339, 72)
        Me.grpZaokruhlenie.Text = "Účtovanie rozdielov zo zaokrúhlenia"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BRadioGroupZaokRozdiely
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(54, 27)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(108, 48)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "LayoutControlItem4"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItemObdobie3
        '
        Me.LayoutControlItemObdobie3.Control = Me.BLookUpEditRozdUcetVyst
        Me.LayoutControlItemObdobie3.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobie3.Location = New System.Drawing.Point(108, 0)
        Me.LayoutControlItemObdobie3.Name = "LayoutControlItemObdobie3"
        Me.LayoutControlItemObdobie3.Size = New System.Drawing.Size(157, 24)
        Me.LayoutControlItemObdobie3.Text = "Vystavené"
        Me.LayoutControlItemObdobie3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemObdobie3.TextSize = New System.Drawing.Size(51, 13)
        Me.LayoutControlItemObdobie3.TextToControlDistance = 5
        '
        'LayoutControlItemObdobie4
        '
        Me.LayoutControlItemObdobie4.Control = Me.BLookUpEditRozdUcetPrij
        Me.LayoutControlItemObdobie4.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobie4.Location = New System.Drawing.Point(108, 24)
        Me.LayoutControlItemObdobie4.Name = "LayoutControlItemObdobie4"
        Me.LayoutControlItemObdobie4.Size = New System.Drawing.Size(157, 24)
        Me.LayoutControlItemObdobie4.Text = "Prijaté"
        Me.LayoutControlItemObdobie4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemObdobie4.TextSize = New System.Drawing.Size(51, 13)
        Me.LayoutControlItemObdobie4.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(265, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(68, 48)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditPDFV
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(310, 23)
        Me.LayoutControlItem10.Text = "LayoutControlItem7"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.ContentVisible = False
        Me.LayoutControlItem12.Control = Me.BCheckEditOprPolFA
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(310, 26)
        Me.LayoutControlItem12.Text = "LayoutControlItem7"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditPDFD
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(310, 74)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(339, 23)
        Me.LayoutControlItem11.Text = "LayoutControlItem7"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 72)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(649, 2)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCheckEditUhrFV
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 99)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(310, 23)
        Me.LayoutControlItem13.Text = "LayoutControlItem7"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCheckEditUhrFD
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(310, 99)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(339, 23)
        Me.LayoutControlItem14.Text = "LayoutControlItem7"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 122)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(22, 5, 5, 5)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(310, 23)
        Me.SimpleLabelItem2.Text = "(Zúčtovanie prijatých záloh)"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(189, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.CustomizationFormText = "(Zúčtovanie prijatých záloh)"
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(310, 122)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(22, 5, 5, 5)
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(339, 23)
        Me.SimpleLabelItem3.Text = "(Zúčtovanie poskytnutých preddavkov)"
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(189, 13)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 97)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(649, 2)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCheckEditZalohy
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(310, 23)
        Me.LayoutControlItem15.Text = "LayoutControlItem7"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCheckEditPreddavky
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(310, 147)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(339, 23)
        Me.LayoutControlItem16.Text = "LayoutControlItem7"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.Location = New System.Drawing.Point(0, 145)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(649, 2)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCheckEditVE
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 172)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(310, 23)
        Me.LayoutControlItem17.Text = "LayoutControlItem7"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckEditVI
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(310, 172)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(159, 23)
        Me.LayoutControlItem18.Text = "LayoutControlItem7"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCheckEditPE
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 195)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(310, 23)
        Me.LayoutControlItem19.Text = "LayoutControlItem7"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCheckEditPI
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(310, 195)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(159, 23)
        Me.LayoutControlItem20.Text = "LayoutControlItem7"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BCheckEditRozdielSklad
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 218)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(469, 23)
        Me.LayoutControlItem22.Text = "LayoutControlItem7"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'SimpleSeparator4
        '
        Me.SimpleSeparator4.AllowHotTrack = False
        Me.SimpleSeparator4.Location = New System.Drawing.Point(0, 170)
        Me.SimpleSeparator4.Name = "SimpleSeparator4"
        Me.SimpleSeparator4.Size = New System.Drawing.Size(649, 2)
        '
        'laySkladUctovanie
        '
        Me.laySkladUctovanie.Control = Me.BRadioGroupSklad
        Me.laySkladUctovanie.CustomizationFormText = "LayoutControlItem4"
        Me.laySkladUctovanie.Location = New System.Drawing.Point(469, 172)
        Me.laySkladUctovanie.Name = "laySkladUctovanie"
        Me.laySkladUctovanie.Size = New System.Drawing.Size(180, 69)
        Me.laySkladUctovanie.Text = "LayoutControlItem4"
        Me.laySkladUctovanie.TextSize = New System.Drawing.Size(0, 0)
        Me.laySkladUctovanie.TextVisible = False
        '
        'layUkoloveListky
        '
        Me.layUkoloveListky.Control = Me.BCheckEditUkoloveListkyNNV
        Me.layUkoloveListky.Location = New System.Drawing.Point(0, 241)
        Me.layUkoloveListky.Name = "layUkoloveListky"
        Me.layUkoloveListky.Size = New System.Drawing.Size(310, 23)
        Me.layUkoloveListky.TextSize = New System.Drawing.Size(0, 0)
        Me.layUkoloveListky.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditUkoloveListkyZNV
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(310, 241)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(339, 23)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'layFaHromadne
        '
        Me.layFaHromadne.Control = Me.BCheckEditFaHromadne
        Me.layFaHromadne.Location = New System.Drawing.Point(201, 0)
        Me.layFaHromadne.Name = "layFaHromadne"
        Me.layFaHromadne.Size = New System.Drawing.Size(109, 23)
        Me.layFaHromadne.TextSize = New System.Drawing.Size(0, 0)
        Me.layFaHromadne.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(492, 481)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(181, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonKontrola
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(177, 481)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem2"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroupDokl
        '
        Me.LayoutControlGroupDokl.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItemDateOd, Me.LayoutControlItemDateDo, Me.EmptySpaceItem5, Me.EmptySpaceItem3, Me.LayoutControlItemObdobie, Me.EmptySpaceItem7, Me.lblPomlckaDatumy, Me.EmptySpaceItem4, Me.layTypDokladu, Me.EmptySpaceItem8})
        Me.LayoutControlGroupDokl.Location = New System.Drawing.Point(0, 330)
        Me.LayoutControlGroupDokl.Name = "LayoutControlGroupDokl"
        Me.LayoutControlGroupDokl.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupDokl.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroupDokl.Size = New System.Drawing.Size(346, 136)
        Me.LayoutControlGroupDokl.Text = "Voľba rozsahu pre doklady"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BRadioGroupRozsah
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(140, 88)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(140, 88)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(140, 88)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemDateOd
        '
        Me.LayoutControlItemDateOd.Control = Me.BDateEditOd
        Me.LayoutControlItemDateOd.CustomizationFormText = "Dátum inv."
        Me.LayoutControlItemDateOd.Location = New System.Drawing.Point(140, 58)
        Me.LayoutControlItemDateOd.Name = "LayoutControlItemDateOd"
        Me.LayoutControlItemDateOd.Size = New System.Drawing.Size(89, 30)
        Me.LayoutControlItemDateOd.Text = "Od"
        Me.LayoutControlItemDateOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemDateOd.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDateOd.TextToControlDistance = 0
        Me.LayoutControlItemDateOd.TextVisible = False
        '
        'LayoutControlItemDateDo
        '
        Me.LayoutControlItemDateDo.Control = Me.BDateEditDo
        Me.LayoutControlItemDateDo.CustomizationFormText = "Dátum inv."
        Me.LayoutControlItemDateDo.Location = New System.Drawing.Point(245, 58)
        Me.LayoutControlItemDateDo.Name = "LayoutControlItemDateDo"
        Me.LayoutControlItemDateDo.Size = New System.Drawing.Size(84, 30)
        Me.LayoutControlItemDateDo.Text = "-"
        Me.LayoutControlItemDateDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemDateDo.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDateDo.TextToControlDistance = 0
        Me.LayoutControlItemDateDo.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(140, 34)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(200, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(198, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(142, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemObdobie
        '
        Me.LayoutControlItemObdobie.Control = Me.bLookUpEditObdobie
        Me.LayoutControlItemObdobie.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobie.Location = New System.Drawing.Point(140, 10)
        Me.LayoutControlItemObdobie.Name = "LayoutControlItemObdobie"
        Me.LayoutControlItemObdobie.Size = New System.Drawing.Size(58, 24)
        Me.LayoutControlItemObdobie.Text = "Obdobie"
        Me.LayoutControlItemObdobie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemObdobie.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemObdobie.TextToControlDistance = 0
        Me.LayoutControlItemObdobie.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(329, 58)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(11, 30)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblPomlckaDatumy
        '
        Me.lblPomlckaDatumy.AllowHotTrack = False
        Me.lblPomlckaDatumy.Location = New System.Drawing.Point(229, 58)
        Me.lblPomlckaDatumy.MaxSize = New System.Drawing.Size(16, 30)
        Me.lblPomlckaDatumy.MinSize = New System.Drawing.Size(16, 30)
        Me.lblPomlckaDatumy.Name = "lblPomlckaDatumy"
        Me.lblPomlckaDatumy.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 2)
        Me.lblPomlckaDatumy.Size = New System.Drawing.Size(16, 30)
        Me.lblPomlckaDatumy.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblPomlckaDatumy.Text = " –"
        Me.lblPomlckaDatumy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lblPomlckaDatumy.TextSize = New System.Drawing.Size(9, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(140, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(200, 10)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'layTypDokladu
        '
        Me.layTypDokladu.Control = Me.BLookUpEditTypDokladu
        Me.layTypDokladu.CustomizationFormText = "Vystavené"
        Me.layTypDokladu.Location = New System.Drawing.Point(0, 88)
        Me.layTypDokladu.Name = "layTypDokladu"
        Me.layTypDokladu.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 2, 2, 2)
        Me.layTypDokladu.Size = New System.Drawing.Size(229, 24)
        Me.layTypDokladu.Text = "Typ dokladu"
        Me.layTypDokladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layTypDokladu.TextSize = New System.Drawing.Size(58, 13)
        Me.layTypDokladu.TextToControlDistance = 5
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(229, 88)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(111, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 466)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(673, 15)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(258, 306)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(415, 24)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'layDatumHromadny
        '
        Me.layDatumHromadny.Control = Me.BDateEditHromDokl
        Me.layDatumHromadny.CustomizationFormText = "Dátum inv."
        Me.layDatumHromadny.Location = New System.Drawing.Point(0, 306)
        Me.layDatumHromadny.Name = "layDatumHromadny"
        Me.layDatumHromadny.Size = New System.Drawing.Size(248, 24)
        Me.layDatumHromadny.Spacing = New DevExpress.XtraLayout.Utils.Padding(13, 0, 0, 0)
        Me.layDatumHromadny.Text = "Dátum pre hromadné doklady"
        Me.layDatumHromadny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layDatumHromadny.TextSize = New System.Drawing.Size(141, 13)
        Me.layDatumHromadny.TextToControlDistance = 5
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(248, 306)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(346, 330)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(327, 136)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'FormGenerovanieUctDavkyFenrevel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.BSimpleButtonKoniec
        Me.ClientSize = New System.Drawing.Size(693, 533)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormGenerovanieUctDavkyFenrevel"
        Me.Text = "Generovanie účtovnej dávky"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditFaHromadne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUkoloveListkyZNV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUkoloveListkyNNV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupRozsah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditRokDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupZaokRozdiely.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditRozdUcetVyst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditRozdUcetPrij.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPDFV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPDFD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOprPolFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditHromDokl.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditHromDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUhrFV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUhrFD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZalohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPreddavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozdielSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupDokl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpZaokruhlenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySkladUctovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUkoloveListky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layFaHromadne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupDokl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPomlckaDatumy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumHromadny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
