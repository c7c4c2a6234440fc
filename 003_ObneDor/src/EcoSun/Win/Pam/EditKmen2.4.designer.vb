Namespace EcoSun.Win.Pam
Partial Class EditKmen2
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: Nasledovná procedúra je vyžadovaná Windows Form Designerom
    'Môže byť upravované pomocou Windows Form Designera.  
    'Nemodifikujte ju pomocou editora zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKmen2))
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(411, 24)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(138, 13)
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(426, 48)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(411, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.Control = Me.BGridLookUpEditSocialnaPoistovna
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(426, 58)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem33.Size = New System.Drawing.Size(411, 24)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem18.Control = Me.BGridLookUpEditZdravotnaPoistovna
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(426, 82)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(411, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem19.Control = Me.BEnumGridLookUpEditZdravotnyStav
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(426, 106)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(411, 24)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(138, 13)
        Me.LCZdrStavPlatiOd.Control = Me.BDateEditZdravStavOd
        Me.LCZdrStavPlatiOd.Location = New System.Drawing.Point(426, 130)
        Me.LCZdrStavPlatiOd.Name = "LCZdrStavPlatiOd"
        Me.LCZdrStavPlatiOd.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LCZdrStavPlatiOd.Size = New System.Drawing.Size(411, 24)
        resources.ApplyResources(Me.LCZdrStavPlatiOd, "LCZdrStavPlatiOd")
        Me.LCZdrStavPlatiOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZdrStavPlatiOd.TextLocation = DevExpress.Utils.Locations.Left
        Me.LCZdrStavPlatiOd.TextSize = New System.Drawing.Size(212, 13)
        Me.LCZdrStavPlatiOd.TextToControlDistance = 5
        Me.LayoutControlItem37.Control = Me.BEnumGridLookUpEditPohlavie
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 236)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem37.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem29.Control = Me.BCheckEditStatutar50Percent
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(426, 190)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(411, 24)
        Me.LayoutControlItem29.TextVisible = False
        Me.LayoutControlItem10.Control = Me.BLookUpEditRodinnyStav
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 260)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem34.Control = Me.BCheckEditDochodcaZrazky
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(426, 238)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem34.Size = New System.Drawing.Size(411, 24)
        Me.LayoutControlItem34.TextVisible = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 226)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 2, 2)
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(413, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(426, 178)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(0, 12)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 12)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(411, 12)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 284)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(837, 13)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(214, 0)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(199, 24)
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(214, 72)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(199, 24)
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(214, 120)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(199, 58)
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(214, 236)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(199, 48)
        Me.BLayoutControlItem1.Control = Me.BDateEditZdravStavOdZP
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(426, 154)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(411, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(212, 20)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        Me.BLayoutControlItem2.Control = Me.BLookUpEditXpcStatNarodenia
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 202)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(413, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(138, 13)
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(426, 262)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(411, 22)
        Me.lcStatutar50Od.Control = Me.BDateEditStatutar50OD
        Me.lcStatutar50Od.Location = New System.Drawing.Point(532, 214)
        Me.lcStatutar50Od.Name = "lcStatutar50Od"
        Me.lcStatutar50Od.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.lcStatutar50Od.Size = New System.Drawing.Size(153, 24)
        resources.ApplyResources(Me.lcStatutar50Od, "lcStatutar50Od")
        Me.lcStatutar50Od.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lcStatutar50Od.TextSize = New System.Drawing.Size(40, 20)
        Me.lcStatutar50Od.TextToControlDistance = 5
        Me.lcStatutar50Do.Control = Me.BDateEditStatutar50DO
        Me.lcStatutar50Do.Location = New System.Drawing.Point(685, 214)
        Me.lcStatutar50Do.Name = "lcStatutar50Do"
        Me.lcStatutar50Do.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.lcStatutar50Do.Size = New System.Drawing.Size(152, 24)
        resources.ApplyResources(Me.lcStatutar50Do, "lcStatutar50Do")
        Me.lcStatutar50Do.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lcStatutar50Do.TextSize = New System.Drawing.Size(40, 20)
        Me.lcStatutar50Do.TextToControlDistance = 5
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(426, 214)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(106, 24)
        Me.OsobaJeSkolena.Control = Me.BCheckEditOsobaSkolena
        Me.OsobaJeSkolena.Location = New System.Drawing.Point(426, 262)
        Me.OsobaJeSkolena.Name = "OsobaJeSkolena"
        Me.OsobaJeSkolena.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.OsobaJeSkolena.Size = New System.Drawing.Size(205, 24)
        resources.ApplyResources(Me.OsobaJeSkolena, "OsobaJeSkolena")
        Me.OsobaJeSkolena.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.LayoutControlItem6, Me.EmptySpaceItem13, Me.LayoutControlItem12, Me.LayoutControlItem22, Me.LayoutControlItem30, Me.EmptySpaceItem14, Me.LayoutControlItem39, Me.EmptySpaceItem15, Me.EmptySpaceItem18, Me.LayoutControlItem32, Me.EmptySpaceItem19, Me.EmptySpaceItem20, Me.LayoutControlItem44, Me.EmptySpaceItem21, Me.LayoutControlItemPostovaAdresa, Me.LayoutControlItem36, Me.EmptySpaceItem27, Me.EmptySpaceItem28, Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.LCCisla, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.LayoutControlItemDomacaAdresa, Me.LayoutControlItem14, Me.EmptySpaceItem30, Me.BLayoutControlItem8, Me.LayoutControlItem31, Me.EmptySpaceItem29, Me.BLayoutControlItem9, Me.EmptySpaceItem16, Me.EmptySpaceItem31})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(837, 297)
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 287)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(837, 10)
        Me.LayoutControlItem6.Control = Me.BTextEditObcianskyPreukaz
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 142)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(138, 13)
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(415, 277)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(422, 10)
        Me.LayoutControlItem12.Control = Me.BTextEditPreukaz
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 166)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem22.Control = Me.BTextEditRodneCisloZPCudzi
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(355, 24)
        Me.LayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(230, 13)
        Me.LayoutControlItem22.TextToControlDistance = 5
        Me.LayoutControlItem30.Control = Me.BTextEditRokyPredNastupom
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 200)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem30.Size = New System.Drawing.Size(215, 24)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(138, 13)
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(404, 0)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(11, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(11, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(11, 287)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem39.Control = Me.BGridLookUpEditOdborovyZvaz
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(415, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem39.Size = New System.Drawing.Size(422, 24)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(138, 13)
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(415, 24)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(422, 20)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(0, 132)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(404, 10)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Control = Me.bDateEditZaciatokSporeniaSOLLATRA
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 234)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem32.Size = New System.Drawing.Size(404, 24)
        Me.LayoutControlItem32.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(226, 13)
        Me.LayoutControlItem32.TextToControlDistance = 5
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(0, 190)
        Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(404, 10)
        Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(0, 224)
        Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(404, 10)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem44.Control = Me.BDateEditDochodkovyVek
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 258)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem44.Size = New System.Drawing.Size(404, 29)
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(226, 13)
        Me.LayoutControlItem44.TextToControlDistance = 5
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(415, 165)
        Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(422, 10)
        Me.EmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPostovaAdresa.Control = Me.BLookUpEditXnoPostovaAdresa
        resources.ApplyResources(Me.LayoutControlItemPostovaAdresa, "LayoutControlItemPostovaAdresa")
        Me.LayoutControlItemPostovaAdresa.Location = New System.Drawing.Point(415, 199)
        Me.LayoutControlItemPostovaAdresa.Name = "LayoutControlItemPostovaAdresa"
        Me.LayoutControlItemPostovaAdresa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemPostovaAdresa.Size = New System.Drawing.Size(422, 24)
        Me.LayoutControlItemPostovaAdresa.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem36.Control = Me.BLookUpEditXnoHlBanUcet
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(415, 223)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem36.Size = New System.Drawing.Size(422, 24)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(138, 13)
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(355, 24)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(49, 24)
        Me.EmptySpaceItem28.Location = New System.Drawing.Point(214, 142)
        Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Size = New System.Drawing.Size(190, 48)
        Me.LayoutControlItem1.Control = Me.BTextEditOSC
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(415, 247)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(242, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(138, 13)
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(657, 247)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(180, 30)
        Me.LCCisla.Control = Me.UPanelCisla1
        Me.LCCisla.Location = New System.Drawing.Point(415, 44)
        Me.LCCisla.Name = "LCCisla"
        Me.LCCisla.Size = New System.Drawing.Size(422, 73)
        resources.ApplyResources(Me.LCCisla, "LCCisla")
        Me.LCCisla.TextSize = New System.Drawing.Size(138, 13)
        Me.BLayoutControlItem3.Control = Me.BCheckEditCudzinecBezPobytuSR
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 78)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItem3.TextVisible = False
        Me.BLayoutControlItem4.Control = Me.BTextEditDicZamestnanca
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 102)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 5, 5)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(300, 30)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(138, 13)
        Me.BLayoutControlItem5.Control = Me.BCheckEditNeuplatnenieMinVzNaZP
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(300, 30)
        Me.BLayoutControlItem5.TextVisible = False
        Me.LayoutControlItemDomacaAdresa.Control = Me.BLookUpEditXnoDomacaAdresa
        resources.ApplyResources(Me.LayoutControlItemDomacaAdresa, "LayoutControlItemDomacaAdresa")
        Me.LayoutControlItemDomacaAdresa.Location = New System.Drawing.Point(415, 175)
        Me.LayoutControlItemDomacaAdresa.Name = "LayoutControlItemDomacaAdresa"
        Me.LayoutControlItemDomacaAdresa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemDomacaAdresa.Size = New System.Drawing.Size(422, 24)
        Me.LayoutControlItemDomacaAdresa.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem14.Control = Me.BTextEditHesloPaska
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(415, 117)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(138, 13)
        Me.EmptySpaceItem30.Location = New System.Drawing.Point(657, 117)
        Me.EmptySpaceItem30.Name = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Size = New System.Drawing.Size(180, 24)
        Me.BLayoutControlItem8.Control = Me.BLookUpEditXnoPracEmail
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(415, 141)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(422, 24)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem31.Control = Me.BTextEditDniPredNastupom
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(215, 200)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem31.Size = New System.Drawing.Size(119, 24)
        Me.LayoutControlItem31.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(30, 13)
        Me.LayoutControlItem31.TextToControlDistance = 5
        Me.EmptySpaceItem29.Location = New System.Drawing.Point(334, 200)
        Me.EmptySpaceItem29.Name = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Size = New System.Drawing.Size(70, 24)
        Me.BLayoutControlItem9.Control = Me.BCalcEditZPbezPDDoRoku
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(355, 24)
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(230, 13)
        Me.BLayoutControlItem9.TextToControlDistance = 5
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(355, 0)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(49, 24)
        Me.EmptySpaceItem31.Location = New System.Drawing.Point(300, 48)
        Me.EmptySpaceItem31.Name = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Size = New System.Drawing.Size(104, 84)
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23, Me.LayoutControlItem16, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem6})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(837, 297)
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlItem23.Control = Me.BLookUpEditNajvyssieVzdelanieTR
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(551, 24)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem16.Control = Me.BTextEditRokUkonceniaVzdelania
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(275, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem25.Control = Me.BSearchLookUpEditKodSkoly
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(551, 24)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem26.Control = Me.BSearchLookUpEditKodOdboduVzdelania
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 10, 2, 2)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(551, 24)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(138, 13)
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(837, 201)
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(551, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(286, 96)
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(275, 24)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(276, 24)
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(138, 0)
        Me.EmptySpaceItem6.TextVisible = True
        Me.LayoutControlItem42.Control = Me.UPanelEditLabel1
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem42.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem42.MinSize = New System.Drawing.Size(394, 34)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(861, 34)
        Me.LayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem42.TextVisible = False
        Me.LCZamestnanec.Control = Me.BXtraTabControlZamestnanec
        Me.LCZamestnanec.Location = New System.Drawing.Point(0, 378)
        Me.LCZamestnanec.Name = "LCZamestnanec"
        Me.LCZamestnanec.Size = New System.Drawing.Size(861, 217)
        Me.LCZamestnanec.TextVisible = False
        Me.LayoutControlItem35.Control = Me.BLookUpEditXnoHlBanUcet
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(563, 60)
        Me.LayoutControlItem35.Name = "LayoutControlItem30"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(243, 30)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(64, 13)
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(978, 126)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(752, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl2)
        Me.IconOptions.Icon = CType(resources.GetObject("EditKmen2.IconOptions.Icon"), System.Drawing.Icon)
        Me.LabelDisplayColumn = "CeleMeno"
        Me.LabelDisplayImage = My.Resources.Resources.user
        Me.Name = "EditKmen2"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl2, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.BCheckEditOsobaSkolena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNastupu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNastupu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVystupu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVystupu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditStatutar50DO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditStatutar50DO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditStatutar50OD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditStatutar50OD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZPbezPDDoRoku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPracEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeuplatnenieMinVzNaZP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDicZamestnanca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCudzinecBezPobytuSR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStatNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZdravStavOdZP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZdravStavOdZP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControlZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControlZamestnanec.ResumeLayout(False)
        CType(Me.BDateEditDatVrateniaOdvodovBPD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatVrateniaOdvodovBPD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUplZmenyZdravStavu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUplZmenyZdravStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
End Namespace
