Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU))
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.XtraScrollableControl1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SimpleLabelItem1, Me.LayoutControlItem6, Me.BLayoutControlItem17})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(983, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 48)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(983, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(70, 13)
        Me.SimpleLabelItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditZamknuty
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(983, 516)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.ButtonEditCestaNaUlozenieXML
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(983, 24)
        resources.ApplyResources(Me.BLayoutControlItem17, "BLayoutControlItem17")
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(143, 13)
        '
        'Strana2
        '
        Me.Strana2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.SimpleLabelItem2, Me.BEmptySpaceItem1, Me.SimpleLabelItem3, Me.SimpleLabelItemDieta1, Me.SimpleLabelItemDieta2, Me.SimpleLabelItemDieta3, Me.SimpleLabelItemDieta4, Me.SimpleLabelItemDietaSpolu, Me.SimpleLabelItemZakladDanovnik, Me.SimpleLabelItemZakladDruhaOsoba, Me.SimpleLabelItemPocetDeti, Me.SimpleLabelItemPercentoZoZakladu, Me.BEmptySpaceItem3, Me.BEmptySpaceItem2, Me.SimpleLabelItemPrepocitanyZaklad, Me.SimpleLabelItemZdenníka, Me.BEmptySpaceItem4, Me.SimpleLabelItemss014, Me.SimpleLabelItemss015, Me.SimpleLabelItemss016, Me.SimpleLabelItemss018, Me.SimpleLabelItemSS019, Me.SimpleLabelItemSS020, Me.SimpleLabelItemSS021, Me.SimpleLabelItemSs022, Me.SimpleLabelItemSS023, Me.SimpleLabelItemSSprijmy, Me.SimpleLabelItemSSvydavky})
        Me.Strana2.Location = New System.Drawing.Point(0, 0)
        Me.Strana2.Name = "Strana2"
        Me.Strana2.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.Strana2, "Strana2")
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.XtraScrollableControl2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(689, 592)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(689, 340)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(143, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(689, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(294, 52)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(689, 575)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(294, 17)
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemDieta1
        '
        Me.SimpleLabelItemDieta1.AllowHotTrack = False
        Me.SimpleLabelItemDieta1.Location = New System.Drawing.Point(689, 357)
        Me.SimpleLabelItemDieta1.Name = "SimpleLabelItemDieta1"
        Me.SimpleLabelItemDieta1.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemDieta1, "SimpleLabelItemDieta1")
        Me.SimpleLabelItemDieta1.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemDieta2
        '
        Me.SimpleLabelItemDieta2.AllowHotTrack = False
        Me.SimpleLabelItemDieta2.Location = New System.Drawing.Point(689, 374)
        Me.SimpleLabelItemDieta2.Name = "SimpleLabelItemDieta2"
        Me.SimpleLabelItemDieta2.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemDieta2, "SimpleLabelItemDieta2")
        Me.SimpleLabelItemDieta2.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemDieta3
        '
        Me.SimpleLabelItemDieta3.AllowHotTrack = False
        Me.SimpleLabelItemDieta3.Location = New System.Drawing.Point(689, 391)
        Me.SimpleLabelItemDieta3.Name = "SimpleLabelItemDieta3"
        Me.SimpleLabelItemDieta3.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemDieta3, "SimpleLabelItemDieta3")
        Me.SimpleLabelItemDieta3.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemDieta4
        '
        Me.SimpleLabelItemDieta4.AllowHotTrack = False
        Me.SimpleLabelItemDieta4.Location = New System.Drawing.Point(689, 408)
        Me.SimpleLabelItemDieta4.Name = "SimpleLabelItemDieta4"
        Me.SimpleLabelItemDieta4.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemDieta4, "SimpleLabelItemDieta4")
        Me.SimpleLabelItemDieta4.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemDietaSpolu
        '
        Me.SimpleLabelItemDietaSpolu.AllowHotTrack = False
        Me.SimpleLabelItemDietaSpolu.Location = New System.Drawing.Point(689, 425)
        Me.SimpleLabelItemDietaSpolu.Name = "SimpleLabelItemDietaSpolu"
        Me.SimpleLabelItemDietaSpolu.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemDietaSpolu, "SimpleLabelItemDietaSpolu")
        Me.SimpleLabelItemDietaSpolu.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemZakladDanovnik
        '
        Me.SimpleLabelItemZakladDanovnik.AllowHotTrack = False
        Me.SimpleLabelItemZakladDanovnik.Location = New System.Drawing.Point(689, 466)
        Me.SimpleLabelItemZakladDanovnik.Name = "SimpleLabelItemZakladDanovnik"
        Me.SimpleLabelItemZakladDanovnik.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemZakladDanovnik, "SimpleLabelItemZakladDanovnik")
        Me.SimpleLabelItemZakladDanovnik.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemZakladDruhaOsoba
        '
        Me.SimpleLabelItemZakladDruhaOsoba.AllowHotTrack = False
        Me.SimpleLabelItemZakladDruhaOsoba.Location = New System.Drawing.Point(689, 483)
        Me.SimpleLabelItemZakladDruhaOsoba.Name = "SimpleLabelItemZakladDruhaOsoba"
        Me.SimpleLabelItemZakladDruhaOsoba.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemZakladDruhaOsoba, "SimpleLabelItemZakladDruhaOsoba")
        Me.SimpleLabelItemZakladDruhaOsoba.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemPocetDeti
        '
        Me.SimpleLabelItemPocetDeti.AllowHotTrack = False
        Me.SimpleLabelItemPocetDeti.Location = New System.Drawing.Point(689, 500)
        Me.SimpleLabelItemPocetDeti.Name = "SimpleLabelItemPocetDeti"
        Me.SimpleLabelItemPocetDeti.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemPocetDeti, "SimpleLabelItemPocetDeti")
        Me.SimpleLabelItemPocetDeti.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemPercentoZoZakladu
        '
        Me.SimpleLabelItemPercentoZoZakladu.AllowHotTrack = False
        Me.SimpleLabelItemPercentoZoZakladu.Location = New System.Drawing.Point(689, 517)
        Me.SimpleLabelItemPercentoZoZakladu.Name = "SimpleLabelItemPercentoZoZakladu"
        Me.SimpleLabelItemPercentoZoZakladu.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemPercentoZoZakladu, "SimpleLabelItemPercentoZoZakladu")
        Me.SimpleLabelItemPercentoZoZakladu.TextSize = New System.Drawing.Size(143, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(689, 551)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(294, 24)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(689, 442)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(294, 24)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPrepocitanyZaklad
        '
        Me.SimpleLabelItemPrepocitanyZaklad.AllowHotTrack = False
        Me.SimpleLabelItemPrepocitanyZaklad.Location = New System.Drawing.Point(689, 534)
        Me.SimpleLabelItemPrepocitanyZaklad.Name = "SimpleLabelItemPrepocitanyZaklad"
        Me.SimpleLabelItemPrepocitanyZaklad.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemPrepocitanyZaklad, "SimpleLabelItemPrepocitanyZaklad")
        Me.SimpleLabelItemPrepocitanyZaklad.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemZdenníka
        '
        Me.SimpleLabelItemZdenníka.AllowHotTrack = False
        Me.SimpleLabelItemZdenníka.Location = New System.Drawing.Point(689, 52)
        Me.SimpleLabelItemZdenníka.Name = "SimpleLabelItemZdenníka"
        Me.SimpleLabelItemZdenníka.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemZdenníka, "SimpleLabelItemZdenníka")
        Me.SimpleLabelItemZdenníka.TextSize = New System.Drawing.Size(143, 13)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(689, 256)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(294, 84)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemss014
        '
        Me.SimpleLabelItemss014.AllowHotTrack = False
        Me.SimpleLabelItemss014.Location = New System.Drawing.Point(689, 69)
        Me.SimpleLabelItemss014.Name = "SimpleLabelItemss014"
        Me.SimpleLabelItemss014.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemss014, "SimpleLabelItemss014")
        Me.SimpleLabelItemss014.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemss015
        '
        Me.SimpleLabelItemss015.AllowHotTrack = False
        Me.SimpleLabelItemss015.Location = New System.Drawing.Point(689, 86)
        Me.SimpleLabelItemss015.Name = "SimpleLabelItemss015"
        Me.SimpleLabelItemss015.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemss015, "SimpleLabelItemss015")
        Me.SimpleLabelItemss015.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemss016
        '
        Me.SimpleLabelItemss016.AllowHotTrack = False
        Me.SimpleLabelItemss016.Location = New System.Drawing.Point(689, 103)
        Me.SimpleLabelItemss016.Name = "SimpleLabelItemss016"
        Me.SimpleLabelItemss016.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemss016, "SimpleLabelItemss016")
        Me.SimpleLabelItemss016.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemss018
        '
        Me.SimpleLabelItemss018.AllowHotTrack = False
        Me.SimpleLabelItemss018.Location = New System.Drawing.Point(689, 137)
        Me.SimpleLabelItemss018.Name = "SimpleLabelItemss018"
        Me.SimpleLabelItemss018.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemss018, "SimpleLabelItemss018")
        Me.SimpleLabelItemss018.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemSS019
        '
        Me.SimpleLabelItemSS019.AllowHotTrack = False
        Me.SimpleLabelItemSS019.Location = New System.Drawing.Point(689, 154)
        Me.SimpleLabelItemSS019.Name = "SimpleLabelItemSS019"
        Me.SimpleLabelItemSS019.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemSS019, "SimpleLabelItemSS019")
        Me.SimpleLabelItemSS019.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemSS020
        '
        Me.SimpleLabelItemSS020.AllowHotTrack = False
        Me.SimpleLabelItemSS020.Location = New System.Drawing.Point(689, 171)
        Me.SimpleLabelItemSS020.Name = "SimpleLabelItemSS020"
        Me.SimpleLabelItemSS020.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemSS020, "SimpleLabelItemSS020")
        Me.SimpleLabelItemSS020.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemSS021
        '
        Me.SimpleLabelItemSS021.AllowHotTrack = False
        Me.SimpleLabelItemSS021.Location = New System.Drawing.Point(689, 188)
        Me.SimpleLabelItemSS021.Name = "SimpleLabelItemSS021"
        Me.SimpleLabelItemSS021.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemSS021, "SimpleLabelItemSS021")
        Me.SimpleLabelItemSS021.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemSs022
        '
        Me.SimpleLabelItemSs022.AllowHotTrack = False
        Me.SimpleLabelItemSs022.Location = New System.Drawing.Point(689, 205)
        Me.SimpleLabelItemSs022.Name = "SimpleLabelItemSs022"
        Me.SimpleLabelItemSs022.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemSs022, "SimpleLabelItemSs022")
        Me.SimpleLabelItemSs022.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemSS023
        '
        Me.SimpleLabelItemSS023.AllowHotTrack = False
        Me.SimpleLabelItemSS023.Location = New System.Drawing.Point(689, 222)
        Me.SimpleLabelItemSS023.Name = "SimpleLabelItemSS023"
        Me.SimpleLabelItemSS023.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemSS023, "SimpleLabelItemSS023")
        Me.SimpleLabelItemSS023.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemSSprijmy
        '
        Me.SimpleLabelItemSSprijmy.AllowHotTrack = False
        Me.SimpleLabelItemSSprijmy.Location = New System.Drawing.Point(689, 120)
        Me.SimpleLabelItemSSprijmy.Name = "SimpleLabelItemSSprijmy"
        Me.SimpleLabelItemSSprijmy.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemSSprijmy, "SimpleLabelItemSSprijmy")
        Me.SimpleLabelItemSSprijmy.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemSSvydavky
        '
        Me.SimpleLabelItemSSvydavky.AllowHotTrack = False
        Me.SimpleLabelItemSSvydavky.Location = New System.Drawing.Point(689, 239)
        Me.SimpleLabelItemSSvydavky.Name = "SimpleLabelItemSSvydavky"
        Me.SimpleLabelItemSSvydavky.Size = New System.Drawing.Size(294, 17)
        resources.ApplyResources(Me.SimpleLabelItemSSvydavky, "SimpleLabelItemSSvydavky")
        Me.SimpleLabelItemSSvydavky.TextSize = New System.Drawing.Size(143, 13)
        '
        'Strana4
        '
        Me.Strana4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.Strana4.Location = New System.Drawing.Point(0, 0)
        Me.Strana4.Name = "Strana4"
        Me.Strana4.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.Strana4, "Strana4")
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.XtraScrollableControl3
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.XtraScrollableControl4
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlGroup3
        '
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem5})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup3, "BLayoutControlGroup3")
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.XtraScrollableControl5
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlGroup4
        '
        Me.BLayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem6})
        Me.BLayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup4.Name = "BLayoutControlGroup4"
        Me.BLayoutControlGroup4.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup4, "BLayoutControlGroup4")
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.XtraScrollableControl6
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlGroup5
        '
        Me.BLayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem7})
        Me.BLayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup5.Name = "BLayoutControlGroup5"
        Me.BLayoutControlGroup5.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup5, "BLayoutControlGroup5")
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.XtraScrollableControl7
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlGroup6
        '
        Me.BLayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem8})
        Me.BLayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup6.Name = "BLayoutControlGroup6"
        Me.BLayoutControlGroup6.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup6, "BLayoutControlGroup6")
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.XtraScrollableControl8
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlGroup7
        '
        Me.BLayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem9})
        Me.BLayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup7.Name = "BLayoutControlGroup7"
        Me.BLayoutControlGroup7.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup7, "BLayoutControlGroup7")
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.XtraScrollableControl9
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlGroup8
        '
        Me.BLayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem10})
        Me.BLayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup8.Name = "BLayoutControlGroup8"
        Me.BLayoutControlGroup8.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup8, "BLayoutControlGroup8")
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.XtraScrollableControl10
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlGroup9
        '
        Me.BLayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem11})
        Me.BLayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup9.Name = "BLayoutControlGroup9"
        Me.BLayoutControlGroup9.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup9, "BLayoutControlGroup9")
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.XtraScrollableControl11
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BLayoutControlGroup10
        '
        Me.BLayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem12})
        Me.BLayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup10.Name = "BLayoutControlGroup10"
        Me.BLayoutControlGroup10.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup10, "BLayoutControlGroup10")
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.XtraScrollableControl12
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'BLayoutControlGroup11
        '
        Me.BLayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem13})
        Me.BLayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup11.Name = "BLayoutControlGroup11"
        Me.BLayoutControlGroup11.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup11, "BLayoutControlGroup11")
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.XtraScrollableControl13
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'BLayoutControlGroup12
        '
        Me.BLayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem14})
        Me.BLayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup12.Name = "BLayoutControlGroup12"
        Me.BLayoutControlGroup12.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup12, "BLayoutControlGroup12")
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.XtraScrollableControl14
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem14.TextVisible = False
        '
        'BLayoutControlGroup13
        '
        Me.BLayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem15})
        Me.BLayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup13.Name = "BLayoutControlGroup13"
        Me.BLayoutControlGroup13.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup13, "BLayoutControlGroup13")
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.XtraScrollableControl15
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem15.TextVisible = False
        '
        'BLayoutControlGroup14
        '
        Me.BLayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem16})
        Me.BLayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup14.Name = "BLayoutControlGroup14"
        Me.BLayoutControlGroup14.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup14, "BLayoutControlGroup14")
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.XtraScrollableControl16
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem16.TextVisible = False
        '
        'BLayoutControlGroup15
        '
        Me.BLayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem18})
        Me.BLayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup15.Name = "BLayoutControlGroup15"
        Me.BLayoutControlGroup15.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup15, "BLayoutControlGroup15")
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.XtraScrollableControl17
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem18.TextVisible = False
        '
        'BLayoutControlGroup16
        '
        Me.BLayoutControlGroup16.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem19})
        Me.BLayoutControlGroup16.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup16.Name = "BLayoutControlGroup16"
        Me.BLayoutControlGroup16.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.BLayoutControlGroup16, "BLayoutControlGroup16")
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.XtraScrollableControl18
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(983, 592)
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem19.TextVisible = False
        '
        'BarButtonItemNapocetzHK
        '
        resources.ApplyResources(Me.BarButtonItemNapocetzHK, "BarButtonItemNapocetzHK")
        Me.BarButtonItemNapocetzHK.Id = 19
        Me.BarButtonItemNapocetzHK.ImageOptions.Image = My.Resources.Resources.autosum_16x16
        Me.BarButtonItemNapocetzHK.Name = "BarButtonItemNapocetzHK"
        '
        'BarButtonItemNapocetVlOrg
        '
        resources.ApplyResources(Me.BarButtonItemNapocetVlOrg, "BarButtonItemNapocetVlOrg")
        Me.BarButtonItemNapocetVlOrg.Id = 20
        Me.BarButtonItemNapocetVlOrg.ImageOptions.Image = My.Resources.Resources.BO_Organization
        Me.BarButtonItemNapocetVlOrg.Name = "BarButtonItemNapocetVlOrg"
        '
        'EditDanovePriznanieVykazJU
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDanovePriznanieVykazJU"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        Me.XtraScrollableControl18.ResumeLayout(False)
        Me.XtraScrollableControl18.PerformLayout()
        CType(Me.BCs18vediemPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18datum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18datum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r01naklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs18dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r01vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl17.ResumeLayout(False)
        Me.XtraScrollableControl17.PerformLayout()
        CType(Me.BCs17r28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r24naklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r24vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r23naklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r23vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r22naklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r22vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r21vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r20vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r19vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs17dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditCestaNaUlozenieXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl16.ResumeLayout(False)
        Me.XtraScrollableControl16.PerformLayout()
        CType(Me.BCs17r16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r06naklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r06vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r05naklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r05vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r04naklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r04vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r03vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r02vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16DIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r01vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl15.ResumeLayout(False)
        Me.XtraScrollableControl15.PerformLayout()
        CType(Me.BCs16r10s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r10s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r09s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
End Namespace
