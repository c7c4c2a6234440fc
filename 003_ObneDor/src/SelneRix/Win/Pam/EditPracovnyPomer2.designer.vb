Namespace EcoSun.Win.Pam
Partial Class EditPracovnyPomer2
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: Nasledujúca procedúra je vyžadovaná pre Návrhára formulárov systému Windows
    'Môže sa modifikovať pomocou Návrhára formulárov systému Windows. Nemodifikujte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPracovnyPomer2))
        Me.BTextEditMiestoVykonuPrace.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup14
        '
        resources.ApplyResources(Me.LayoutControlGroup14, "LayoutControlGroup14")
        Me.LayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem51, Me.LayoutControlItem52})
        Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup14.Name = "LayoutControlGroup14"
        Me.LayoutControlGroup14.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup14.OptionsPrint.AppearanceGroupCaption.Font = CType(resources.GetObject("LayoutControlGroup14.OptionsPrint.AppearanceGroupCaption.Font"), System.Drawing.Font)
        Me.LayoutControlGroup14.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.LayoutControlGroup14.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("LayoutControlGroup14.OptionsPrint.AppearanceItem.Font"), System.Drawing.Font)
        Me.LayoutControlGroup14.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlGroup14.Size = New System.Drawing.Size(445, 55)
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.BCalcEditPredchRoky
        resources.ApplyResources(Me.LayoutControlItem51, "LayoutControlItem51")
        Me.LayoutControlItem51.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font"), System.Drawing.Font)
        Me.LayoutControlItem51.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem51.Size = New System.Drawing.Size(218, 30)
        Me.LayoutControlItem51.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem51.TextToControlDistance = 5
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.BCalcEditPredchdni
        resources.ApplyResources(Me.LayoutControlItem52, "LayoutControlItem52")
        Me.LayoutControlItem52.Location = New System.Drawing.Point(218, 0)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font1"), System.Drawing.Font)
        Me.LayoutControlItem52.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem52.Size = New System.Drawing.Size(219, 30)
        Me.LayoutControlItem52.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem52.TextToControlDistance = 5
        '
        'BLCCipID
        '
        Me.BLCCipID.Control = Me.BCalcEditCipID
        Me.BLCCipID.Location = New System.Drawing.Point(0, 203)
        Me.BLCCipID.Name = "BLCCipID"
        Me.BLCCipID.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 2, 2)
        Me.BLCCipID.Size = New System.Drawing.Size(369, 24)
        resources.ApplyResources(Me.BLCCipID, "BLCCipID")
        Me.BLCCipID.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCCipID.TextSize = New System.Drawing.Size(140, 13)
        Me.BLCCipID.TextToControlDistance = 5
        '
        'BLCCipInterneID
        '
        Me.BLCCipInterneID.Control = Me.BTextEditCipInterneID
        Me.BLCCipInterneID.Location = New System.Drawing.Point(0, 203)
        Me.BLCCipInterneID.Name = "BLCCipInterneID"
        Me.BLCCipInterneID.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 2, 2)
        Me.BLCCipInterneID.Size = New System.Drawing.Size(369, 24)
        resources.ApplyResources(Me.BLCCipInterneID, "BLCCipInterneID")
        Me.BLCCipInterneID.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCCipInterneID.TextSize = New System.Drawing.Size(140, 13)
        Me.BLCCipInterneID.TextToControlDistance = 5
        '
        'BLCSkupinaStravnika
        '
        Me.BLCSkupinaStravnika.Control = Me.BCalcEditSkupinaStravnika
        Me.BLCSkupinaStravnika.Location = New System.Drawing.Point(379, 203)
        Me.BLCSkupinaStravnika.Name = "BLCSkupinaStravnika"
        Me.BLCSkupinaStravnika.Size = New System.Drawing.Size(322, 30)
        resources.ApplyResources(Me.BLCSkupinaStravnika, "BLCSkupinaStravnika")
        Me.BLCSkupinaStravnika.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTextEditCipInterneID2
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 203)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(369, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditSadzbaZaPriechod
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 203)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(369, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.UPanelEditLabel1
        resources.ApplyResources(Me.LayoutControlItem58, "LayoutControlItem58")
        Me.LayoutControlItem58.Location = New System.Drawing.Point(439, 0)
        Me.LayoutControlItem58.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem58.MinSize = New System.Drawing.Size(394, 34)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font2"), System.Drawing.Font)
        Me.LayoutControlItem58.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem58.Size = New System.Drawing.Size(439, 34)
        Me.LayoutControlItem58.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem58.TextVisible = False
        '
        'lciPPpokracujePocasRD
        '
        Me.lciPPpokracujePocasRD.Control = Me.BCheckEditPracujePocasRD
        Me.lciPPpokracujePocasRD.Location = New System.Drawing.Point(322, 178)
        Me.lciPPpokracujePocasRD.Name = "lciPPpokracujePocasRD"
        Me.lciPPpokracujePocasRD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciPPpokracujePocasRD.Size = New System.Drawing.Size(532, 24)
        Me.lciPPpokracujePocasRD.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCheckEditFinancnyPrispNaStravu
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(322, 178)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(532, 24)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2, Me.BLayoutControlItem3, Me.BLCItemZamestnanec})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.OptionsPrint.AppearanceGroupCaption.Font = CType(resources.GetObject("LayoutControlGroup1.OptionsPrint.AppearanceGroupCaption.Font"), System.Drawing.Font)
        Me.LayoutControlGroup1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.LayoutControlGroup1.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("LayoutControlGroup1.OptionsPrint.AppearanceItem.Font"), System.Drawing.Font)
        Me.LayoutControlGroup1.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(878, 575)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 30)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(878, 337)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup5, Me.LayoutControlGroup13, Me.LayoutControlGroup4, Me.item1, Me.BLayoutControlGroup1})
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem17, Me.LayoutControlItem47, Me.LayoutControlItem16, Me.LayoutControlItem15, Me.LayoutControlItem49, Me.LayoutControlItem44, Me.LayoutControlItem32, Me.LayoutControlItem4, Me.EmptySpaceItem11, Me.LayoutControlItem5, Me.LayoutControlItem36, Me.EmptySpaceItem13, Me.LayoutControlItem8, Me.LCSposobOdmenDohody, Me.LayoutControlItemStupenNarocnosti, Me.LCNeodhlasovatZP, Me.EmptySpaceItem10, Me.LayoutControlItem50, Me.LayoutControlItem37, Me.EmptySpaceItem14, Me.EmptySpaceItem17, Me.EmptySpaceItem18, Me.EmptySpaceItem25, Me.LayoutControlItem10, Me.lciICPV, Me.BLayoutControlItem16, Me.BLayoutControlItem28, Me.LayoutControlItem18, Me.BLayoutControlItem29, Me.LayoutControlItem21, Me.LayoutControlItem59, Me.LayoutControlItem43, Me.LayoutControlItem19, Me.bLciNczdOd, Me.bLciNczdDo, Me.EmptySpaceItem42, Me.EmptySpaceItem43, Me.EmptySpaceItem44})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.OptionsPrint.AppearanceGroupCaption.Font = CType(resources.GetObject("LayoutControlGroup3.OptionsPrint.AppearanceGroupCaption.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.LayoutControlGroup3.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("LayoutControlGroup3.OptionsPrint.AppearanceItem.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(854, 290)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font3"), System.Drawing.Font)
        Me.LayoutControlItem1.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(259, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCheckEditVynimkaStudent
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(363, 140)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(217, 23)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font4"), System.Drawing.Font)
        Me.LayoutControlItem17.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(332, 23)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.BCheckEditPrispevokOdbory
        resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
        Me.LayoutControlItem47.Location = New System.Drawing.Point(611, 233)
        Me.LayoutControlItem47.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem47.MinSize = New System.Drawing.Size(220, 23)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font5"), System.Drawing.Font)
        Me.LayoutControlItem47.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem47.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem47.Size = New System.Drawing.Size(243, 23)
        Me.LayoutControlItem47.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem47.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditDruhRLFO
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font6"), System.Drawing.Font)
        Me.LayoutControlItem16.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(353, 24)
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditDruhZamestnania
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font7"), System.Drawing.Font)
        Me.LayoutControlItem15.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(353, 24)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.BLookUpEditXpcPracovnaFunkcia
        resources.ApplyResources(Me.LayoutControlItem49, "LayoutControlItem49")
        Me.LayoutControlItem49.Location = New System.Drawing.Point(0, 208)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font8"), System.Drawing.Font)
        Me.LayoutControlItem49.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem49.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem49.Size = New System.Drawing.Size(353, 24)
        Me.LayoutControlItem49.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem49.TextToControlDistance = 5
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.BLookUpHospodarskeStredisko
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.Location = New System.Drawing.Point(363, 48)
        Me.LayoutControlItem44.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem44.MinSize = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font9"), System.Drawing.Font)
        Me.LayoutControlItem44.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem44.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem44.Size = New System.Drawing.Size(491, 24)
        Me.LayoutControlItem44.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem44.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(140, 13)
        Me.LayoutControlItem44.TextToControlDistance = 5
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BEnumGridLookUpEditPPPodlaZakona
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 232)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font10"), System.Drawing.Font)
        Me.LayoutControlItem32.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem32.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem32.Size = New System.Drawing.Size(187, 58)
        Me.LayoutControlItem32.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem32.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BDateEditZaciatok
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font11"), System.Drawing.Font)
        Me.LayoutControlItem4.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(353, 24)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(259, 0)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(94, 24)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BEnumGridLookUpEditDruhPracPomeru
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font12"), System.Drawing.Font)
        Me.LayoutControlItem5.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(353, 24)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BEnumGridLookUpEditTypPracPomeru
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font13"), System.Drawing.Font)
        Me.LayoutControlItem36.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem36.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem36.Size = New System.Drawing.Size(353, 24)
        Me.LayoutControlItem36.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem36.TextToControlDistance = 5
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 192)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 16)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 16)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(353, 16)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditPlanovaciKalendar
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(363, 24)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font14"), System.Drawing.Font)
        Me.LayoutControlItem8.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(491, 24)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(140, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LCSposobOdmenDohody
        '
        Me.LCSposobOdmenDohody.Control = Me.BImageComboBoxEditOdmenovanieDohody
        Me.LCSposobOdmenDohody.Location = New System.Drawing.Point(0, 144)
        Me.LCSposobOdmenDohody.Name = "LCSposobOdmenDohody"
        Me.LCSposobOdmenDohody.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSposobOdmenDohody.Size = New System.Drawing.Size(282, 24)
        resources.ApplyResources(Me.LCSposobOdmenDohody, "LCSposobOdmenDohody")
        Me.LCSposobOdmenDohody.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSposobOdmenDohody.TextSize = New System.Drawing.Size(120, 13)
        Me.LCSposobOdmenDohody.TextToControlDistance = 5
        '
        'LayoutControlItemStupenNarocnosti
        '
        Me.LayoutControlItemStupenNarocnosti.Control = Me.StupenNarocnosti
        resources.ApplyResources(Me.LayoutControlItemStupenNarocnosti, "LayoutControlItemStupenNarocnosti")
        Me.LayoutControlItemStupenNarocnosti.Location = New System.Drawing.Point(187, 232)
        Me.LayoutControlItemStupenNarocnosti.Name = "LayoutControlItemStupenNarocnosti"
        Me.LayoutControlItemStupenNarocnosti.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font15"), System.Drawing.Font)
        Me.LayoutControlItemStupenNarocnosti.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItemStupenNarocnosti.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemStupenNarocnosti.Size = New System.Drawing.Size(166, 58)
        Me.LayoutControlItemStupenNarocnosti.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemStupenNarocnosti.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItemStupenNarocnosti.TextToControlDistance = 5
        '
        'LCNeodhlasovatZP
        '
        Me.LCNeodhlasovatZP.Control = Me.BCheckEditNeodhlasovatZP
        Me.LCNeodhlasovatZP.Location = New System.Drawing.Point(0, 168)
        Me.LCNeodhlasovatZP.Name = "LCNeodhlasovatZP"
        Me.LCNeodhlasovatZP.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNeodhlasovatZP.Size = New System.Drawing.Size(168, 24)
        Me.LCNeodhlasovatZP.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(282, 144)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(71, 24)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.BCalcEditVyplatneMiesto
        resources.ApplyResources(Me.LayoutControlItem50, "LayoutControlItem50")
        Me.LayoutControlItem50.Location = New System.Drawing.Point(363, 72)
        Me.LayoutControlItem50.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem50.MinSize = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font16"), System.Drawing.Font)
        Me.LayoutControlItem50.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem50.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem50.Size = New System.Drawing.Size(230, 24)
        Me.LayoutControlItem50.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem50.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(140, 13)
        Me.LayoutControlItem50.TextToControlDistance = 5
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BComboBoxEditUvazokHodZP
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(363, 106)
        Me.LayoutControlItem37.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem37.MinSize = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font17"), System.Drawing.Font)
        Me.LayoutControlItem37.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem37.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem37.Size = New System.Drawing.Size(230, 24)
        Me.LayoutControlItem37.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem37.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(140, 13)
        Me.LayoutControlItem37.TextToControlDistance = 5
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(353, 0)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 290)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(363, 96)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(230, 10)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(363, 130)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(491, 10)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem25
        '
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(593, 96)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(261, 10)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditUvazokHodin
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(593, 106)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font18"), System.Drawing.Font)
        Me.LayoutControlItem10.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(140, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'lciICPV
        '
        Me.lciICPV.Control = Me.BTextEditICPV
        Me.lciICPV.Location = New System.Drawing.Point(363, 0)
        Me.lciICPV.Name = "lciICPV"
        Me.lciICPV.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciICPV.Size = New System.Drawing.Size(491, 24)
        resources.ApplyResources(Me.lciICPV, "lciICPV")
        Me.lciICPV.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciICPV.TextSize = New System.Drawing.Size(140, 20)
        Me.lciICPV.TextToControlDistance = 5
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BTextEditMiestoVykonuPrace
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(593, 72)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(261, 24)
        resources.ApplyResources(Me.BLayoutControlItem16, "BLayoutControlItem16")
        Me.BLayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(99, 13)
        Me.BLayoutControlItem16.TextToControlDistance = 5
        '
        'BLayoutControlItem28
        '
        Me.BLayoutControlItem28.Control = Me.BDateEditOznUplatnenieOOP
        Me.BLayoutControlItem28.Location = New System.Drawing.Point(363, 163)
        Me.BLayoutControlItem28.Name = "BLayoutControlItem28"
        Me.BLayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem28.Size = New System.Drawing.Size(248, 24)
        resources.ApplyResources(Me.BLayoutControlItem28, "BLayoutControlItem28")
        Me.BLayoutControlItem28.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem28.TextSize = New System.Drawing.Size(110, 13)
        Me.BLayoutControlItem28.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckEditNepravidelnyPrijem
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(363, 187)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(172, 23)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font19"), System.Drawing.Font)
        Me.LayoutControlItem18.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(248, 23)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextVisible = False
        '
        'BLayoutControlItem29
        '
        Me.BLayoutControlItem29.Control = Me.BDateEditOznUkoncUplatnenieOOP
        Me.BLayoutControlItem29.Location = New System.Drawing.Point(611, 163)
        Me.BLayoutControlItem29.Name = "BLayoutControlItem29"
        Me.BLayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem29.Size = New System.Drawing.Size(243, 24)
        resources.ApplyResources(Me.BLayoutControlItem29, "BLayoutControlItem29")
        Me.BLayoutControlItem29.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem29.TextSize = New System.Drawing.Size(110, 20)
        Me.BLayoutControlItem29.TextToControlDistance = 5
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCheckEditUplatnitMinimum
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(363, 233)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(199, 23)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font20"), System.Drawing.Font)
        Me.LayoutControlItem21.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(248, 23)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.BCheckEditUplatnitOPpreZP
        resources.ApplyResources(Me.LayoutControlItem59, "LayoutControlItem59")
        Me.LayoutControlItem59.Location = New System.Drawing.Point(611, 187)
        Me.LayoutControlItem59.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem59.MinSize = New System.Drawing.Size(213, 23)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font21"), System.Drawing.Font)
        Me.LayoutControlItem59.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem59.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem59.Size = New System.Drawing.Size(243, 23)
        Me.LayoutControlItem59.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem59.TextVisible = False
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BCheckEditUplatnitBonus
    End Sub

End Class
End Namespace
