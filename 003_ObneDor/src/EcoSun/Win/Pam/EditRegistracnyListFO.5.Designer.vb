Namespace EcoSun.Win.Pam
Partial Class EditRegistracnyListFO

    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRegistracnyListFO))
        '
        'LCVykonal
        '
        Me.LCVykonal.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditPersonalistaRC
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem13.Name = "LayoutControlItem8"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(428, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(117, 13)
        '
        'LCPlanovanyTermin
        '
        Me.LCPlanovanyTermin.Control = Me.BDateEditVznikPoistenia
        resources.ApplyResources(Me.LCPlanovanyTermin, "LCPlanovanyTermin")
        Me.LCPlanovanyTermin.Location = New System.Drawing.Point(0, 0)
        Me.LCPlanovanyTermin.Name = "LCPlanovanyTermin"
        Me.LCPlanovanyTermin.Size = New System.Drawing.Size(228, 30)
        Me.LCPlanovanyTermin.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BEnumGridLookUpEditTypRLFO
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditZanikPoistenia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LCPlanovanyTermin"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(228, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BDateEditVznikPravVztahu
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LCPlanovanyTermin"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(228, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BDateEditVznikPrerusenia
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LCPlanovanyTermin"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(228, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BDateEditZanikPrerusenia
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LCPlanovanyTermin"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(228, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BDateEditNarodenieDietata
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.Name = "LCPlanovanyTermin"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(228, 30)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BDateEditZaciatokMD
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.Name = "LCPlanovanyTermin"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(228, 30)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BDateEditKoniecMD
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem30.Name = "LCPlanovanyTermin"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(228, 30)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BDateEditZaciatokRD
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem32.Name = "LCPlanovanyTermin"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(228, 30)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BDateEditKoniecRD
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem34.Name = "LCPlanovanyTermin"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(228, 30)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BDateEditZruseniePrihlasenia
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem37.Name = "LCPlanovanyTermin"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(228, 30)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.BTextEditPracovnyPomerKod
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem40.Name = "LayoutControlItem1"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(201, 60)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(30, 13)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.BTextEditVykonPraceStat
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem42.Name = "LayoutControlItem1"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(201, 60)
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(30, 13)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.BRadioGroupPracPomerTyp
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 212)
        Me.LayoutControlItem44.Name = "LayoutControlItem2"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(417, 48)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BLookUpEditXnoDovodPrerusenia
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(205, 0)
        Me.LayoutControlItem46.Name = "LayoutControlItem39"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(261, 30)
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BDateEditVznikZmeny
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.Name = "LCPlanovanyTermin"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(228, 30)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.BLookUpEditXnoPracPomer
        resources.ApplyResources(Me.LayoutControlItem50, "LayoutControlItem50")
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem50.Name = "LayoutControlItem2"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(196, 30)
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.BLookUpEditXnoZamestnanec
        resources.ApplyResources(Me.LayoutControlItem52, "LayoutControlItem52")
        Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem52.Name = "LayoutControlItem7"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(106, 13)
        '
        'BDateEditOznUplatnenieOOP
        '
        resources.ApplyResources(Me.BDateEditOznUplatnenieOOP, "BDateEditOznUplatnenieOOP")
        Me.BDateEditOznUplatnenieOOP.EnterIndex = 0
        Me.BDateEditOznUplatnenieOOP.EnterStop = False
        Me.BDateEditOznUplatnenieOOP.HodnotaAutomatickyPamatat = False
        Me.BDateEditOznUplatnenieOOP.MenuManager = Me.BarManagerEdit
        Me.BDateEditOznUplatnenieOOP.Name = "BDateEditOznUplatnenieOOP"
        Me.BDateEditOznUplatnenieOOP.NoUpAndDown = True
        Me.BDateEditOznUplatnenieOOP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOznUplatnenieOOP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit1.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOznUplatnenieOOP.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOznUplatnenieOOP.Properties.ReadOnly = True
        Me.BDateEditOznUplatnenieOOP.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOznUplatnenieOOP.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BDateEditOznUplatnenieOOP
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 42)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(140, 42)
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(118, 13)
        '
        'BDateEditOznUkoncUplatnenieOOP
        '
        resources.ApplyResources(Me.BDateEditOznUkoncUplatnenieOOP, "BDateEditOznUkoncUplatnenieOOP")
        Me.BDateEditOznUkoncUplatnenieOOP.EnterIndex = 0
        Me.BDateEditOznUkoncUplatnenieOOP.EnterStop = False
        Me.BDateEditOznUkoncUplatnenieOOP.HodnotaAutomatickyPamatat = False
        Me.BDateEditOznUkoncUplatnenieOOP.MenuManager = Me.BarManagerEdit
        Me.BDateEditOznUkoncUplatnenieOOP.Name = "BDateEditOznUkoncUplatnenieOOP"
        Me.BDateEditOznUkoncUplatnenieOOP.NoUpAndDown = True
        Me.BDateEditOznUkoncUplatnenieOOP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOznUkoncUplatnenieOOP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit2.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOznUkoncUplatnenieOOP.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOznUkoncUplatnenieOOP.Properties.ReadOnly = True
        Me.BDateEditOznUkoncUplatnenieOOP.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOznUkoncUplatnenieOOP.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BDateEditOznUkoncUplatnenieOOP
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(140, 42)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(128, 42)
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(268, 42)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(53, 42)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(159, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(710, 42)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(140, 84)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(735, 42)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.ExpandButtonVisible = True
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25, Me.EmptySpaceItem6})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 126)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(875, 69)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        '
        'EditRegistracnyListFO
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditRegistracnyListFO.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditRegistracnyListFO"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditDruhVykonavanejPrace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRozsahPracCasu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMiestoVykonuPrace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupTypPP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditObecnyPolicajt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodlaParagraf7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZam50Percent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZamestnanecTypRLFO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOdoslania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOdoslania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPracPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVznikZmeny.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVznikZmeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDovodPrerusenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupPracPomerTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVykonPraceStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPracovnyPomerKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZruseniePrihlasenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZruseniePrihlasenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniecRD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniecRD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatokRD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatokRD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniecMD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniecMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatokMD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatokMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditNarodenieDietata.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditNarodenieDietata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZanikPrerusenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZanikPrerusenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVznikPrerusenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVznikPrerusenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVznikPravVztahu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVznikPravVztahu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZanikPoistenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZanikPoistenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypRLFO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVznikPoistenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVznikPoistenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPersonalistaRC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPersonalista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVariabilnySymbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZamestnanecTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCVykonal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPlanovanyTermin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOznUplatnenieOOP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOznUplatnenieOOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOznUkoncUplatnenieOOP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOznUkoncUplatnenieOOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
