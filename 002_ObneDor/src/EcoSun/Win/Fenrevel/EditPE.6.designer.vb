Namespace EcoSun.Win.Fenrevel
Partial Class EditPE
    Inherits EditDokladExterny

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPE))
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 1)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(362, 23)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayCtrlTypDokladu
        '
        Me.LayCtrlTypDokladu.Control = Me.BLookUpTypDokladu
        resources.ApplyResources(Me.LayCtrlTypDokladu, "LayCtrlTypDokladu")
        Me.LayCtrlTypDokladu.Location = New System.Drawing.Point(0, 128)
        Me.LayCtrlTypDokladu.Name = "LayCtrlTypDokladu"
        Me.LayCtrlTypDokladu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayCtrlTypDokladu.Size = New System.Drawing.Size(362, 24)
        Me.LayCtrlTypDokladu.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutZakazka
        '
        Me.LayoutZakazka.Control = Me.BSearchLookUpEditZakazka
        Me.LayoutZakazka.Location = New System.Drawing.Point(579, 246)
        Me.LayoutZakazka.Name = "LayoutZakazka"
        Me.LayoutZakazka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutZakazka.Size = New System.Drawing.Size(247, 24)
        resources.ApplyResources(Me.LayoutZakazka, "LayoutZakazka")
        Me.LayoutZakazka.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCheckEditDobropis
        Me.LayoutControlItem20.Location = New System.Drawing.Point(462, 128)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(125, 24)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditDatumV
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(382, 222)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(177, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BDateEditDatumP
        Me.LayoutControlItem13.Location = New System.Drawing.Point(579, 222)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(173, 24)
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BDateEditDatumSplatnosti
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 246)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(173, 24)
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BLookUpEditUcetFA
        Me.LayoutControlItem27.Location = New System.Drawing.Point(193, 246)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(169, 24)
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BLookUpEditXpcHS
        Me.LayoutControlItem24.Location = New System.Drawing.Point(382, 246)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(177, 24)
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditVS_DL
        Me.LayoutControlItem16.Location = New System.Drawing.Point(382, 152)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(156, 24)
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 202)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(110, 20)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(826, 20)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 108)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(110, 20)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(826, 20)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(752, 222)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(74, 24)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(538, 152)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BGridLookUpEditFaktAdresa
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(362, 24)
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(538, 176)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(288, 26)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BTextEditICO
        Me.LayoutControlItem28.Location = New System.Drawing.Point(382, 36)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem28.Size = New System.Drawing.Size(173, 24)
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BLookUpEditICDPH
        Me.LayoutControlItem21.Location = New System.Drawing.Point(382, 60)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(361, 24)
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(362, 36)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(20, 72)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(362, 128)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(20, 74)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(362, 222)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(20, 48)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(559, 222)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(20, 48)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(173, 222)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(20, 48)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(743, 36)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(83, 24)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(743, 84)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(83, 24)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(555, 36)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(743, 60)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(83, 24)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(500, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(326, 36)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BSimpleButtonObjednavky
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(233, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 4, 1)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(129, 36)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCisloFa, Me.LayoutControlItem11, Me.LayoutControlItemCisloD})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(233, 36)
        Me.LayoutControlGroup3.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 7)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItemCisloFa
        '
        Me.LayoutControlItemCisloFa.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItemCisloFa.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItemCisloFa.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemCisloFa.Control = Me.BTextEditCisloFA
        resources.ApplyResources(Me.LayoutControlItemCisloFa, "LayoutControlItemCisloFa")
        Me.LayoutControlItemCisloFa.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemCisloFa.Name = "LayoutControlItemCisloFa"
        Me.LayoutControlItemCisloFa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 4, 2)
        Me.LayoutControlItemCisloFa.Size = New System.Drawing.Size(99, 25)
        Me.LayoutControlItemCisloFa.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemCisloFa.TextSize = New System.Drawing.Size(15, 13)
        Me.LayoutControlItemCisloFa.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditDL
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(99, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(29, 25)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(29, 25)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 4, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(29, 25)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItemCisloD
        '
        Me.LayoutControlItemCisloD.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItemCisloD.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItemCisloD.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemCisloD.Control = Me.BTextEditCisloDL
        resources.ApplyResources(Me.LayoutControlItemCisloD, "LayoutControlItemCisloD")
        Me.LayoutControlItemCisloD.Location = New System.Drawing.Point(128, 0)
        Me.LayoutControlItemCisloD.Name = "LayoutControlItemCisloD"
        Me.LayoutControlItemCisloD.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 5, 4, 2)
        Me.LayoutControlItemCisloD.Size = New System.Drawing.Size(96, 25)
        Me.LayoutControlItemCisloD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemCisloD.TextSize = New System.Drawing.Size(14, 13)
        Me.LayoutControlItemCisloD.TextToControlDistance = 5
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BLookUpEditMena
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(173, 24)
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.ButtonEditKurz
        Me.LayoutControlItem42.Location = New System.Drawing.Point(173, 152)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem42.Size = New System.Drawing.Size(90, 26)
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditKV
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 176)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(173, 26)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditVS
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(183, 178)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(179, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.bCheckButtonZadavatVMene
        Me.LayoutControlItem31.Location = New System.Drawing.Point(263, 152)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem31.Size = New System.Drawing.Size(99, 26)
        Me.LayoutControlItem31.TextVisible = False
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(173, 178)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 24)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditFA
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(575, 36)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 1, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(168, 24)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(782, 128)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(44, 24)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BLookUpEditBankovyUcet
        Me.LayoutControlItem26.Location = New System.Drawing.Point(382, 84)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(361, 24)
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BGridLookUpEditDodaciaAdresa
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 83)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem34.Size = New System.Drawing.Size(362, 25)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(67, 13)
        '
        'layFormaUhrady
        '
        Me.layFormaUhrady.Control = Me.BImageComboBoxEditFormaUhrady
        Me.layFormaUhrady.Location = New System.Drawing.Point(382, 176)
        Me.layFormaUhrady.Name = "layFormaUhrady"
        Me.layFormaUhrady.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layFormaUhrady.Size = New System.Drawing.Size(156, 26)
        resources.ApplyResources(Me.layFormaUhrady, "layFormaUhrady")
        Me.layFormaUhrady.TextSize = New System.Drawing.Size(67, 13)
        '
        'layNeponukatVPrikazochNaUhradu
        '
        Me.layNeponukatVPrikazochNaUhradu.Control = Me.BCheckEditNeponukatVPrikazochNaUhradu
        Me.layNeponukatVPrikazochNaUhradu.Location = New System.Drawing.Point(587, 128)
        Me.layNeponukatVPrikazochNaUhradu.Name = "layNeponukatVPrikazochNaUhradu"
        Me.layNeponukatVPrikazochNaUhradu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layNeponukatVPrikazochNaUhradu.Size = New System.Drawing.Size(195, 24)
        resources.ApplyResources(Me.layNeponukatVPrikazochNaUhradu, "layNeponukatVPrikazochNaUhradu")
        Me.layNeponukatVPrikazochNaUhradu.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditDph68D
        Me.LayoutControlItem3.Location = New System.Drawing.Point(382, 128)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(80, 24)
        Me.LayoutControlItem3.TextVisible = False
        '
        'layGenerovatKorekcnePolozkyPreDPH
        '
        Me.layGenerovatKorekcnePolozkyPreDPH.Control = Me.BCheckEditGenerovatKorekcnePolozkyPreDPH
        Me.layGenerovatKorekcnePolozkyPreDPH.Location = New System.Drawing.Point(548, 152)
        Me.layGenerovatKorekcnePolozkyPreDPH.Name = "layGenerovatKorekcnePolozkyPreDPH"
        Me.layGenerovatKorekcnePolozkyPreDPH.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layGenerovatKorekcnePolozkyPreDPH.Size = New System.Drawing.Size(278, 24)
        resources.ApplyResources(Me.layGenerovatKorekcnePolozkyPreDPH, "layGenerovatKorekcnePolozkyPreDPH")
        Me.layGenerovatKorekcnePolozkyPreDPH.TextVisible = False
        '
        'layPripojitDL
        '
        Me.layPripojitDL.Control = Me.BSimpleButtonPripojitDL
        Me.layPripojitDL.Location = New System.Drawing.Point(362, 0)
        Me.layPripojitDL.Name = "layPripojitDLFA"
        Me.layPripojitDL.Size = New System.Drawing.Size(138, 36)
        resources.ApplyResources(Me.layPripojitDL, "layPripojitDL")
        Me.layPripojitDL.TextVisible = False
        '
        'LayoutControlGroupIntrastat
        '
        Me.LayoutControlGroupIntrastat.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.EmptySpaceItem19, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.EmptySpaceItem20, Me.BLayoutControlItem6, Me.BLayoutControlItemClenskyStatEU, Me.LayoutControlIintrastatNezaradit, Me.BLayoutControlItemIntrastatObdobie, Me.EmptySpaceItem22, Me.BLayoutControlItem1, Me.BLayoutControlItem5, Me.EmptySpaceItem21})
        Me.LayoutControlGroupIntrastat.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupIntrastat.Name = "LayoutControlGroupIntrastat"
        Me.LayoutControlGroupIntrastat.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupIntrastat.Size = New System.Drawing.Size(826, 270)
        resources.ApplyResources(Me.LayoutControlGroupIntrastat, "LayoutControlGroupIntrastat")
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditClenskyStat
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(171, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(826, 174)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditXpcIntraDruhObchodu
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(372, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditXpcIntraRegion
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(181, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(171, 0)
        Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BLookUpEditXpcKrajinaPovodu
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(382, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(171, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(72, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BLayoutControlItemClenskyStatEU
        '
        Me.BLayoutControlItemClenskyStatEU.Control = Me.BLookUpEditXpcClenskyStatEU
        resources.ApplyResources(Me.BLayoutControlItemClenskyStatEU, "BLayoutControlItemClenskyStatEU")
        Me.BLayoutControlItemClenskyStatEU.Location = New System.Drawing.Point(553, 24)
        Me.BLayoutControlItemClenskyStatEU.Name = "BLayoutControlItemClenskyStatEU"
        Me.BLayoutControlItemClenskyStatEU.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemClenskyStatEU.Size = New System.Drawing.Size(273, 24)
        Me.BLayoutControlItemClenskyStatEU.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemClenskyStatEU.TextSize = New System.Drawing.Size(75, 13)
        Me.BLayoutControlItemClenskyStatEU.TextToControlDistance = 5
        '
        'LayoutControlIintrastatNezaradit
        '
        Me.LayoutControlIintrastatNezaradit.Control = Me.BCheckEditIntrastatNezaradit
        resources.ApplyResources(Me.LayoutControlIintrastatNezaradit, "LayoutControlIintrastatNezaradit")
        Me.LayoutControlIintrastatNezaradit.Location = New System.Drawing.Point(553, 0)
        Me.LayoutControlIintrastatNezaradit.Name = "LayoutControlIintrastatNezaradit"
        Me.LayoutControlIintrastatNezaradit.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlIintrastatNezaradit.Size = New System.Drawing.Size(273, 24)
        Me.LayoutControlIintrastatNezaradit.TextVisible = False
        '
        'BLayoutControlItemIntrastatObdobie
        '
        Me.BLayoutControlItemIntrastatObdobie.Control = Me.BTextEditIntrastatObdobie
        resources.ApplyResources(Me.BLayoutControlItemIntrastatObdobie, "BLayoutControlItemIntrastatObdobie")
        Me.BLayoutControlItemIntrastatObdobie.Location = New System.Drawing.Point(382, 24)
        Me.BLayoutControlItemIntrastatObdobie.Name = "BLayoutControlItemIntrastatObdobie"
        Me.BLayoutControlItemIntrastatObdobie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemIntrastatObdobie.Size = New System.Drawing.Size(171, 24)
        Me.BLayoutControlItemIntrastatObdobie.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(382, 48)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(444, 48)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXpcDopravaIntrastat
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(372, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BLookUpEditXpcIntraDodacie
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(372, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(92, 13)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(372, 0)
        Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SplitterItemPolozky
        '
        Me.SplitterItemPolozky.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItemPolozky.Location = New System.Drawing.Point(0, 320)
        Me.SplitterItemPolozky.Name = "SplitterItemPolozky"
        Me.SplitterItemPolozky.Size = New System.Drawing.Size(850, 10)
        '
        'BDateEdit3
        '
        resources.ApplyResources(Me.BDateEdit3, "BDateEdit3")
        Me.BDateEdit3.EnterIndex = 0
        Me.BDateEdit3.EnterMoveNextControl = True
        Me.BDateEdit3.EnterStop = False
        Me.BDateEdit3.HodnotaAutomatickyPamatat = False
        Me.BDateEdit3.Name = "BDateEdit3"
        Me.BDateEdit3.NoUpAndDown = False
        Me.BDateEdit3.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEdit3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEdit3.Properties.Mask.EditMask = resources.GetString("BDateEdit3.Properties.Mask.EditMask")
        Me.BDateEdit3.Properties.Mask.MaskType = CType(resources.GetObject("BDateEdit3.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEdit3.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEdit3.Properties.ShowWeekNumbers = True
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'EditPE
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IsMdiContainer = True
        Me.Name = "EditPE"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNezobrazitSkener.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriznak2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloObj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCasNarocnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditChystal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKontroloval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUhradaColnemuUradu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUhradaColnemuUradu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSkonto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSkontoDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriUhradeXDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercentoSkonta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNadobudnutia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNadobudnutia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeponukatVPrikazochNaUhradu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditFormaUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcKrajinaPovodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcIntraDodacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcIntraRegion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcIntraDruhObchodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditClenskyStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDopravaIntrastat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFiltKartLenZaDodavatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditFaktAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVS_DL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboDphVypocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDph68D.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditKurzDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVytvorilPR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCMCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCMZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVlICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub


End Class
End Namespace
