Namespace EcoSun.Win.Pam
Partial Class EditPracovnyPomer2
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPracovnyPomer2))
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(515, 31)
        Me.EmptySpaceItem33.Location = New System.Drawing.Point(339, 130)
        Me.EmptySpaceItem33.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem33.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem33.Name = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.EmptySpaceItem33.Size = New System.Drawing.Size(241, 10)
        Me.EmptySpaceItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem13.Control = Me.BTextEditGastraKartaCislo
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(339, 235)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(348, 24)
        resources.ApplyResources(Me.BLayoutControlItem13, "BLayoutControlItem13")
        Me.BLayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(107, 13)
        Me.BLayoutControlItem13.TextToControlDistance = 5
        Me.EmptySpaceItem40.Location = New System.Drawing.Point(594, 72)
        Me.EmptySpaceItem40.Name = "EmptySpaceItem40"
        Me.EmptySpaceItem40.Size = New System.Drawing.Size(260, 91)
        Me.LayoutControlItem66.Control = Me.BLabel3
        Me.LayoutControlItem66.Location = New System.Drawing.Point(594, 0)
        Me.LayoutControlItem66.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem66.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.LayoutControlItem66.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem66.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem66.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem66.TextVisible = False
        Me.LayoutControlItem55.Control = Me.BTextEditPracObuv
        resources.ApplyResources(Me.LayoutControlItem55, "LayoutControlItem55")
        Me.LayoutControlItem55.Location = New System.Drawing.Point(594, 24)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font44"), System.Drawing.Font)
        Me.LayoutControlItem55.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem55.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem55.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem55.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItem55.TextToControlDistance = 5
        Me.LayoutControlItem56.Control = Me.BTextEditPracOblek
        resources.ApplyResources(Me.LayoutControlItem56, "LayoutControlItem56")
        Me.LayoutControlItem56.Location = New System.Drawing.Point(594, 48)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font45"), System.Drawing.Font)
        Me.LayoutControlItem56.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem56.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem56.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem56.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItem56.TextToControlDistance = 5
        Me.LayoutControlItem46.Control = Me.BTextEditPriplatokStazeneSadzba
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(339, 106)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font46"), System.Drawing.Font)
        Me.LayoutControlItem46.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem46.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem46.Size = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem46.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(140, 13)
        Me.LayoutControlItem46.TextToControlDistance = 5
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(687, 211)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(167, 48)
        Me.LayoutControlItem45.Control = Me.BCheckEditNaUcet
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem45.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem45.MinSize = New System.Drawing.Size(148, 23)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font47"), System.Drawing.Font)
        Me.LayoutControlItem45.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem45.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem45.Size = New System.Drawing.Size(329, 23)
        Me.LayoutControlItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem45.TextVisible = False
        Me.lciSposobStravovania.Control = Me.BImageComboBoxEditSposobStravovania
        Me.lciSposobStravovania.Location = New System.Drawing.Point(339, 211)
        Me.lciSposobStravovania.Name = "lciSposobStravovania"
        Me.lciSposobStravovania.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciSposobStravovania.Size = New System.Drawing.Size(348, 24)
        resources.ApplyResources(Me.lciSposobStravovania, "lciSposobStravovania")
        Me.lciSposobStravovania.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciSposobStravovania.TextSize = New System.Drawing.Size(107, 13)
        Me.lciSposobStravovania.TextToControlDistance = 5
        Me.BLayoutControlItem30.Control = Me.BCheckEditKratenieNCZD
        Me.BLayoutControlItem30.Location = New System.Drawing.Point(339, 140)
        Me.BLayoutControlItem30.Name = "BLayoutControlItem30"
        Me.BLayoutControlItem30.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem30.Size = New System.Drawing.Size(241, 24)
        Me.BLayoutControlItem30.TextVisible = False
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(339, 194)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(241, 17)
        Me.BLayoutControlItem8.Control = Me.BCalcEditPercentoZPztel
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(594, 163)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(260, 24)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(190, 20)
        Me.BLayoutControlItem8.TextToControlDistance = 5
        Me.BLayoutControlItem7.Control = Me.BCalcEditPrispevokZPtel
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(594, 187)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(260, 24)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(190, 20)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        Me.BLayoutControlItem31.Control = Me.BCheckEditZalohaNaUcet
        Me.BLayoutControlItem31.Location = New System.Drawing.Point(0, 81)
        Me.BLayoutControlItem31.Name = "BLayoutControlItem31"
        Me.BLayoutControlItem31.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem31.Size = New System.Drawing.Size(329, 24)
        Me.BLayoutControlItem31.TextVisible = False
        Me.BLayoutControlItem33.Control = Me.BCheckEditOsamelyRodic
        Me.BLayoutControlItem33.Location = New System.Drawing.Point(339, 164)
        Me.BLayoutControlItem33.Name = "BLayoutControlItem33"
        Me.BLayoutControlItem33.Size = New System.Drawing.Size(241, 30)
        Me.BLayoutControlItem33.TextVisible = False
        Me.BLayoutControlItem34.Control = Me.BGridLookUpEditXnoPlatovakategoria
        Me.BLayoutControlItem34.Location = New System.Drawing.Point(0, 221)
        Me.BLayoutControlItem34.Name = "BLayoutControlItem34"
        Me.BLayoutControlItem34.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem34.Size = New System.Drawing.Size(329, 24)
        resources.ApplyResources(Me.BLayoutControlItem34, "BLayoutControlItem34")
        Me.BLayoutControlItem34.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem34.TextSize = New System.Drawing.Size(100, 20)
        Me.BLayoutControlItem34.TextToControlDistance = 5
        Me.EmptySpaceItem45.Location = New System.Drawing.Point(0, 211)
        Me.EmptySpaceItem45.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem45.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem45.Name = "EmptySpaceItem45"
        Me.EmptySpaceItem45.Size = New System.Drawing.Size(329, 10)
        Me.EmptySpaceItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem35.Control = Me.BGridLookUpEditXnoVykonZamestnanca
        Me.BLayoutControlItem35.Location = New System.Drawing.Point(0, 245)
        Me.BLayoutControlItem35.Name = "BLayoutControlItem35"
        Me.BLayoutControlItem35.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem35.Size = New System.Drawing.Size(329, 24)
        resources.ApplyResources(Me.BLayoutControlItem35, "BLayoutControlItem35")
        Me.BLayoutControlItem35.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem35.TextSize = New System.Drawing.Size(100, 20)
        Me.BLayoutControlItem35.TextToControlDistance = 5
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem6, Me.EmptySpaceItem7, Me.LayoutControlItem14, Me.EmptySpaceItem28, Me.BLayoutControlItem9})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.OptionsPrint.AppearanceGroupCaption.Font = CType(resources.GetObject("LayoutControlGroup4.OptionsPrint.AppearanceGroupCaption.Font"), System.Drawing.Font)
        Me.LayoutControlGroup4.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.LayoutControlGroup4.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("LayoutControlGroup4.OptionsPrint.AppearanceItem.Font"), System.Drawing.Font)
        Me.LayoutControlGroup4.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(854, 290)
        Me.LayoutControlItem12.Control = Me.BSearchLookUpKodISCO08
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font48"), System.Drawing.Font)
        Me.LayoutControlItem12.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(647, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(180, 13)
        Me.LayoutControlItem6.Control = Me.BTextEditNazovPracPozicie
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font49"), System.Drawing.Font)
        Me.LayoutControlItem6.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(647, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(180, 13)
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 102)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(854, 188)
        Me.LayoutControlItem14.Control = Me.BSearchLookUpEditObecPracoviska
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font50"), System.Drawing.Font)
        Me.LayoutControlItem14.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(647, 24)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(180, 13)
        Me.EmptySpaceItem28.Location = New System.Drawing.Point(647, 0)
        Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Size = New System.Drawing.Size(207, 102)
        Me.BLayoutControlItem9.Control = Me.BImageComboBoxEditDoplnkovyKod
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(647, 30)
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(180, 13)
        resources.ApplyResources(Me.item1, "item1")
        Me.item1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem42, Me.item4, Me.EmptySpaceItem27, Me.lcNeplatitNevycDov, Me.EmptySpaceItem29, Me.LayoutControlItem57})
        Me.item1.Location = New System.Drawing.Point(0, 0)
        Me.item1.Name = "item1"
        Me.item1.OptionsItemText.TextToControlDistance = 5
        Me.item1.OptionsPrint.AppearanceGroupCaption.Font = CType(resources.GetObject("item1.OptionsPrint.AppearanceGroupCaption.Font"), System.Drawing.Font)
        Me.item1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.item1.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("item1.OptionsPrint.AppearanceItem.Font"), System.Drawing.Font)
        Me.item1.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.item1.Size = New System.Drawing.Size(854, 290)
        Me.LayoutControlItem42.Control = Me.bDateEditKoniecPP
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font51"), System.Drawing.Font)
        Me.LayoutControlItem42.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem42.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem42.Size = New System.Drawing.Size(325, 24)
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(180, 13)
        resources.ApplyResources(Me.item4, "item4")
        Me.item4.Location = New System.Drawing.Point(0, 72)
        Me.item4.Name = "item4"
        Me.item4.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font52"), System.Drawing.Font)
        Me.item4.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.item4.Size = New System.Drawing.Size(655, 218)
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(655, 0)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(199, 290)
        Me.lcNeplatitNevycDov.Control = Me.BCheckEditNeplatitNevycDov
        Me.lcNeplatitNevycDov.Location = New System.Drawing.Point(0, 48)
        Me.lcNeplatitNevycDov.Name = "lcNeplatitNevycDov"
        Me.lcNeplatitNevycDov.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lcNeplatitNevycDov.Size = New System.Drawing.Size(655, 24)
        Me.lcNeplatitNevycDov.TextVisible = False
        Me.EmptySpaceItem29.Location = New System.Drawing.Point(325, 0)
        Me.EmptySpaceItem29.Name = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Size = New System.Drawing.Size(330, 24)
        Me.LayoutControlItem57.Control = Me.BLookUpEditXpcDovodUkoncenia
        resources.ApplyResources(Me.LayoutControlItem57, "LayoutControlItem57")
        Me.LayoutControlItem57.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.OptionsPrint.AppearanceItem.Font = CType(resources.GetObject("resource.Font53"), System.Drawing.Font)
        Me.LayoutControlItem57.OptionsPrint.AppearanceItem.Options.UseFont = True
        Me.LayoutControlItem57.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem57.Size = New System.Drawing.Size(655, 24)
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(180, 13)
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(854, 290)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup2
        Me.BTabbedGroup1.Size = New System.Drawing.Size(854, 290)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup2, Me.BLayoutControlGroup3, Me.BLayoutControlGroup5})
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem35, Me.BLayoutControlItem17, Me.BLayoutControlItem15, Me.BLayoutControlItem19, Me.BLayoutControlItem18, Me.EmptySpaceItem36})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(850, 263)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        Me.EmptySpaceItem35.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItem35.Name = "EmptySpaceItem35"
        Me.EmptySpaceItem35.Size = New System.Drawing.Size(214, 101)
        Me.BLayoutControlItem17.Control = Me.BCheckEditInfoMiestoVykonuPrace
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(214, 30)
        Me.BLayoutControlItem17.TextVisible = False
        Me.BLayoutControlItem15.Control = Me.BMemoEditInfoTextMiestoVykonuPrace
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(214, 0)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(636, 131)
        Me.BLayoutControlItem15.TextVisible = False
        Me.BLayoutControlItem19.Control = Me.BCheckEditInfoPracovnyCas
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(0, 131)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(214, 30)
        Me.BLayoutControlItem19.TextVisible = False
        Me.BLayoutControlItem18.Control = Me.BMemoEditInfoTextPracovnyCas
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(214, 131)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(636, 132)
        Me.BLayoutControlItem18.TextVisible = False
        Me.EmptySpaceItem36.Location = New System.Drawing.Point(0, 161)
        Me.EmptySpaceItem36.Name = "EmptySpaceItem36"
        Me.EmptySpaceItem36.Size = New System.Drawing.Size(214, 102)
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem21, Me.BLayoutControlItem20, Me.BLayoutControlItem22, Me.BLayoutControlItem23, Me.EmptySpaceItem32, Me.EmptySpaceItem37})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(850, 263)
        resources.ApplyResources(Me.BLayoutControlGroup3, "BLayoutControlGroup3")
        Me.BLayoutControlItem21.Control = Me.BCheckEditInfoVymeraDovolenky
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(278, 30)
        Me.BLayoutControlItem21.TextVisible = False
        Me.BLayoutControlItem20.Control = Me.BMemoEditInfoTextVymeraDovolenky
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(278, 0)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(572, 120)
        Me.BLayoutControlItem20.TextVisible = False
        Me.BLayoutControlItem22.Control = Me.BMemoEditInfoTextSplatnostMzdy
        Me.BLayoutControlItem22.Location = New System.Drawing.Point(278, 120)
        Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
        Me.BLayoutControlItem22.Size = New System.Drawing.Size(572, 143)
        Me.BLayoutControlItem22.TextVisible = False
        Me.BLayoutControlItem23.Control = Me.BCheckEditInfoSplatnostMzdy
        Me.BLayoutControlItem23.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem23.Name = "BLayoutControlItem23"
        Me.BLayoutControlItem23.Size = New System.Drawing.Size(278, 30)
        Me.BLayoutControlItem23.TextVisible = False
        Me.EmptySpaceItem32.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItem32.Name = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Size = New System.Drawing.Size(278, 90)
        Me.EmptySpaceItem37.Location = New System.Drawing.Point(0, 150)
        Me.EmptySpaceItem37.Name = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Size = New System.Drawing.Size(278, 113)
        Me.BLayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem24, Me.BLayoutControlItem25, Me.BLayoutControlItem26, Me.BLayoutControlItem27, Me.EmptySpaceItem38, Me.EmptySpaceItem39})
        Me.BLayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup5.Name = "BLayoutControlGroup5"
        Me.BLayoutControlGroup5.Size = New System.Drawing.Size(850, 263)
        resources.ApplyResources(Me.BLayoutControlGroup5, "BLayoutControlGroup5")
        Me.BLayoutControlItem24.Control = Me.BMemoEditInfoTextSkonceniePP
        Me.BLayoutControlItem24.Location = New System.Drawing.Point(207, 0)
        Me.BLayoutControlItem24.Name = "BLayoutControlItem24"
        Me.BLayoutControlItem24.Size = New System.Drawing.Size(643, 133)
        Me.BLayoutControlItem24.TextVisible = False
        Me.BLayoutControlItem25.Control = Me.BCheckEditInfoSkonceniePP
        Me.BLayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem25.Name = "BLayoutControlItem25"
        Me.BLayoutControlItem25.Size = New System.Drawing.Size(207, 30)
        Me.BLayoutControlItem25.TextVisible = False
        Me.BLayoutControlItem26.Control = Me.BMemoEditInfoTextOstatne
        Me.BLayoutControlItem26.Location = New System.Drawing.Point(207, 133)
        Me.BLayoutControlItem26.Name = "BLayoutControlItem26"
        Me.BLayoutControlItem26.Size = New System.Drawing.Size(643, 130)
        Me.BLayoutControlItem26.TextVisible = False
        Me.BLayoutControlItem27.Control = Me.BCheckEditInfoOstatne
        Me.BLayoutControlItem27.Location = New System.Drawing.Point(0, 133)
        Me.BLayoutControlItem27.Name = "BLayoutControlItem27"
        Me.BLayoutControlItem27.Size = New System.Drawing.Size(207, 30)
        Me.BLayoutControlItem27.TextVisible = False
        Me.EmptySpaceItem38.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItem38.Name = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Size = New System.Drawing.Size(207, 103)
        Me.EmptySpaceItem39.Location = New System.Drawing.Point(0, 163)
        Me.EmptySpaceItem39.Name = "EmptySpaceItem39"
        Me.EmptySpaceItem39.Size = New System.Drawing.Size(207, 100)
        Me.BLayoutControlItem3.Control = Me.TabControlPracovnyPomer
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 367)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(878, 208)
        Me.BLayoutControlItem3.TextVisible = False
        Me.BLCItemZamestnanec.AppearanceItemCaption.Font = CType(resources.GetObject("BLCItemZamestnanec.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.BLCItemZamestnanec.AppearanceItemCaption.Options.UseFont = True
        Me.BLCItemZamestnanec.Control = Me.BSearchLookUpEditXnoZamestnanec
        Me.BLCItemZamestnanec.Location = New System.Drawing.Point(0, 0)
        Me.BLCItemZamestnanec.Name = "BLCItemZamestnanec"
        Me.BLCItemZamestnanec.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 5, 5)
        Me.BLCItemZamestnanec.Size = New System.Drawing.Size(878, 30)
        resources.ApplyResources(Me.BLCItemZamestnanec, "BLCItemZamestnanec")
        Me.BLCItemZamestnanec.TextSize = New System.Drawing.Size(180, 13)
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(333, 90)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(334, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(121, 13)
        Me.LayoutControlItem2.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(201, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(54, 13)
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(528, 90)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(272, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(63, 13)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(528, 90)
        Me.LayoutControlItem3.Name = "LayoutControlItem9"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(272, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(63, 13)
        Me.LayoutControlItem20.Control = Me.BCheckEditVynimkaStudent
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(333, 149)
        Me.LayoutControlItem20.Name = "LayoutControlItem17"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(334, 29)
        Me.LayoutControlItem20.TextVisible = False
        Me.LayoutControlItem7.Control = Me.BEnumGridLookUpEditNaDobu
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem16"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(317, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(84, 13)
        Me.LayoutControlItem35.Control = Me.BEnumGridLookUpEditTypPracPomeru
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem16"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(317, 30)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(84, 13)
        resources.ApplyResources(Me.MemoEdit1, "MemoEdit1")
        Me.MemoEdit1.MenuManager = Me.BarManagerEdit
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.LayoutControlItem13.Control = Me.MemoEdit1
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 539)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(878, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(180, 13)
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditPracovnyPomer2.IconOptions.Icon"), System.Drawing.Icon)
        Me.LabelDisplayColumn = "Zamestnanec.CeleMeno"
        Me.LabelDisplayImage = CType(resources.GetObject("$this.LabelDisplayImage"), System.Drawing.Image)
        Me.Name = "EditPracovnyPomer2"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BDateEditKonOOPRodic.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKonOOPRodic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZacOOPRodic.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZacOOPRodic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOOPRodic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPracujePocasRD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFinancnyPrispNaStravu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoVykonZamestnanca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPlatovakategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditNczdDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditNczdOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOsamelyRodic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTrenerRFO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZalohaNaUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieNCZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOznUkoncUplatnenieOOP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOznUkoncUplatnenieOOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOznUplatnenieOOP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOznUplatnenieOOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditInfoOstatne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditInfoTextOstatne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditInfoSkonceniePP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditInfoTextSkonceniePP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditInfoSplatnostMzdy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditInfoTextSplatnostMzdy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditInfoVymeraDovolenky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditInfoTextVymeraDovolenky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditInfoPracovnyCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditInfoTextPracovnyCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditInfoMiestoVykonuPrace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditInfoTextMiestoVykonuPrace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPoistenieFinPodpory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSposobStravovania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditGastraKartaCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPozastavenyPredcasDoch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditICPV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditObecPolicajt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
End Namespace
