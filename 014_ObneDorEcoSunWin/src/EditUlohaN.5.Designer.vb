Partial Class EditUlohaN
    Inherits EditUlohaBase

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUlohaN))
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(461, 30)
        Me.BLayoutControlItem5.TextVisible = False
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 131)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(651, 10)
        Me.GroupKalendar.CaptionImageOptions.Image = CType(resources.GetObject("GroupKalendar.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupKalendar, "GroupKalendar")
        Me.GroupKalendar.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem32, Me.LayoutControlItem37, Me.LayoutControlItem43, Me.LayoutControlItem33, Me.LayoutControlItem35, Me.LayoutControlItem34, Me.LayoutControlItem45, Me.LayoutControlItem44, Me.LayoutControlItem46, Me.LayoutControlItem48, Me.LayoutControlItem39, Me.LayoutControlItem36, Me.EmptySpaceItem4, Me.EmptySpaceItem10, Me.EmptySpaceItem11})
        Me.GroupKalendar.Location = New System.Drawing.Point(0, 0)
        Me.GroupKalendar.Name = "GroupKalendar"
        Me.GroupKalendar.OptionsItemText.TextToControlDistance = 5
        Me.GroupKalendar.Size = New System.Drawing.Size(651, 315)
        Me.LayoutControlItem19.Control = Me.bTextEditPredmet
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(651, 24)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem32.Control = Me.bTextEditMiesto
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem37.Control = Me.edLabel
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(239, 24)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(163, 24)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem43.Control = Me.BMemoEditPopisSchodzky
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(651, 219)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem33.Control = Me.BDateEditZaciatok
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(166, 24)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem35.Control = Me.BTimeEditZaciatok
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(166, 48)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(63, 24)
        Me.LayoutControlItem35.TextVisible = False
        Me.LayoutControlItem34.Control = Me.BDateEditKoniec
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(166, 24)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem45.Control = Me.BCheckEditPripomienka
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.Location = New System.Drawing.Point(239, 72)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(101, 24)
        Me.LayoutControlItem45.TextVisible = False
        Me.LayoutControlItem44.Control = Me.DurationEditPripomienka
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.Location = New System.Drawing.Point(340, 72)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(62, 24)
        Me.LayoutControlItem44.TextVisible = False
        Me.LayoutControlItem46.Control = Me.BCheckEditCelodenna
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(239, 48)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(163, 24)
        Me.LayoutControlItem46.TextVisible = False
        Me.LayoutControlItem48.Control = Me.BLookUpEditResource
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        Me.LayoutControlItem48.Location = New System.Drawing.Point(412, 48)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(239, 24)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem39.Control = Me.edStatus
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(412, 24)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(239, 24)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem36.Control = Me.BTimeEditKoniec
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(166, 72)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(63, 24)
        Me.LayoutControlItem36.TextVisible = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(412, 72)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(239, 24)
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(229, 24)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(402, 24)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlPripadObrazok.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlPripadObrazok.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlPripadObrazok.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlPripadObrazok.Control = Me.BPictureEdit1
        resources.ApplyResources(Me.LayoutControlPripadObrazok, "LayoutControlPripadObrazok")
        Me.LayoutControlPripadObrazok.ImageOptions.ImageToTextDistance = 2
        Me.LayoutControlPripadObrazok.Location = New System.Drawing.Point(0, 375)
        Me.LayoutControlPripadObrazok.MaxSize = New System.Drawing.Size(67, 0)
        Me.LayoutControlPripadObrazok.MinSize = New System.Drawing.Size(67, 24)
        Me.LayoutControlPripadObrazok.Name = "LayoutControlPripadObrazok"
        Me.LayoutControlPripadObrazok.Size = New System.Drawing.Size(67, 26)
        Me.LayoutControlPripadObrazok.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlPripadObrazok.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 6, 0, 0)
        Me.LayoutControlPripadObrazok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlPripadObrazok.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlPripadObrazok.TextSize = New System.Drawing.Size(35, 20)
        Me.LayoutControlPripadObrazok.TextToControlDistance = 2
        Me.layPripradStav.Control = Me.BLookUpPripadStav
        resources.ApplyResources(Me.layPripradStav, "layPripradStav")
        Me.layPripradStav.Location = New System.Drawing.Point(306, 375)
        Me.layPripradStav.Name = "layPripradStav"
        Me.layPripradStav.Size = New System.Drawing.Size(133, 26)
        Me.layPripradStav.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 0, 0, 0)
        Me.layPripradStav.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPripradStav.TextSize = New System.Drawing.Size(22, 13)
        Me.layPripradStav.TextToControlDistance = 5
        Me.layPripradPercenta.Control = Me.BCalcEditPripadPercenta
        resources.ApplyResources(Me.layPripradPercenta, "layPripradPercenta")
        Me.layPripradPercenta.Location = New System.Drawing.Point(439, 375)
        Me.layPripradPercenta.MaxSize = New System.Drawing.Size(81, 26)
        Me.layPripradPercenta.MinSize = New System.Drawing.Size(81, 26)
        Me.layPripradPercenta.Name = "layPripradPercenta"
        Me.layPripradPercenta.Size = New System.Drawing.Size(81, 26)
        Me.layPripradPercenta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPripradPercenta.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 0, 0, 0)
        Me.layPripradPercenta.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPripradPercenta.TextSize = New System.Drawing.Size(34, 13)
        Me.layPripradPercenta.TextToControlDistance = 5
        Me.layPripradDokonceny.Control = Me.BCheckPripadDokonceny
        resources.ApplyResources(Me.layPripradDokonceny, "layPripradDokonceny")
        Me.layPripradDokonceny.Location = New System.Drawing.Point(520, 375)
        Me.layPripradDokonceny.MaxSize = New System.Drawing.Size(84, 23)
        Me.layPripradDokonceny.MinSize = New System.Drawing.Size(84, 23)
        Me.layPripradDokonceny.Name = "layPripradDokonceny"
        Me.layPripradDokonceny.Size = New System.Drawing.Size(84, 26)
        Me.layPripradDokonceny.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPripradDokonceny.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 0, 0, 0)
        Me.layPripradDokonceny.TextVisible = False
        Me.LayoutControlItemHistoria.Control = Me.BSimpleButtonHistoria
        resources.ApplyResources(Me.LayoutControlItemHistoria, "LayoutControlItemHistoria")
        Me.LayoutControlItemHistoria.Location = New System.Drawing.Point(604, 375)
        Me.LayoutControlItemHistoria.MaxSize = New System.Drawing.Size(71, 26)
        Me.LayoutControlItemHistoria.MinSize = New System.Drawing.Size(71, 26)
        Me.LayoutControlItemHistoria.Name = "LayoutControlItemHistoria"
        Me.LayoutControlItemHistoria.Size = New System.Drawing.Size(71, 26)
        Me.LayoutControlItemHistoria.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemHistoria.TextVisible = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 365)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(675, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.Control = Me.BSearchLookUpEditPripad
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(67, 375)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(239, 26)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextVisible = False
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(217, 35)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(73, 13)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem13"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(217, 35)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(73, 13)
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 172)
        Me.LayoutControlItem14.Name = "LayoutControlItem4"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(251, 31)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(69, 13)
        Me.barButtonSendMessage.ActAsDropDown = True
        resources.ApplyResources(Me.barButtonSendMessage, "barButtonSendMessage")
        Me.barButtonSendMessage.Id = 8
        Me.barButtonSendMessage.ImageOptions.Image = CType(resources.GetObject("barButtonSendMessage.ImageOptions.Image"), System.Drawing.Image)
        Me.barButtonSendMessage.Name = "barButtonSendMessage"
        Me.LayoutControlItem79.Control = Me.BLookUpEditXnoVykazPrac
        resources.ApplyResources(Me.LayoutControlItem79, "LayoutControlItem79")
        Me.LayoutControlItem79.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem79.Name = "LayoutControlItem7"
        Me.LayoutControlItem79.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem79.TextSize = New System.Drawing.Size(106, 13)
        resources.ApplyResources(Me.BarButtonPrilohy, "BarButtonPrilohy")
        Me.BarButtonPrilohy.Id = 18
        Me.BarButtonPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BarButtonPrilohy.Name = "BarButtonPrilohy"
        Me.BarButtonPrilohy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        resources.ApplyResources(Me.BarButtonHistoria, "BarButtonHistoria")
        Me.BarButtonHistoria.Id = 19
        Me.BarButtonHistoria.ImageOptions.Image = My.Resources.Resources.Task_Mark_Completed
        Me.BarButtonHistoria.Name = "BarButtonHistoria"
        Me.BarButtonHistoria.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.Bar1.BarName = "Custom 3"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrilohy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonHistoria)})
        resources.ApplyResources(Me.Bar1, "Bar1")
        Me.Bar1.Visible = False
        resources.ApplyResources(Me.BarButtonItemOtvorDoklad, "BarButtonItemOtvorDoklad")
        Me.BarButtonItemOtvorDoklad.Id = 20
        Me.BarButtonItemOtvorDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOtvorDoklad.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOtvorDoklad.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemOtvorDoklad.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemOtvorDoklad.Name = "BarButtonItemOtvorDoklad"
        Me.BarButtonItemOtvorDoklad.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        resources.ApplyResources(Me.BarButtonItemVytvoritObjednavku, "BarButtonItemVytvoritObjednavku")
        Me.BarButtonItemVytvoritObjednavku.Id = 21
        Me.BarButtonItemVytvoritObjednavku.Name = "BarButtonItemVytvoritObjednavku"
        resources.ApplyResources(Me.BarButtonItemKopia, "BarButtonItemKopia")
        Me.BarButtonItemKopia.Id = 22
        Me.BarButtonItemKopia.Name = "BarButtonItemKopia"
        Me.AllowDrop = True
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditUlohaN.IconOptions.Icon"), System.Drawing.Icon)
        Me.ModulLock = ObneDor.Fw.Base.eAplikaciaTyp.Objednavky
        Me.Name = "EditUlohaN"
        Me.Opacity = 0.0R
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckedComboBoxEditDalsieZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriznak1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVynosyPlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVynosy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPripadTermin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPripadTermin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditSablona.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckZadana.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckDokoncena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditPripad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqPripad1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditH2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditH1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVykazPrac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPripadPercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckPripadDokonceny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKat2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeSpanEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpAktivita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpPlanAktivita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DurationEditUloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPripomienkaUloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZmeneneDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZmeneneDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDayHours.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditResource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCelodenna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPripomienka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DurationEditPripomienka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopisSchodzky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZadanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpVykonal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZadal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopisUlohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bTextEditMiesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKalendar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTermin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTermin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpPripadStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTrvaniePlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditKomentar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZmenene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZmenene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxDalsiZodp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxDalsiVykon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxSleduju.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlTerminDokonceniaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlTag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcastnici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPriradeniaUlohy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVykazPrac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKontakty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupUloha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupZadanieUlohy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupAktivita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAktivita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPripadStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVykonal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupKalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlPripadObrazok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPripradStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPripradPercenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPripradDokonceny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHistoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem79, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
