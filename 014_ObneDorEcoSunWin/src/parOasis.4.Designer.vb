Partial Class parOasis
    Inherits ObneDor.EcoSun.Win._parEcoSun

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasis))
        BLayoutControlItem4.Location = New System.Drawing.Point(0, 65)
        BLayoutControlItem4.Name = "BLayoutControlItem4"
        BLayoutControlItem4.Size = New System.Drawing.Size(215, 24)
        BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        BLayoutControlItem4.TextVisible = False
        EmptySpaceItem12.AllowHotTrack = False
        EmptySpaceItem12.Location = New System.Drawing.Point(215, 65)
        EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        EmptySpaceItem12.Name = "EmptySpaceItem12"
        EmptySpaceItem12.Size = New System.Drawing.Size(10, 24)
        EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        SimpleLabelItem6.AllowHotTrack = False
        SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        SimpleLabelItem6.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(SimpleLabelItem6, "SimpleLabelItem6")
        SimpleLabelItem6.Location = New System.Drawing.Point(0, 523)
        SimpleLabelItem6.Name = "SimpleLabelItem6"
        SimpleLabelItem6.Size = New System.Drawing.Size(533, 17)
        SimpleLabelItem6.TextSize = New System.Drawing.Size(170, 13)
        EmptySpaceItem14.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem14, "EmptySpaceItem14")
        EmptySpaceItem14.Location = New System.Drawing.Point(0, 513)
        EmptySpaceItem14.MaxSize = New System.Drawing.Size(0, 10)
        EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        EmptySpaceItem14.Name = "EmptySpaceItem14"
        EmptySpaceItem14.Size = New System.Drawing.Size(533, 10)
        EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        EmptySpaceItem3.AllowHotTrack = False
        EmptySpaceItem3.Location = New System.Drawing.Point(0, 848)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New System.Drawing.Size(533, 10)
        EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        BLayoutControlItem2.Control = BLookUpEditHS
        BLayoutControlItem2.Location = New System.Drawing.Point(0, 564)
        BLayoutControlItem2.Name = "BLayoutControlItem2"
        BLayoutControlItem2.Size = New System.Drawing.Size(254, 24)
        resources.ApplyResources(BLayoutControlItem2, "BLayoutControlItem2")
        BLayoutControlItem2.TextSize = New System.Drawing.Size(170, 13)
        EmptySpaceItem5.AllowHotTrack = False
        EmptySpaceItem5.Location = New System.Drawing.Point(254, 564)
        EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 10)
        EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        EmptySpaceItem5.Name = "EmptySpaceItem5"
        EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItemViacEAN1.Control = BCheckEditFiltrovatTypyPodlaHS
        resources.ApplyResources(LayoutControlItemViacEAN1, "LayoutControlItemViacEAN1")
        LayoutControlItemViacEAN1.Location = New System.Drawing.Point(264, 564)
        LayoutControlItemViacEAN1.Name = "LayoutControlItemViacEAN1"
        LayoutControlItemViacEAN1.Size = New System.Drawing.Size(269, 24)
        LayoutControlItemViacEAN1.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItemViacEAN1.TextVisible = False
        BLayoutControlItem3.Control = BLookUpEditSkladPredvoleny
        BLayoutControlItem3.Location = New System.Drawing.Point(0, 540)
        BLayoutControlItem3.Name = "BLayoutControlItem3"
        BLayoutControlItem3.Size = New System.Drawing.Size(254, 24)
        resources.ApplyResources(BLayoutControlItem3, "BLayoutControlItem3")
        BLayoutControlItem3.TextSize = New System.Drawing.Size(170, 13)
        EmptySpaceItem16.AllowHotTrack = False
        EmptySpaceItem16.Location = New System.Drawing.Point(225, 113)
        EmptySpaceItem16.Name = "EmptySpaceItem16"
        EmptySpaceItem16.Size = New System.Drawing.Size(308, 24)
        EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        layKusyPocetDesMiest.Control = BSpinEditKusyPocetDesMiest
        layKusyPocetDesMiest.Location = New System.Drawing.Point(0, 455)
        layKusyPocetDesMiest.Name = "layKusyPocetDesMiest"
        layKusyPocetDesMiest.Size = New System.Drawing.Size(285, 24)
        resources.ApplyResources(layKusyPocetDesMiest, "layKusyPocetDesMiest")
        layKusyPocetDesMiest.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        layKusyPocetDesMiest.TextSize = New System.Drawing.Size(226, 13)
        layKusyPocetDesMiest.TextToControlDistance = 5
        LayoutControlItem11.Control = BCheckedComboBoxEditPovoleneSklady
        resources.ApplyResources(LayoutControlItem11, "LayoutControlItem11")
        LayoutControlItem11.Location = New System.Drawing.Point(264, 540)
        LayoutControlItem11.Name = "LayoutControlItem11"
        LayoutControlItem11.Size = New System.Drawing.Size(269, 24)
        LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LayoutControlItem11.TextSize = New System.Drawing.Size(77, 13)
        LayoutControlItem11.TextToControlDistance = 5
        EmptySpaceItem15.AllowHotTrack = False
        EmptySpaceItem15.Location = New System.Drawing.Point(254, 540)
        EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        EmptySpaceItem15.Name = "EmptySpaceItem15"
        EmptySpaceItem15.Size = New System.Drawing.Size(10, 24)
        EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        BLayoutControlItemKartaSuvisiace.Control = BCheckEditKartaSuvisiace
        BLayoutControlItemKartaSuvisiace.Location = New System.Drawing.Point(0, 137)
        BLayoutControlItemKartaSuvisiace.Name = "BLayoutControlItemKartaSuvisiace"
        BLayoutControlItemKartaSuvisiace.Size = New System.Drawing.Size(187, 24)
        BLayoutControlItemKartaSuvisiace.TextSize = New System.Drawing.Size(0, 0)
        BLayoutControlItemKartaSuvisiace.TextVisible = False
        BLayoutControlItemKartaSuvisiaceDoklady.Control = BImageComboBoxEditKartaSuvisiaceDoklady
        BLayoutControlItemKartaSuvisiaceDoklady.Location = New System.Drawing.Point(197, 137)
        BLayoutControlItemKartaSuvisiaceDoklady.Name = "BLayoutControlItemKartaSuvisiaceDoklady"
        BLayoutControlItemKartaSuvisiaceDoklady.Size = New System.Drawing.Size(214, 24)
        resources.ApplyResources(BLayoutControlItemKartaSuvisiaceDoklady, "BLayoutControlItemKartaSuvisiaceDoklady")
        BLayoutControlItemKartaSuvisiaceDoklady.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        BLayoutControlItemKartaSuvisiaceDoklady.TextSize = New System.Drawing.Size(55, 13)
        BLayoutControlItemKartaSuvisiaceDoklady.TextToControlDistance = 5
        EmptySpaceItem9.AllowHotTrack = False
        EmptySpaceItem9.Location = New System.Drawing.Point(187, 137)
        EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        EmptySpaceItem9.Name = "EmptySpaceItem9"
        EmptySpaceItem9.Size = New System.Drawing.Size(10, 24)
        EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        EmptySpaceItem13.AllowHotTrack = False
        EmptySpaceItem13.Location = New System.Drawing.Point(411, 137)
        EmptySpaceItem13.Name = "EmptySpaceItem13"
        EmptySpaceItem13.Size = New System.Drawing.Size(122, 24)
        EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        LayoutPovoleneTypyVE.Control = BCheckedComboBoxEditPovoleneTypyVE
        resources.ApplyResources(LayoutPovoleneTypyVE, "LayoutPovoleneTypyVE")
        LayoutPovoleneTypyVE.Location = New System.Drawing.Point(0, 598)
        LayoutPovoleneTypyVE.Name = "LayoutPovoleneTypyVE"
        LayoutPovoleneTypyVE.Size = New System.Drawing.Size(533, 24)
        LayoutPovoleneTypyVE.TextSize = New System.Drawing.Size(170, 13)
        LayoutPovoleneTypyPE.Control = BCheckedComboBoxEditPovoleneTypyPE
        resources.ApplyResources(LayoutPovoleneTypyPE, "LayoutPovoleneTypyPE")
        LayoutPovoleneTypyPE.Location = New System.Drawing.Point(0, 622)
        LayoutPovoleneTypyPE.Name = "LayoutPovoleneTypyPE"
        LayoutPovoleneTypyPE.Size = New System.Drawing.Size(533, 24)
        LayoutPovoleneTypyPE.TextSize = New System.Drawing.Size(170, 13)
        LayoutPovoleneTypyVI.Control = BCheckedComboBoxEditPovoleneTypyVI
        resources.ApplyResources(LayoutPovoleneTypyVI, "LayoutPovoleneTypyVI")
        LayoutPovoleneTypyVI.Location = New System.Drawing.Point(0, 646)
        LayoutPovoleneTypyVI.Name = "LayoutPovoleneTypyVI"
        LayoutPovoleneTypyVI.Size = New System.Drawing.Size(533, 24)
        LayoutPovoleneTypyVI.TextSize = New System.Drawing.Size(170, 13)
        LayoutPovoleneTypyPI.Control = BCheckedComboBoxEditPovoleneTypyPI
        resources.ApplyResources(LayoutPovoleneTypyPI, "LayoutPovoleneTypyPI")
        LayoutPovoleneTypyPI.Location = New System.Drawing.Point(0, 670)
        LayoutPovoleneTypyPI.Name = "LayoutPovoleneTypyPI"
        LayoutPovoleneTypyPI.Size = New System.Drawing.Size(533, 24)
        LayoutPovoleneTypyPI.TextSize = New System.Drawing.Size(170, 13)
        LayoutPovoleneTypyODPFV.Control = BCheckedComboBoxEditPovoleneTypyODPFV
        resources.ApplyResources(LayoutPovoleneTypyODPFV, "LayoutPovoleneTypyODPFV")
        LayoutPovoleneTypyODPFV.Location = New System.Drawing.Point(0, 694)
        LayoutPovoleneTypyODPFV.Name = "LayoutPovoleneTypyODPFV"
        LayoutPovoleneTypyODPFV.Size = New System.Drawing.Size(533, 24)
        LayoutPovoleneTypyODPFV.TextSize = New System.Drawing.Size(170, 13)
        LayoutPovoleneTypyOVPFD.Control = BCheckedComboBoxEditPovoleneTypyOVPFD
        resources.ApplyResources(LayoutPovoleneTypyOVPFD, "LayoutPovoleneTypyOVPFD")
        LayoutPovoleneTypyOVPFD.Location = New System.Drawing.Point(0, 718)
        LayoutPovoleneTypyOVPFD.Name = "LayoutPovoleneTypyOVPFD"
        LayoutPovoleneTypyOVPFD.Size = New System.Drawing.Size(533, 24)
        LayoutPovoleneTypyOVPFD.TextSize = New System.Drawing.Size(170, 13)
        LayoutPovoleneTypyCP.Control = BCheckedComboBoxEditPovoleneTypyCP
        resources.ApplyResources(LayoutPovoleneTypyCP, "LayoutPovoleneTypyCP")
        LayoutPovoleneTypyCP.Location = New System.Drawing.Point(0, 742)
        LayoutPovoleneTypyCP.Name = "LayoutPovoleneTypyCP"
        LayoutPovoleneTypyCP.Size = New System.Drawing.Size(533, 24)
        LayoutPovoleneTypyCP.TextSize = New System.Drawing.Size(170, 13)
        LayoutPovoleneTypyCD.Control = BCheckedComboBoxEditPovoleneTypyCD
        resources.ApplyResources(LayoutPovoleneTypyCD, "LayoutPovoleneTypyCD")
        LayoutPovoleneTypyCD.Location = New System.Drawing.Point(0, 766)
        LayoutPovoleneTypyCD.Name = "LayoutPovoleneTypyCD"
        LayoutPovoleneTypyCD.Size = New System.Drawing.Size(533, 24)
        LayoutPovoleneTypyCD.TextSize = New System.Drawing.Size(170, 13)
        SimpleLabelItem7.AllowHotTrack = False
        SimpleLabelItem7.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem7.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        SimpleLabelItem7.AppearanceItemCaption.Options.UseFont = True
        SimpleLabelItem7.Location = New System.Drawing.Point(0, 790)
        SimpleLabelItem7.Name = "SimpleLabelItem7"
        SimpleLabelItem7.Size = New System.Drawing.Size(533, 17)
        resources.ApplyResources(SimpleLabelItem7, "SimpleLabelItem7")
        SimpleLabelItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        SimpleLabelItem7.TextSize = New System.Drawing.Size(368, 13)
        EmptySpaceItem17.AllowHotTrack = False
        EmptySpaceItem17.Location = New System.Drawing.Point(0, 588)
        EmptySpaceItem17.MaxSize = New System.Drawing.Size(0, 10)
        EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
        EmptySpaceItem17.Name = "EmptySpaceItem17"
        EmptySpaceItem17.Size = New System.Drawing.Size(533, 10)
        EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        BLayoutControlItem5.Control = BLookUpEditXnoProfilVahy
        BLayoutControlItem5.Location = New System.Drawing.Point(0, 824)
        BLayoutControlItem5.Name = "BLayoutControlItem5"
        BLayoutControlItem5.Size = New System.Drawing.Size(533, 24)
        resources.ApplyResources(BLayoutControlItem5, "BLayoutControlItem5")
        BLayoutControlItem5.TextSize = New System.Drawing.Size(170, 13)
        SimpleLabelItemMasovyroba.AllowHotTrack = False
        SimpleLabelItemMasovyroba.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItemMasovyroba.AppearanceItemCaption.Font"), System.Drawing.Font)
        SimpleLabelItemMasovyroba.AppearanceItemCaption.Options.UseFont = True
        SimpleLabelItemMasovyroba.Location = New System.Drawing.Point(0, 807)
        SimpleLabelItemMasovyroba.Name = "SimpleLabelItemMasovyroba"
        SimpleLabelItemMasovyroba.Size = New System.Drawing.Size(533, 17)
        resources.ApplyResources(SimpleLabelItemMasovyroba, "SimpleLabelItemMasovyroba")
        SimpleLabelItemMasovyroba.TextSize = New System.Drawing.Size(170, 13)
        resources.ApplyResources(LayoutControlItem16, "LayoutControlItem16")
        LayoutControlItem16.Location = New System.Drawing.Point(0, 92)
        LayoutControlItem16.Name = "LayoutControlItem16"
        LayoutControlItem16.Size = New System.Drawing.Size(892, 106)
        LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem16.TextVisible = False
        '
        ' parOasis
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(BLayoutControl1)
        Me.Name = "parOasis"
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoProfilVahy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKartaSuvisiaceDoklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKartaSuvisiace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditKusyPocetDesMiest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSkladPredvoleny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditObjDoOkstavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVydatViacAkoDispStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZapornyOkstav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditViacEAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditKorekciaCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcMenaCeny1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditViacMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumLookUpEditZaokruhlovaniePredajnychCien.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditCharakterCeny1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditMetodaOcenovania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditPrirazkaC8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcMenaCeny2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcMenaCeny3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcMenaCeny4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcMenaCeny5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcMenaCeny6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcMenaCeny7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcMenaCeny8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumLookUpEditZaokruhlovanieNakupnychCien.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFiltrovatTypyPodlaHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPovoleneSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyVI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyODPFV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyOVPFD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyVE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPovoleneTypyPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemViacEAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlTypCeny1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjDoOkstavu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemViacEAN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKusyPocetDesMiest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKartaSuvisiace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKartaSuvisiaceDoklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPovoleneTypyVE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPovoleneTypyPE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPovoleneTypyVI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPovoleneTypyPI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPovoleneTypyODPFV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPovoleneTypyOVPFD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPovoleneTypyCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPovoleneTypyCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemMasovyroba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
