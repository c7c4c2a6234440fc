Namespace EcoSun.Win.Fenrevel
Partial Class EditOVPFD
    Inherits EditDokladExterny
#Region "Windows Form Designer generated code"

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOVPFD))
        Me.BCalcEditObjem.EnterIndex = 0
        Me.BCalcEditObjem.EnterStop = False
        Me.BCalcEditObjem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditObjem, "BCalcEditObjem")
        Me.BCalcEditObjem.Name = "BCalcEditObjem"
        Me.BCalcEditObjem.NemenitDisabledColor = False
        Me.BCalcEditObjem.NezobrazovatKalkulacku = True
        Me.BCalcEditObjem.NezobrazovatNulu = False
        Me.BCalcEditObjem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditObjem.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditObjem.StyleController = Me.BLayoutControl1
        Me.BCalcEditObjem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPercentoSkonta
        '
        Me.BCalcEditPercentoSkonta.EnterIndex = 0
        Me.BCalcEditPercentoSkonta.EnterStop = False
        Me.BCalcEditPercentoSkonta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercentoSkonta, "BCalcEditPercentoSkonta")
        Me.BCalcEditPercentoSkonta.Name = "BCalcEditPercentoSkonta"
        Me.BCalcEditPercentoSkonta.NemenitDisabledColor = False
        Me.BCalcEditPercentoSkonta.NezobrazovatKalkulacku = True
        Me.BCalcEditPercentoSkonta.NezobrazovatNulu = False
        Me.BCalcEditPercentoSkonta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercentoSkonta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercentoSkonta.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercentoSkonta.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSkonto
        '
        Me.BCalcEditSkonto.EnterIndex = 0
        Me.BCalcEditSkonto.EnterStop = False
        Me.BCalcEditSkonto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSkonto, "BCalcEditSkonto")
        Me.BCalcEditSkonto.Name = "BCalcEditSkonto"
        Me.BCalcEditSkonto.NemenitDisabledColor = False
        Me.BCalcEditSkonto.NezobrazovatKalkulacku = True
        Me.BCalcEditSkonto.NezobrazovatNulu = False
        Me.BCalcEditSkonto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSkonto.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSkonto.Properties.ReadOnly = True
        Me.BCalcEditSkonto.StyleController = Me.BLayoutControl1
        Me.BCalcEditSkonto.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPriUhradeXDni
        '
        Me.BCalcEditPriUhradeXDni.EnterIndex = 0
        Me.BCalcEditPriUhradeXDni.EnterStop = False
        Me.BCalcEditPriUhradeXDni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPriUhradeXDni, "BCalcEditPriUhradeXDni")
        Me.BCalcEditPriUhradeXDni.Name = "BCalcEditPriUhradeXDni"
        Me.BCalcEditPriUhradeXDni.NemenitDisabledColor = False
        Me.BCalcEditPriUhradeXDni.NezobrazovatKalkulacku = True
        Me.BCalcEditPriUhradeXDni.NezobrazovatNulu = False
        Me.BCalcEditPriUhradeXDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPriUhradeXDni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPriUhradeXDni.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriUhradeXDni.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditSkontoDatum
        '
        Me.BImageComboBoxEditSkontoDatum.EnterIndex = 0
        Me.BImageComboBoxEditSkontoDatum.EnterStop = False
        Me.BImageComboBoxEditSkontoDatum.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditSkontoDatum, "BImageComboBoxEditSkontoDatum")
        Me.BImageComboBoxEditSkontoDatum.Name = "BImageComboBoxEditSkontoDatum"
        Me.BImageComboBoxEditSkontoDatum.NoUpAndDown = True
        Me.BImageComboBoxEditSkontoDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditSkontoDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditSkontoDatum.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditFormaUhrady
        '
        Me.BImageComboBoxEditFormaUhrady.EnterIndex = 0
        Me.BImageComboBoxEditFormaUhrady.EnterStop = False
        Me.BImageComboBoxEditFormaUhrady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditFormaUhrady, "BImageComboBoxEditFormaUhrady")
        Me.BImageComboBoxEditFormaUhrady.Name = "BImageComboBoxEditFormaUhrady"
        Me.BImageComboBoxEditFormaUhrady.NoUpAndDown = True
        Me.BImageComboBoxEditFormaUhrady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditFormaUhrady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditFormaUhrady.StyleController = Me.BLayoutControl1
        '
        'layOsoba2
        '
        Me.layOsoba2.Control = Me.BSearchLookUpEditLinqOsoba2
        resources.ApplyResources(Me.layOsoba2, "layOsoba2")
        Me.layOsoba2.Location = New System.Drawing.Point(239, 72)
        Me.layOsoba2.Name = "layOsoba2"
        Me.layOsoba2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layOsoba2.Size = New System.Drawing.Size(147, 24)
        Me.layOsoba2.TextSize = New System.Drawing.Size(64, 13)
        '
        'BLayoutControlOsoba
        '
        Me.BLayoutControlOsoba.Control = Me.BSearchLookUpEditLinqOsoba
        resources.ApplyResources(Me.BLayoutControlOsoba, "BLayoutControlOsoba")
        Me.BLayoutControlOsoba.Location = New System.Drawing.Point(239, 48)
        Me.BLayoutControlOsoba.Name = "BLayoutControlOsoba"
        Me.BLayoutControlOsoba.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlOsoba.Size = New System.Drawing.Size(147, 48)
        Me.BLayoutControlOsoba.TextSize = New System.Drawing.Size(64, 13)
        '
        'layKoeficient1
        '
        Me.layKoeficient1.Control = Me.BCalcEditKoeficient1
        resources.ApplyResources(Me.layKoeficient1, "layKoeficient1")
        Me.layKoeficient1.Location = New System.Drawing.Point(0, 96)
        Me.layKoeficient1.Name = "layKoeficient1"
        Me.layKoeficient1.Size = New System.Drawing.Size(821, 30)
        Me.layKoeficient1.TextSize = New System.Drawing.Size(50, 20)
        '
        'layKoeficient2
        '
        Me.layKoeficient2.Control = Me.BCalcEditKoeficient2
        resources.ApplyResources(Me.layKoeficient2, "layKoeficient2")
        Me.layKoeficient2.Location = New System.Drawing.Point(0, 96)
        Me.layKoeficient2.Name = "layKoeficient2"
        Me.layKoeficient2.Size = New System.Drawing.Size(821, 30)
        Me.layKoeficient2.TextSize = New System.Drawing.Size(60, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditEdiExpImp
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(239, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(293, 30)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemSPZ
        '
        Me.BLayoutControlItemSPZ.Control = Me.BTextEditSPZ
        Me.BLayoutControlItemSPZ.Location = New System.Drawing.Point(0, 133)
        Me.BLayoutControlItemSPZ.Name = "BLayoutControlItemSPZ"
        Me.BLayoutControlItemSPZ.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemSPZ.Size = New System.Drawing.Size(408, 24)
        resources.ApplyResources(Me.BLayoutControlItemSPZ, "BLayoutControlItemSPZ")
        Me.BLayoutControlItemSPZ.TextSize = New System.Drawing.Size(60, 13)
        '
        'BLayoutControlItemVodic
        '
        Me.BLayoutControlItemVodic.Control = Me.BTextEditVodic
        Me.BLayoutControlItemVodic.Location = New System.Drawing.Point(428, 133)
        Me.BLayoutControlItemVodic.Name = "BLayoutControlItemVodic"
        Me.BLayoutControlItemVodic.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemVodic.Size = New System.Drawing.Size(403, 24)
        resources.ApplyResources(Me.BLayoutControlItemVodic, "BLayoutControlItemVodic")
        Me.BLayoutControlItemVodic.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupVycislenie, Me.LayoutControlItem14, Me.TabbedControlGroup1, Me.SplitterItemPolozky})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(855, 568)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupVycislenie
        '
        Me.LayoutControlGroupVycislenie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem32, Me.LayoutControlItem33, Me.EmptySpaceItem1, Me.LayoutCMZaklad, Me.LayoutCMCelkom})
        Me.LayoutControlGroupVycislenie.Location = New System.Drawing.Point(0, 530)
        Me.LayoutControlGroupVycislenie.Name = "LayoutControlGroupVycislenie"
        Me.LayoutControlGroupVycislenie.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupVycislenie.Size = New System.Drawing.Size(855, 38)
        Me.LayoutControlGroupVycislenie.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BTextEditZaklad
        Me.LayoutControlItem32.ImageOptions.Image = My.Resources.Resources.summary_16x16
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(163, 32)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(163, 32)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(163, 32)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutControlItem32.TextToControlDistance = 5
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BTextEditCelkom
        Me.LayoutControlItem33.Location = New System.Drawing.Point(163, 0)
        Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(133, 32)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(133, 32)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(133, 32)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(296, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(263, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutCMZaklad
        '
        Me.LayoutCMZaklad.Control = Me.BTextEditCMZaklad
        Me.LayoutCMZaklad.Location = New System.Drawing.Point(559, 0)
        Me.LayoutCMZaklad.MaxSize = New System.Drawing.Size(154, 32)
        Me.LayoutCMZaklad.MinSize = New System.Drawing.Size(154, 32)
        Me.LayoutCMZaklad.Name = "LayoutCMZaklad"
        Me.LayoutCMZaklad.Size = New System.Drawing.Size(154, 32)
        Me.LayoutCMZaklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutCMZaklad, "LayoutCMZaklad")
        Me.LayoutCMZaklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutCMZaklad.TextSize = New System.Drawing.Size(15, 13)
        Me.LayoutCMZaklad.TextToControlDistance = 5
        '
        'LayoutCMCelkom
        '
        Me.LayoutCMCelkom.Control = Me.BTextEditCMCelkom
        Me.LayoutCMCelkom.Location = New System.Drawing.Point(713, 0)
        Me.LayoutCMCelkom.MaxSize = New System.Drawing.Size(136, 32)
        Me.LayoutCMCelkom.MinSize = New System.Drawing.Size(136, 32)
        Me.LayoutCMCelkom.Name = "LayoutCMCelkom"
        Me.LayoutCMCelkom.Size = New System.Drawing.Size(136, 32)
        Me.LayoutCMCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutCMCelkom.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutCMCelkom.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BXtraTabControlOV
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 321)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(855, 209)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupObjv
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(855, 311)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupObjv, Me.LayoutControlGroup3})
        '
        'LayoutControlGroupObjv
        '
        Me.LayoutControlGroupObjv.CaptionImageOptions.Image = My.Resources.Resources.objv
        resources.ApplyResources(Me.LayoutControlGroupObjv, "LayoutControlGroupObjv")
        Me.LayoutControlGroupObjv.ExpandButtonVisible = True
        Me.LayoutControlGroupObjv.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem5, Me.LayoutControlItem2, Me.EmptySpaceItem3, Me.LayoutControlItem20, Me.LayoutControlItem29, Me.LayoutControlItemSplatnost, Me.LayoutControlItem27, Me.LayoutControlItem24, Me.LayoutZakazka, Me.LayCtrlTypDokladu, Me.EmptySpaceItem9, Me.EmptySpaceItem2, Me.EmptySpaceItem6, Me.EmptySpaceItem8, Me.LayoutFakturacnaAdresa, Me.LayoutControlItem4, Me.LayoutControlItem21, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.EmptySpaceItem13, Me.LayoutControlItem6, Me.LayoutControlItem13, Me.LayoutControlItem31, Me.LayoutControlGroup2, Me.LayoutControlItem10, Me.LayoutControlItem3, Me.LayoutAdresaDorucenia, Me.LayoutControlItem16, Me.BEmptySpaceItem1, Me.BLayoutControlItem6, Me.layFormaUhrady})
        Me.LayoutControlGroupObjv.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupObjv.Name = "LayoutControlGroupObjv"
        Me.LayoutControlGroupObjv.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupObjv.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroupObjv.Size = New System.Drawing.Size(831, 261)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BDateEditDatUctPln
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 213)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BDateEditDatDanExpedicia
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(225, 213)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(186, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditDatumV
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(431, 213)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSearchLookUpEditOrganizacia
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 37)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(408, 24)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(711, 61)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(120, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCheckEditDobropis
        Me.LayoutControlItem20.Location = New System.Drawing.Point(605, 143)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(226, 50)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BLookUpEditMena
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 167)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(176, 26)
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItemSplatnost
        '
        Me.LayoutControlItemSplatnost.Control = Me.BDateEditDatumSplatnosti
        Me.LayoutControlItemSplatnost.Location = New System.Drawing.Point(606, 213)
        Me.LayoutControlItemSplatnost.Name = "LayoutControlItemSplatnost"
        Me.LayoutControlItemSplatnost.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemSplatnost.Size = New System.Drawing.Size(225, 24)
        resources.ApplyResources(Me.LayoutControlItemSplatnost, "LayoutControlItemSplatnost")
        Me.LayoutControlItemSplatnost.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BLookUpEditUcetFA
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 237)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(173, 24)
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BLookUpEditXpcHS
        Me.LayoutControlItem24.Location = New System.Drawing.Point(225, 237)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(186, 24)
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutZakazka
        '
        Me.LayoutZakazka.Control = Me.BSearchLookUpEditZakazka
        Me.LayoutZakazka.Location = New System.Drawing.Point(431, 237)
        Me.LayoutZakazka.Name = "LayoutZakazka"
        Me.LayoutZakazka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutZakazka.Size = New System.Drawing.Size(370, 24)
        resources.ApplyResources(Me.LayoutZakazka, "LayoutZakazka")
        Me.LayoutZakazka.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayCtrlTypDokladu
        '
        Me.LayCtrlTypDokladu.Control = Me.BLookUpTypDokladu
        resources.ApplyResources(Me.LayCtrlTypDokladu, "LayCtrlTypDokladu")
        Me.LayCtrlTypDokladu.Location = New System.Drawing.Point(0, 143)
        Me.LayCtrlTypDokladu.Name = "LayCtrlTypDokladu"
        Me.LayCtrlTypDokladu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayCtrlTypDokladu.Size = New System.Drawing.Size(407, 24)
        Me.LayCtrlTypDokladu.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 193)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(831, 20)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(173, 213)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(52, 48)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(783, 37)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(48, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(711, 85)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(6, 6, 2, 2)
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(120, 48)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutFakturacnaAdresa
        '
        Me.LayoutFakturacnaAdresa.Control = Me.BGridLookUpEditFaktAdresa
        resources.ApplyResources(Me.LayoutFakturacnaAdresa, "LayoutFakturacnaAdresa")
        Me.LayoutFakturacnaAdresa.Location = New System.Drawing.Point(0, 61)
        Me.LayoutFakturacnaAdresa.Name = "LayoutFakturacnaAdresa"
        Me.LayoutFakturacnaAdresa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutFakturacnaAdresa.Size = New System.Drawing.Size(408, 24)
        Me.LayoutFakturacnaAdresa.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditICO
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(428, 37)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BLookUpEditICDPH
        Me.LayoutControlItem21.Location = New System.Drawing.Point(428, 61)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(283, 24)
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(408, 37)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(20, 96)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(407, 143)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(20, 50)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(411, 213)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(20, 48)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(347, 0)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(484, 37)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditVS
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(427, 143)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(178, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.ButtonEditKurz
        Me.LayoutControlItem13.Location = New System.Drawing.Point(176, 167)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(108, 26)
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.bCheckButtonZadavatVMene
        Me.LayoutControlItem31.Location = New System.Drawing.Point(284, 167)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem31.Size = New System.Drawing.Size(123, 26)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCisloPF, Me.LayoutControlItem11, Me.LayoutControlItemCisloOBJ})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(347, 37)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 7)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItemCisloPF
        '
        Me.LayoutControlItemCisloPF.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItemCisloPF.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItemCisloPF.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemCisloPF.Control = Me.BTextEditCisloFA
        resources.ApplyResources(Me.LayoutControlItemCisloPF, "LayoutControlItemCisloPF")
        Me.LayoutControlItemCisloPF.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemCisloPF.Name = "LayoutControlItemCisloPF"
        Me.LayoutControlItemCisloPF.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 4, 2)
        Me.LayoutControlItemCisloPF.Size = New System.Drawing.Size(138, 26)
        Me.LayoutControlItemCisloPF.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemCisloPF.TextSize = New System.Drawing.Size(12, 13)
        Me.LayoutControlItemCisloPF.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditDL
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(138, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 4, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(30, 26)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItemCisloOBJ
        '
        Me.LayoutControlItemCisloOBJ.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItemCisloOBJ.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItemCisloOBJ.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemCisloOBJ.Control = Me.BTextEditCisloDL
        resources.ApplyResources(Me.LayoutControlItemCisloOBJ, "LayoutControlItemCisloOBJ")
        Me.LayoutControlItemCisloOBJ.Location = New System.Drawing.Point(168, 0)
        Me.LayoutControlItemCisloOBJ.Name = "LayoutControlItemCisloOBJ"
        Me.LayoutControlItemCisloOBJ.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 4, 2)
        Me.LayoutControlItemCisloOBJ.Size = New System.Drawing.Size(170, 26)
        Me.LayoutControlItemCisloOBJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemCisloOBJ.TextSize = New System.Drawing.Size(9, 13)
        Me.LayoutControlItemCisloOBJ.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditFA
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(801, 237)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(30, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditFiltKartLenZaDodavatela
        Me.LayoutControlItem3.Location = New System.Drawing.Point(601, 37)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(182, 24)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutAdresaDorucenia
        '
        Me.LayoutAdresaDorucenia.Control = Me.BGridLookUpEditXnoAdresaDorucenia
        Me.LayoutAdresaDorucenia.Location = New System.Drawing.Point(0, 85)
        Me.LayoutAdresaDorucenia.Name = "LayoutAdresaDorucenia"
        Me.LayoutAdresaDorucenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutAdresaDorucenia.Size = New System.Drawing.Size(408, 24)
        resources.ApplyResources(Me.LayoutAdresaDorucenia, "LayoutAdresaDorucenia")
        Me.LayoutAdresaDorucenia.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditBankovyUcet
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(428, 85)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(283, 48)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(67, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 133)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(831, 10)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BLookUpEditXnoVlastnaAdresa
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 109)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(408, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(67, 13)
        '
        'layFormaUhrady
        '
        Me.layFormaUhrady.Control = Me.BImageComboBoxEditFormaUhrady
        resources.ApplyResources(Me.layFormaUhrady, "layFormaUhrady")
        Me.layFormaUhrady.Location = New System.Drawing.Point(427, 167)
        Me.layFormaUhrady.Name = "layFormaUhrady"
        Me.layFormaUhrady.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layFormaUhrady.Size = New System.Drawing.Size(178, 26)
        Me.layFormaUhrady.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BDateEditDatumVyzdvihnutia
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 261)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(173, 30)
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(95, 13)
        Me.BLayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.LayoutControlItem9, Me.BLayoutControlItemStavOBJ, Me.LayoutControlItem15, Me.BLayoutControlItemMail, Me.BLayoutControlItemHmotnost, Me.EmptySpaceItem15, Me.EmptySpaceItem16, Me.EmptySpaceItem5, Me.BLayoutControlItemObjem, Me.lcZodpovedny, Me.LayoutControlItem1, Me.BLayoutControlItemPlocha, Me.LayoutControlItem18, Me.BLayoutControlItemZadatVelicinyManualne, Me.EmptySpaceItem14, Me.BLayoutControlItem7, Me.BLayoutControlItem12, Me.BLayoutControlItem8, Me.BLayoutControlItem11, Me.BEmptySpaceItem2, Me.BLayoutControlItem3, Me.EmptySpaceItem4, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.LayoutControlItem12, Me.LayoutControlItem23, Me.BLayoutControlItem1, Me.BLayoutControlItem9})
    End Sub
#End Region

End Class
End Namespace
