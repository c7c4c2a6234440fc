Partial Public Class EditPenaznyDennik
    Inherits EditPenaznyDennikBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPenaznyDennik))
        Me.BCalcEditDokladCelkom.EnterMoveNextControl = True
        Me.BCalcEditDokladCelkom.EnterStop = False
        Me.BCalcEditDokladCelkom.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDokladCelkom.Name = "BCalcEditDokladCelkom"
        Me.BCalcEditDokladCelkom.NemenitDisabledColor = False
        Me.BCalcEditDokladCelkom.NezobrazovatKalkulacku = True
        Me.BCalcEditDokladCelkom.NezobrazovatNulu = False
        Me.BCalcEditDokladCelkom.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditDokladCelkom.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditDokladCelkom.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditDokladCelkom.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditDokladCelkom.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditDokladCelkom.Properties.Mask.EditMask = resources.GetString("BCalcEditDokladCelkom.Properties.Mask.EditMask")
        Me.BCalcEditDokladCelkom.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditDokladCelkom.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditDokladCelkom.Properties.ReadOnly = True
        Me.BCalcEditDokladCelkom.StyleController = Me.BLayoutControl1
        Me.BCalcEditDokladCelkom.TabStop = False
        Me.BCalcEditDokladCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditDphSadzbaNulova
        '
        Me.BLookUpEditDphSadzbaNulova.DajLenPrezeranie = False
        Me.BLookUpEditDphSadzbaNulova.EditValueObject = Nothing
        Me.BLookUpEditDphSadzbaNulova.EnterIndex = 0
        Me.BLookUpEditDphSadzbaNulova.EnterStop = False
        Me.BLookUpEditDphSadzbaNulova.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDphSadzbaNulova, "BLookUpEditDphSadzbaNulova")
        Me.BLookUpEditDphSadzbaNulova.Name = "BLookUpEditDphSadzbaNulova"
        Me.BLookUpEditDphSadzbaNulova.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDphSadzbaNulova.NoUpAndDown = True
        Me.BLookUpEditDphSadzbaNulova.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDphSadzbaNulova.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDphSadzbaNulova.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDphSadzbaNulova.VypniTriBodkyTlacitka = False
        resources.ApplyResources(Me.BCalcEditCelkom, "BCalcEditCelkom")
        Me.BCalcEditCelkom.EnterIndex = 0
        Me.BCalcEditCelkom.EnterMoveNextControl = True
        Me.BCalcEditCelkom.EnterStop = False
        Me.BCalcEditCelkom.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCelkom.Name = "BCalcEditCelkom"
        Me.BCalcEditCelkom.NemenitDisabledColor = False
        Me.BCalcEditCelkom.NezobrazovatKalkulacku = True
        Me.BCalcEditCelkom.NezobrazovatNulu = False
        Me.BCalcEditCelkom.StyleController = Me.BLayoutControl1
        Me.BCalcEditCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCelkomDPH
        '
        resources.ApplyResources(Me.BCalcEditCelkomDPH, "BCalcEditCelkomDPH")
        Me.BCalcEditCelkomDPH.EnterIndex = 0
        Me.BCalcEditCelkomDPH.EnterMoveNextControl = True
        Me.BCalcEditCelkomDPH.EnterStop = False
        Me.BCalcEditCelkomDPH.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCelkomDPH.Name = "BCalcEditCelkomDPH"
        Me.BCalcEditCelkomDPH.NemenitDisabledColor = False
        Me.BCalcEditCelkomDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditCelkomDPH.NezobrazovatNulu = False
        Me.BCalcEditCelkomDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditCelkomDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCelkomZaklad
        '
        resources.ApplyResources(Me.BCalcEditCelkomZaklad, "BCalcEditCelkomZaklad")
        Me.BCalcEditCelkomZaklad.EnterIndex = 0
        Me.BCalcEditCelkomZaklad.EnterMoveNextControl = True
        Me.BCalcEditCelkomZaklad.EnterStop = False
        Me.BCalcEditCelkomZaklad.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCelkomZaklad.Name = "BCalcEditCelkomZaklad"
        Me.BCalcEditCelkomZaklad.NemenitDisabledColor = False
        Me.BCalcEditCelkomZaklad.NezobrazovatKalkulacku = True
        Me.BCalcEditCelkomZaklad.NezobrazovatNulu = False
        Me.BCalcEditCelkomZaklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditCelkomZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijem
        '
        Me.BCalcEditPrijem.EnterIndex = 20
        Me.BCalcEditPrijem.EnterMoveNextControl = True
        Me.BCalcEditPrijem.EnterStop = True
        Me.BCalcEditPrijem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrijem, "BCalcEditPrijem")
        Me.BCalcEditPrijem.Name = "BCalcEditPrijem"
        Me.BCalcEditPrijem.NemenitDisabledColor = False
        Me.BCalcEditPrijem.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijem.NezobrazovatNulu = False
        Me.BCalcEditPrijem.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVydaj
        '
        Me.BCalcEditVydaj.EnterIndex = 30
        Me.BCalcEditVydaj.EnterMoveNextControl = True
        Me.BCalcEditVydaj.EnterStop = True
        Me.BCalcEditVydaj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVydaj, "BCalcEditVydaj")
        Me.BCalcEditVydaj.Name = "BCalcEditVydaj"
        Me.BCalcEditVydaj.NemenitDisabledColor = False
        Me.BCalcEditVydaj.NezobrazovatKalkulacku = True
        Me.BCalcEditVydaj.NezobrazovatNulu = False
        Me.BCalcEditVydaj.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydaj.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditDobropis
        '
        Me.BCheckEditDobropis.EnterIndex = 0
        Me.BCheckEditDobropis.EnterStop = False
        Me.BCheckEditDobropis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDobropis, "BCheckEditDobropis")
        Me.BCheckEditDobropis.Name = "BCheckEditDobropis"
        Me.BCheckEditDobropis.Properties.Caption = resources.GetString("BCheckEditDobropis.Properties.Caption")
        Me.BCheckEditDobropis.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloPovodnejFA
        '
        Me.BTextEditCisloPovodnejFA.EnterIndex = 0
        Me.BTextEditCisloPovodnejFA.EnterStop = False
        Me.BTextEditCisloPovodnejFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloPovodnejFA, "BTextEditCisloPovodnejFA")
        Me.BTextEditCisloPovodnejFA.Name = "BTextEditCisloPovodnejFA"
        Me.BTextEditCisloPovodnejFA.NoUpAndDown = True
        Me.BTextEditCisloPovodnejFA.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloPovodnejFA.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxUplatnenieDPH
        '
        Me.BImageComboBoxUplatnenieDPH.EnterIndex = 0
        Me.BImageComboBoxUplatnenieDPH.EnterMoveNextControl = True
        Me.BImageComboBoxUplatnenieDPH.EnterStop = False
        Me.BImageComboBoxUplatnenieDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxUplatnenieDPH, "BImageComboBoxUplatnenieDPH")
        Me.BImageComboBoxUplatnenieDPH.Name = "BImageComboBoxUplatnenieDPH"
        Me.BImageComboBoxUplatnenieDPH.NoUpAndDown = True
        Me.BImageComboBoxUplatnenieDPH.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxUplatnenieDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxUplatnenieDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxUplatnenieDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxUplatnenieDPH.Properties.NullText = resources.GetString("BImageComboBoxUplatnenieDPH.Properties.NullText")
        Me.BImageComboBoxUplatnenieDPH.StyleController = Me.BLayoutControl1
        '
        'BButtonEditKurz
        '
        Me.BButtonEditKurz.CheckButtonZadavatVMene = Nothing
        Me.BButtonEditKurz.CheckEditCM = Nothing
        Me.BButtonEditKurz.DateEditDatumKurzu = Nothing
        Me.BButtonEditKurz.EditForm = Nothing
        Me.BButtonEditKurz.EnterIndex = 40
        Me.BButtonEditKurz.EnterStop = True
        Me.BButtonEditKurz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditKurz, "BButtonEditKurz")
        Me.BButtonEditKurz.LookUpEditMena = Nothing
        Me.BButtonEditKurz.MenaKurzu = Nothing
        Me.BButtonEditKurz.Name = "BButtonEditKurz"
        Me.BButtonEditKurz.NeaktualizujKurz = False
        Me.BButtonEditKurz.NoUpAndDown = True
        Me.BButtonEditKurz.Properties.Appearance.Options.UseTextOptions = True
        Me.BButtonEditKurz.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BButtonEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditKurz.StyleController = Me.BLayoutControl1
        Me.BButtonEditKurz.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BButtonEditKomu
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 225)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(663, 24)
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BTabbedGroup1, Me.LayoutControlItem11, Me.LayoutControlItem19, Me.layZapisatUhradu, Me.LayoutControlItem27, Me.LayoutControlItem21, Me.LayoutControlItem23, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.layPol, Me.LayoutControlItem17, Me.EmptySpaceItem13, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem5, Me.LayoutControlItemParovanie, Me.layPrijem, Me.EmptySpaceItem12, Me.EmptySpaceItem15, Me.item2, Me.layHS, Me.LayoutControlItem15, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.EmptySpaceItem16, Me.layKurz, Me.layVydaj, Me.BLayoutControlItem14, Me.BLayoutControlItem13, Me.EmptySpaceItem18, Me.layPrijemCmEUR, Me.layVydajCmEUR, Me.EmptySpaceItem19, Me.BEmptySpaceItem2, Me.BLayoutControlItem12, Me.BEmptySpaceItem3, Me.BEmptySpaceItem4, Me.BEmptySpaceItem5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(865, 530)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UcPolozkyTlacitka1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 209)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(0, 34)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(104, 34)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(845, 34)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 243)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(845, 267)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.grpRozuctovanie, Me.BLayoutControlGroupPolozky, Me.BLayoutControlGroupPolozkyDPH})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.CaptionImageOptions.Image = My.Resources.Resources.SadzbaDPH
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpRozpisDPH})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(821, 217)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'grpRozpisDPH
        '
        Me.grpRozpisDPH.GroupBordersVisible = False
        Me.grpRozpisDPH.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.grpRozpisDPH.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem6, Me.EmptySpaceItem3, Me.EmptySpaceItem7, Me.SimpleLabelItem7, Me.SimpleLabelItem6, Me.SimpleLabelItem3, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem3, Me.BLayoutControlItem9, Me.SimpleLabelItem4, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.SimpleLabelItem5, Me.LayoutControlItem24, Me.LayoutControlItem26, Me.EmptySpaceItem4, Me.LayoutControlItem6, Me.BLayoutControlItem8, Me.BLayoutControlItem7, Me.LayoutControlItem29, Me.LayDph, Me.LayDph2, Me.LayDph1, Me.EmptySpaceItem8, Me.layZjednoduseny, Me.layERP, Me.layUplatnenieDPH, Me.BEmptySpaceItem1, Me.EmptySpaceItem14, Me.lblRozdiel, Me.EmptySpaceItem20, Me.layPovodnaFA, Me.layDobropis, Me.layCisloKV, Me.laySposobVypoctuDPH, Me.layDph3, Me.BLayoutControlItem6, Me.EmptySpaceItem21, Me.LayoutControlItem20, Me.EmptySpaceItem17, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem5, Me.layRozdiel, Me.EmptySpaceItem11, Me.layPovolitUpravuDPH, Me.layBCalcEditPreplatokUhrady, Me.layBCalcEditPreplatokDoklad, Me.EmptySpaceItem22, Me.EmptySpaceItem23, Me.EmptySpaceItem24})
        Me.grpRozpisDPH.Location = New System.Drawing.Point(0, 0)
        Me.grpRozpisDPH.Name = "grpRozpisDPH"
        Me.grpRozpisDPH.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 1, 9)
        Me.grpRozpisDPH.Size = New System.Drawing.Size(821, 217)
        Me.grpRozpisDPH.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 2)
        resources.ApplyResources(Me.grpRozpisDPH, "grpRozpisDPH")
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(103, 24)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(176, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(47, 24)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(418, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(47, 24)
        '
        'SimpleLabelItem7
        '
        Me.SimpleLabelItem7.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem7.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItem7.Location = New System.Drawing.Point(540, 0)
        Me.SimpleLabelItem7.Name = "SimpleLabelItem7"
        Me.SimpleLabelItem7.Size = New System.Drawing.Size(121, 24)
        resources.ApplyResources(Me.SimpleLabelItem7, "SimpleLabelItem7")
        Me.SimpleLabelItem7.TextSize = New System.Drawing.Size(62, 13)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItem6.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem6.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        resources.ApplyResources(Me.SimpleLabelItem6, "SimpleLabelItem6")
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(661, 0)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(123, 24)
        Me.SimpleLabelItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(63, 13)
        '
        'SimpleLabelItem3
        '
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 24)
        Me.SimpleLabelItem3.MaxSize = New System.Drawing.Size(54, 17)
        Me.SimpleLabelItem3.MinSize = New System.Drawing.Size(54, 17)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(54, 24)
        Me.SimpleLabelItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditZakladZakladna
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(54, 24)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditZakladZnizena
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(176, 24)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditZakladNulova
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(418, 24)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCalcEditCelkomZaklad
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(540, 24)
        Me.BLayoutControlItem9.MaxSize = New System.Drawing.Size(122, 24)
        Me.BLayoutControlItem9.MinSize = New System.Drawing.Size(122, 24)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(122, 24)
        Me.BLayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem9.TextVisible = False
        '
        'SimpleLabelItem4
        '
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 48)
        Me.SimpleLabelItem4.MaxSize = New System.Drawing.Size(54, 20)
        Me.SimpleLabelItem4.MinSize = New System.Drawing.Size(54, 20)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(54, 24)
        Me.SimpleLabelItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(20, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditDphZakladna
        Me.LayoutControlItem12.Location = New System.Drawing.Point(54, 48)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditDphZnizena
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(176, 48)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextVisible = False
        '
        'SimpleLabelItem5
        '
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 72)
        Me.SimpleLabelItem5.MaxSize = New System.Drawing.Size(54, 17)
        Me.SimpleLabelItem5.MinSize = New System.Drawing.Size(54, 17)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(54, 24)
        Me.SimpleLabelItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCalcEditSpoluZakladna
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(54, 72)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCalcEditSpoluZnizena
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(176, 72)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(418, 48)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(122, 24)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditSpoluNulova
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(418, 72)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditCelkomDPH
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(540, 48)
        Me.BLayoutControlItem8.MaxSize = New System.Drawing.Size(122, 24)
        Me.BLayoutControlItem8.MinSize = New System.Drawing.Size(122, 24)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(122, 24)
        Me.BLayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditCelkom
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(540, 72)
        Me.BLayoutControlItem7.MaxSize = New System.Drawing.Size(122, 24)
        Me.BLayoutControlItem7.MinSize = New System.Drawing.Size(122, 24)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(122, 24)
        Me.BLayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BCalcEditDokladDPH
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(662, 48)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayDph
        '
        Me.LayDph.Control = Me.BLookUpEditDphSadzbaZakladna
        resources.ApplyResources(Me.LayDph, "LayDph")
        Me.LayDph.Location = New System.Drawing.Point(103, 0)
        Me.LayDph.Name = "LayDph"
        Me.LayDph.Size = New System.Drawing.Size(73, 24)
        Me.LayDph.TextVisible = False
        '
        'LayDph2
        '
        Me.LayDph2.Control = Me.BLookUpEditDphSadzbaNulova
        resources.ApplyResources(Me.LayDph2, "LayDph2")
        Me.LayDph2.Location = New System.Drawing.Point(465, 0)
        Me.LayDph2.Name = "LayDph2"
        Me.LayDph2.Size = New System.Drawing.Size(75, 24)
        Me.LayDph2.TextVisible = False
        '
        'LayDph1
        '
        Me.LayDph1.Control = Me.BLookUpEditDphSadzbaZnizena
        resources.ApplyResources(Me.LayDph1, "LayDph1")
        Me.LayDph1.Location = New System.Drawing.Point(223, 0)
        Me.LayDph1.Name = "LayDph1"
        Me.LayDph1.Size = New System.Drawing.Size(74, 24)
        Me.LayDph1.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(821, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layZjednoduseny
        '
        Me.layZjednoduseny.Control = Me.BCheckEditZjednoduseny
        resources.ApplyResources(Me.layZjednoduseny, "layZjednoduseny")
        Me.layZjednoduseny.Location = New System.Drawing.Point(266, 130)
        Me.layZjednoduseny.Name = "layZjednoduseny"
        Me.layZjednoduseny.Size = New System.Drawing.Size(285, 24)
        Me.layZjednoduseny.TextVisible = False
        '
        'layERP
        '
        Me.layERP.Control = Me.BCheckEditERP
        Me.layERP.Location = New System.Drawing.Point(551, 130)
        Me.layERP.Name = "layERP"
        Me.layERP.Size = New System.Drawing.Size(71, 24)
        Me.layERP.TextVisible = False
        '
        'layUplatnenieDPH
        '
        Me.layUplatnenieDPH.Control = Me.BImageComboBoxUplatnenieDPH
        resources.ApplyResources(Me.layUplatnenieDPH, "layUplatnenieDPH")
        Me.layUplatnenieDPH.Location = New System.Drawing.Point(0, 130)
        Me.layUplatnenieDPH.Name = "layUplatnenieDPH"
        Me.layUplatnenieDPH.Size = New System.Drawing.Size(255, 24)
        Me.layUplatnenieDPH.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layUplatnenieDPH.TextSize = New System.Drawing.Size(77, 13)
        Me.layUplatnenieDPH.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(255, 130)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(11, 24)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(229, 96)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(68, 24)
        '
        'lblRozdiel
        '
        Me.lblRozdiel.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblRozdiel.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblRozdiel.Location = New System.Drawing.Point(297, 96)
        Me.lblRozdiel.Name = "lblRozdiel"
        Me.lblRozdiel.Size = New System.Drawing.Size(243, 24)
        Me.lblRozdiel.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 3, 0, 0)
        resources.ApplyResources(Me.lblRozdiel, "lblRozdiel")
        Me.lblRozdiel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lblRozdiel.TextSize = New System.Drawing.Size(34, 13)
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(255, 154)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(296, 24)
        '
        'layPovodnaFA
        '
        Me.layPovodnaFA.Control = Me.BTextEditCisloPovodnejFA
        resources.ApplyResources(Me.layPovodnaFA, "layPovodnaFA")
        Me.layPovodnaFA.Location = New System.Drawing.Point(622, 154)
        Me.layPovodnaFA.Name = "layPovodnaFA"
        Me.layPovodnaFA.Size = New System.Drawing.Size(199, 24)
        Me.layPovodnaFA.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPovodnaFA.TextSize = New System.Drawing.Size(58, 13)
        Me.layPovodnaFA.TextToControlDistance = 5
        '
        'layDobropis
        '
        Me.layDobropis.Control = Me.BCheckEditDobropis
        resources.ApplyResources(Me.layDobropis, "layDobropis")
        Me.layDobropis.Location = New System.Drawing.Point(551, 154)
        Me.layDobropis.Name = "layDobropis"
        Me.layDobropis.Size = New System.Drawing.Size(71, 24)
        Me.layDobropis.TextVisible = False
        '
        'layCisloKV
        '
        Me.layCisloKV.Control = Me.BTextEditCisloKV
        Me.layCisloKV.Location = New System.Drawing.Point(622, 130)
        Me.layCisloKV.Name = "layCisloKV"
        Me.layCisloKV.Size = New System.Drawing.Size(199, 24)
        resources.ApplyResources(Me.layCisloKV, "layCisloKV")
        Me.layCisloKV.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layCisloKV.TextSize = New System.Drawing.Size(58, 20)
        Me.layCisloKV.TextToControlDistance = 5
        '
        'laySposobVypoctuDPH
        '
        Me.laySposobVypoctuDPH.Control = Me.BImageComboBoxSposobVypoctuDPH
        resources.ApplyResources(Me.laySposobVypoctuDPH, "laySposobVypoctuDPH")
        Me.laySposobVypoctuDPH.Location = New System.Drawing.Point(0, 154)
        Me.laySposobVypoctuDPH.Name = "laySposobVypoctuDPH"
        Me.laySposobVypoctuDPH.Size = New System.Drawing.Size(255, 24)
        Me.laySposobVypoctuDPH.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.laySposobVypoctuDPH.TextSize = New System.Drawing.Size(77, 13)
        Me.laySposobVypoctuDPH.TextToControlDistance = 5
        '
        'layDph3
        '
        Me.layDph3.Control = Me.BLookUpEditDphSadzbaZnizena2
        resources.ApplyResources(Me.layDph3, "layDph3")
        Me.layDph3.Location = New System.Drawing.Point(344, 0)
        Me.layDph3.Name = "layDph3"
        Me.layDph3.Size = New System.Drawing.Size(74, 24)
        Me.layDph3.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditZakladZnizena2
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(297, 24)
        Me.BLayoutControlItem6.MaxSize = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem6.MinSize = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(297, 0)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(47, 24)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCalcEditDokladZaklad
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(662, 24)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.TextVisible = False
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(784, 0)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(37, 120)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditDphZnizena2
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(297, 48)
        Me.BLayoutControlItem10.MaxSize = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem10.MinSize = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditSpoluZnizena2
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(297, 72)
        Me.BLayoutControlItem11.MaxSize = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem11.MinSize = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditDokladCelkom
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(662, 72)
        Me.BLayoutControlItem5.MinSize = New System.Drawing.Size(54, 24)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(122, 24)
        Me.BLayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem5.TextVisible = False
        '
        'layRozdiel
        '
        Me.layRozdiel.Control = Me.BCalcEditRozdiel
        Me.layRozdiel.Location = New System.Drawing.Point(540, 96)
        Me.layRozdiel.MaxSize = New System.Drawing.Size(122, 24)
        Me.layRozdiel.MinSize = New System.Drawing.Size(122, 24)
        Me.layRozdiel.Name = "layRozdiel"
        Me.layRozdiel.Size = New System.Drawing.Size(122, 24)
        Me.layRozdiel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.layRozdiel, "layRozdiel")
        Me.layRozdiel.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(662, 96)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(122, 24)
        '
        'layPovolitUpravuDPH
        '
        Me.layPovolitUpravuDPH.Control = Me.BCheckEditPovolitZmenuDPH
        Me.layPovolitUpravuDPH.Location = New System.Drawing.Point(0, 96)
        Me.layPovolitUpravuDPH.Name = "layPovolitUpravuDPH"
        Me.layPovolitUpravuDPH.Size = New System.Drawing.Size(229, 24)
        Me.layPovolitUpravuDPH.TextVisible = False
        '
        'layBCalcEditPreplatokUhrady
        '
        Me.layBCalcEditPreplatokUhrady.Control = Me.BCalcEditPreplatokUhrady
        Me.layBCalcEditPreplatokUhrady.Location = New System.Drawing.Point(0, 178)
        Me.layBCalcEditPreplatokUhrady.Name = "layBCalcEditPreplatokUhrady"
        Me.layBCalcEditPreplatokUhrady.Size = New System.Drawing.Size(255, 24)
        resources.ApplyResources(Me.layBCalcEditPreplatokUhrady, "layBCalcEditPreplatokUhrady")
        Me.layBCalcEditPreplatokUhrady.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layBCalcEditPreplatokUhrady.TextSize = New System.Drawing.Size(120, 13)
    End Sub

End Class
