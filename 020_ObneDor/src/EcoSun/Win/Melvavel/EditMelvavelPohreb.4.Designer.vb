Namespace EcoSun.Win.Melvavel
Partial Class EditMelvavelPohreb : Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMelvavelPohreb))
        CType(Me.BLookUpEditXpcCirkZbor.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXpcCirkZbor.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcCirkZbor.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcCirkZbor.Properties.NullText = resources.GetString("BLookUpEditXpcCirkZbor.Properties.NullText")
        Me.BLookUpEditXpcCirkZbor.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXpcCirkZbor.VypniTriBodkyTlacitka = False
        resources.ApplyResources(Me.RtFpanelPoznamka, "RtFpanelPoznamka")
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        Me.LayoutControlItem11.Control = Me.BLookUpEditHospodarskeStredisko
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(244, 90)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(254, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(63, 13)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(170, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.SplitterItem1, Me.TabbedControlGroup2, Me.LayoutControlItem25, Me.LayoutControlItem43, Me.LayoutControlItem27, Me.LayoutControlItem9, Me.LayoutControlItem53, Me.LayoutControlItem54})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1016, 646)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 433)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1016, 213)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup21})
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = My.Resources.Resources.BO_Note
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1008, 180)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.RtFpanelPoznamka
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(1008, 180)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlGroup21
        '
        Me.LayoutControlGroup21.CaptionImage = My.Resources.Resources.Paper_Clip
        resources.ApplyResources(Me.LayoutControlGroup21, "LayoutControlGroup21")
        Me.LayoutControlGroup21.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem47})
        Me.LayoutControlGroup21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup21.Name = "LayoutControlGroup21"
        Me.LayoutControlGroup21.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup21.Size = New System.Drawing.Size(1008, 180)
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.UPanelGridFileEcoSun1
        resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
        Me.LayoutControlItem47.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(1008, 180)
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 428)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(1016, 5)
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 113)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup15
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(1016, 315)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup15, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup12, Me.LayoutControlGroup11})
        '
        'LayoutControlGroup15
        '
        resources.ApplyResources(Me.LayoutControlGroup15, "LayoutControlGroup15")
        Me.LayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem45, Me.LayoutControlItem8, Me.LayoutControlItem13, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.LayoutControlGroup19, Me.LayoutControlGroup18, Me.LayoutControlGroup22, Me.LayoutControlItem55, Me.LayoutControlItem56, Me.EmptySpaceItem2})
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(1008, 285)
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.BTextEditIDCislo
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(217, 30)
        Me.LayoutControlItem45.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(50, 13)
        Me.LayoutControlItem45.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditRok
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(217, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(83, 30)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BDateEditDatumzapisu
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(300, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(266, 30)
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditXpcCirkZbor
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(300, 30)
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(50, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BSearchLookUpEditZapisal
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(300, 30)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(266, 30)
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlGroup19
        '
        Me.LayoutControlGroup19.AppearanceGroup.Options.UseTextOptions = True
        Me.LayoutControlGroup19.AppearanceGroup.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        resources.ApplyResources(Me.LayoutControlGroup19, "LayoutControlGroup19")
        Me.LayoutControlGroup19.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem6, Me.LayoutControlItem30, Me.LayoutControlItem52, Me.EmptySpaceItem4})
        Me.LayoutControlGroup19.Location = New System.Drawing.Point(0, 155)
        Me.LayoutControlGroup19.Name = "LayoutControlGroup19"
        Me.LayoutControlGroup19.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup19.Size = New System.Drawing.Size(1008, 65)
        Me.LayoutControlGroup19.TextLocation = DevExpress.Utils.Locations.Left
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BDateEditDatumPohrebu
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(277, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BSearchLookUpEditMiestoPohreu
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(277, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(267, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BEnumGridLookUpEditDomPohrebu
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(544, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(265, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSearchLookUpEditKnaz
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(277, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(267, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BTextEditCintrorin
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(277, 30)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.BTextEditChramPohrebu
        resources.ApplyResources(Me.LayoutControlItem52, "LayoutControlItem52")
        Me.LayoutControlItem52.Location = New System.Drawing.Point(544, 30)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(265, 30)
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlGroup18
        '
        Me.LayoutControlGroup18.AppearanceGroup.Options.UseTextOptions = True
        Me.LayoutControlGroup18.AppearanceGroup.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        resources.ApplyResources(Me.LayoutControlGroup18, "LayoutControlGroup18")
        Me.LayoutControlGroup18.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem41, Me.LayoutControlItem42, Me.LayoutControlItem46, Me.LayoutControlItem44, Me.EmptySpaceItem1, Me.EmptySpaceItem3})
        Me.LayoutControlGroup18.Location = New System.Drawing.Point(0, 220)
        Me.LayoutControlGroup18.Name = "LayoutControlGroup18"
        Me.LayoutControlGroup18.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup18.Size = New System.Drawing.Size(1008, 65)
        Me.LayoutControlGroup18.TextLocation = DevExpress.Utils.Locations.Left
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BDateEditDatumUlozUrny
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(277, 30)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.BSearchLookUpEditMiestoUlozurny
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.Location = New System.Drawing.Point(277, 0)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(266, 30)
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BSearchLookUpEditXnoKnazPriUrne
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(277, 30)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(266, 30)
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.BTextEditCintorinUlozurny
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(277, 30)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(104, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(543, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(440, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup22
        '
        Me.LayoutControlGroup22.AppearanceGroup.Options.UseTextOptions = True
        Me.LayoutControlGroup22.AppearanceGroup.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        resources.ApplyResources(Me.LayoutControlGroup22, "LayoutControlGroup22")
        Me.LayoutControlGroup22.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem29, Me.LayoutControlItem17, Me.LayoutControlItem5, Me.LayoutControlItem49, Me.LayoutControlItem51, Me.LayoutControlItem50, Me.LayoutControlItem48, Me.EmptySpaceItem5})
        Me.LayoutControlGroup22.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlGroup22.Name = "LayoutControlGroup22"
        Me.LayoutControlGroup22.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup22.Size = New System.Drawing.Size(1008, 95)
        Me.LayoutControlGroup22.TextLocation = DevExpress.Utils.Locations.Left
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BDateEditDatumUmrtia
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(277, 30)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BEnumGridLookUpManzelpochovanyDo
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(277, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(265, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditDiagnoza
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(542, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(441, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.BSearchLookUpEditMestoKrstu
        resources.ApplyResources(Me.LayoutControlItem49, "LayoutControlItem49")
        Me.LayoutControlItem49.Location = New System.Drawing.Point(277, 30)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(265, 30)
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.BSearchLookUpEditMiestoKonfirm
        resources.ApplyResources(Me.LayoutControlItem51, "LayoutControlItem51")
        Me.LayoutControlItem51.Location = New System.Drawing.Point(277, 60)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(265, 30)
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.BDateEditDatumKonfirm
        resources.ApplyResources(Me.LayoutControlItem50, "LayoutControlItem50")
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(277, 30)
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.BDateEditDatumKrstu
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        Me.LayoutControlItem48.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(277, 30)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.BEnumGridLookUpEditTypPohrebu
        resources.ApplyResources(Me.LayoutControlItem55, "LayoutControlItem55")
        Me.LayoutControlItem55.Location = New System.Drawing.Point(566, 0)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(272, 30)
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.BTextEditPoznamka2
        resources.ApplyResources(Me.LayoutControlItem56, "LayoutControlItem56")
        Me.LayoutControlItem56.Location = New System.Drawing.Point(566, 30)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(442, 30)
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup3, Me.EmptySpaceItem6, Me.LayoutControlItem22, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1008, 285)
        '
        'TabbedControlGroup3
        '
        resources.ApplyResources(Me.TabbedControlGroup3, "TabbedControlGroup3")
        Me.TabbedControlGroup3.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup3.Name = "TabbedControlGroup3"
        Me.TabbedControlGroup3.SelectedTabPage = Me.LayoutControlGroup8
        Me.TabbedControlGroup3.SelectedTabPageIndex = 0
        Me.TabbedControlGroup3.Size = New System.Drawing.Size(1008, 253)
        Me.TabbedControlGroup3.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.LayoutControlGroup10})
        '
        'LayoutControlGroup8
        '
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(1000, 223)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPnaleInfoDieta
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(1000, 223)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup9
        '
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(1000, 223)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPnaleInfoAdresaOsobyTrvala
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1000, 223)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup10
        '
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(1000, 223)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPnaleInfoAdresaOsobyPrechod
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(1000, 223)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(984, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(24, 32)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditDieta
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(454, 32)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BSimpleButtonVyctSpisu
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(454, 0)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(567, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(764, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(220, 32)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.TabbedControlGroup4, Me.EmptySpaceItem9, Me.LayoutControlItem39, Me.LayoutControlItem40})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1008, 285)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSearchLookUpEditXnoKrstnyRodic1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(526, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'TabbedControlGroup4
        '
        resources.ApplyResources(Me.TabbedControlGroup4, "TabbedControlGroup4")
        Me.TabbedControlGroup4.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup4.Name = "TabbedControlGroup4"
        Me.TabbedControlGroup4.SelectedTabPage = Me.LayoutControlGroup6
        Me.TabbedControlGroup4.SelectedTabPageIndex = 0
        Me.TabbedControlGroup4.Size = New System.Drawing.Size(1008, 253)
        Me.TabbedControlGroup4.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.LayoutControlGroup20})
        Me.TabbedControlGroup4.TextLocation = DevExpress.Utils.Locations.[Default]
        '
        'LayoutControlGroup6
        '
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1000, 223)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.UPnaleInfoManzel
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(1000, 223)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlGroup20
        '
        resources.ApplyResources(Me.LayoutControlGroup20, "LayoutControlGroup20")
        Me.LayoutControlGroup20.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem28})
        Me.LayoutControlGroup20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup20.Name = "LayoutControlGroup20"
        Me.LayoutControlGroup20.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup20.Size = New System.Drawing.Size(1000, 223)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.UPnaleInfoAdresaManzelTrvala
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(1000, 223)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem9, "EmptySpaceItem9")
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(836, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(172, 32)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BSimpleButton8
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(526, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.BSimpleButton7
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.Location = New System.Drawing.Point(639, 0)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlGroup12
        '
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup5, Me.EmptySpaceItem7, Me.LayoutControlItem31, Me.LayoutControlItem35, Me.LayoutControlItem36})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(1008, 285)
        '
        'TabbedControlGroup5
        '
        resources.ApplyResources(Me.TabbedControlGroup5, "TabbedControlGroup5")
        Me.TabbedControlGroup5.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup5.Name = "TabbedControlGroup5"
        Me.TabbedControlGroup5.SelectedTabPage = Me.LayoutControlGroup13
        Me.TabbedControlGroup5.SelectedTabPageIndex = 0
        Me.TabbedControlGroup5.Size = New System.Drawing.Size(1008, 253)
        Me.TabbedControlGroup5.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup13, Me.LayoutControlGroup14})
        Me.TabbedControlGroup5.TextLocation = DevExpress.Utils.Locations.[Default]
        '
        'LayoutControlGroup13
        '
        resources.ApplyResources(Me.LayoutControlGroup13, "LayoutControlGroup13")
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(1000, 223)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.UPnaleInfoOtec
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(1000, 223)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlGroup14
        '
        resources.ApplyResources(Me.LayoutControlGroup14, "LayoutControlGroup14")
        Me.LayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21})
        Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup14.Name = "LayoutControlGroup14"
        Me.LayoutControlGroup14.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup14.Size = New System.Drawing.Size(1000, 223)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.UPnaleInfoAdresaOtecTrvala
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(1000, 223)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(783, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(225, 32)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BTextEditOtec
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(473, 32)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BSimpleButton4
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(473, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BSimpleButton3
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(586, 0)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlGroup11
        '
        resources.ApplyResources(Me.LayoutControlGroup11, "LayoutControlGroup11")
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup6, Me.EmptySpaceItem8, Me.LayoutControlItem19, Me.LayoutControlItem37, Me.LayoutControlItem38})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(1008, 285)
        '
        'TabbedControlGroup6
        '
        resources.ApplyResources(Me.TabbedControlGroup6, "TabbedControlGroup6")
        Me.TabbedControlGroup6.Location = New System.Drawing.Point(0, 32)
        Me.TabbedControlGroup6.Name = "TabbedControlGroup6"
        Me.TabbedControlGroup6.SelectedTabPage = Me.LayoutControlGroup16
        Me.TabbedControlGroup6.SelectedTabPageIndex = 0
        Me.TabbedControlGroup6.Size = New System.Drawing.Size(1008, 253)
        Me.TabbedControlGroup6.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup16, Me.LayoutControlGroup17})
        Me.TabbedControlGroup6.TextLocation = DevExpress.Utils.Locations.[Default]
        '
        'LayoutControlGroup16
        '
        resources.ApplyResources(Me.LayoutControlGroup16, "LayoutControlGroup16")
        Me.LayoutControlGroup16.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23})
        Me.LayoutControlGroup16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup16.Name = "LayoutControlGroup16"
        Me.LayoutControlGroup16.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup16.Size = New System.Drawing.Size(1000, 223)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.UPnaleInfoMatka
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(1000, 223)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlGroup17
        '
        resources.ApplyResources(Me.LayoutControlGroup17, "LayoutControlGroup17")
    End Sub

End Class
End Namespace
