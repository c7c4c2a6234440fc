' Written for the build (014 r6edit): the designer files of EditUloha declare these fields only and no InitializeComponent;
' this creates each declared control in the plainest working form and places it in the layout the field names imply.
Partial Class EditUloha

    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BDateEditZmenene = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZmenene.Name = "BDateEditZmenene"
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.BMemoEditKomentar = New ObneDor.Fw.Win.bMemoEdit()
        Me.BMemoEditKomentar.Name = "BMemoEditKomentar"
        Me.BDateEditTerminDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditTerminDo.Name = "BDateEditTerminDo"
        Me.LayoutControlTerminDokonceniaDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlTerminDokonceniaDo.Name = "LayoutControlTerminDokonceniaDo"
        Me.BCalcEditTrvanie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditTrvanie.Name = "BCalcEditTrvanie"
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.BCalcEditCesta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCesta.Name = "BCalcEditCesta"
        Me.BSimpleButtonPoduloha = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPoduloha.Name = "BSimpleButtonPoduloha"
        Me.BSimpleButtonNovaUloha = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonNovaUloha.Name = "BSimpleButtonNovaUloha"
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.BLookUpPripadStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpPripadStav.Name = "BLookUpPripadStav"
        Me.BCheckDokoncena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckDokoncena.Name = "BCheckDokoncena"
        Me.BDateEditZmeneneDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZmeneneDo.Name = "BDateEditZmeneneDo"
        Me.BTextEditDayHours = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDayHours.Name = "BTextEditDayHours"
        Me.BLookUpUctStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpUctStav.Name = "BLookUpUctStav"
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.BTimerStopky = New ObneDor.Fw.Win.bTimer()
        Me.BTimeSpanEditTrvanie = New ObneDor.Fw.Win.bTimeSpanEditN()
        Me.BTimeSpanEditTrvanie.Name = "BTimeSpanEditTrvanie"
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.BLookUpKat1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKat1.Name = "BLookUpKat1"
        Me.BLookUpKat3 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKat3.Name = "BLookUpKat3"
        Me.BLookUpKat2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKat2.Name = "BLookUpKat2"
        Me.LayoutControlKat2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlKat2.Name = "LayoutControlKat2"
        Me.LayoutControlKat3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlKat3.Name = "LayoutControlKat3"
        Me.BTextEditTag = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTag.Name = "BTextEditTag"
        Me.LayoutControlTag = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlTag.Name = "LayoutControlTag"
        Me.BDateEditTermin = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditTermin.Name = "BDateEditTermin"
        Me.BCheckEditKalendar = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKalendar.Name = "BCheckEditKalendar"
        Me.BGridLookUpEditOrganizaciaPripad = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditOrganizaciaPripad.Name = "BGridLookUpEditOrganizaciaPripad"
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.GroupUloha = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.GroupUloha.Name = "GroupUloha"
        Me.BLookUpEditPrevadzkaPripad = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BLookUpEditPrevadzkaPripad.Name = "BLookUpEditPrevadzkaPripad"
        Me.bTextEditPredmet = New ObneDor.Fw.Win.bTextEdit()
        Me.bTextEditPredmet.Name = "bTextEditPredmet"
        Me.bTextEditMiesto = New ObneDor.Fw.Win.bTextEdit()
        Me.bTextEditMiesto.Name = "bTextEditMiesto"
        Me.BDateEditKoniec = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditKoniec.Name = "BDateEditKoniec"
        Me.BDateEditZaciatok = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZaciatok.Name = "BDateEditZaciatok"
        Me.BTimeEditKoniec = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditKoniec.Name = "BTimeEditKoniec"
        Me.BTimeEditZaciatok = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatok.Name = "BTimeEditZaciatok"
        Me.edLabel = New DevExpress.XtraScheduler.UI.AppointmentLabelEdit()
        Me.edLabel.Name = "edLabel"
        Me.edStatus = New DevExpress.XtraScheduler.UI.AppointmentStatusEdit()
        Me.edStatus.Name = "edStatus"
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.BMemoEditPopisUlohy = New ObneDor.Fw.Win.bMemoEdit()
        Me.BMemoEditPopisUlohy.Name = "BMemoEditPopisUlohy"
        Me.BLookUpEditZadal = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditZadal.Name = "BLookUpEditZadal"
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.BLookUpEditZariadeniePripad = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BLookUpEditZariadeniePripad.Name = "BLookUpEditZariadeniePripad"
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.GroupPodrobnosti = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.GroupPodrobnosti.Name = "GroupPodrobnosti"
        Me.GroupKalendar = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.GroupKalendar.Name = "GroupKalendar"
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem32 = New bLayoutControlItem()
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem33 = New bLayoutControlItem()
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem35 = New bLayoutControlItem()
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem34 = New bLayoutControlItem()
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem36 = New bLayoutControlItem()
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem37 = New bLayoutControlItem()
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem39 = New bLayoutControlItem()
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.BLookUpVykonal = New bLookUpEditXno()
        Me.BLookUpVykonal.Name = "BLookUpVykonal"
        Me.BTextEditZadanie = New bTextEdit()
        Me.BTextEditZadanie.Name = "BTextEditZadanie"
        Me.LayoutControlItem42 = New bLayoutControlItem()
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.BMemoEditPopisSchodzky = New bMemoEdit()
        Me.BMemoEditPopisSchodzky.Name = "BMemoEditPopisSchodzky"
        Me.LayoutControlItem43 = New bLayoutControlItem()
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.DurationEditPripomienka = New DevExpress.XtraScheduler.UI.DurationEdit()
        Me.DurationEditPripomienka.Name = "DurationEditPripomienka"
        Me.LayoutControlItem44 = New bLayoutControlItem()
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.BCheckEditPripomienka = New bCheckEdit()
        Me.BCheckEditPripomienka.Name = "BCheckEditPripomienka"
        Me.LayoutControlItem45 = New bLayoutControlItem()
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.BCheckEditCelodenna = New bCheckEdit()
        Me.BCheckEditCelodenna.Name = "BCheckEditCelodenna"
        Me.LayoutControlItem46 = New bLayoutControlItem()
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.BLookUpEditResource = New bLookUpEditXno()
        Me.BLookUpEditResource.Name = "BLookUpEditResource"
        Me.LayoutControlItem48 = New bLayoutControlItem()
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.GroupZadanieUlohy = New bLayoutControlGroup()
        Me.GroupZadanieUlohy.Name = "GroupZadanieUlohy"
        Me.GroupAktivita = New bLayoutControlGroup()
        Me.GroupAktivita.Name = "GroupAktivita"
        Me.LayoutControlItem7 = New bLayoutControlItem()
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem3 = New bLayoutControlItem()
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem15 = New bLayoutControlItem()
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem1 = New bLayoutControlItem()
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.BPictureEditAktivita = New bPictureEdit()
        Me.BPictureEditAktivita.Name = "BPictureEditAktivita"
        Me.SplitterItem1 = New bSplitterItem()
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1.Name = "PanelControl1"
        Me.LayoutControlItem49 = New bLayoutControlItem()
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.BSimpleButtonDalsiKrok = New bSimpleButton()
        Me.BSimpleButtonDalsiKrok.Name = "BSimpleButtonDalsiKrok"
        Me.LayoutControlItem16 = New bLayoutControlItem()
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.BLookUpEditNaduloha = New bGridLookUpEditXno()
        Me.BLookUpEditNaduloha.Name = "BLookUpEditNaduloha"
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView1.Name = "GridView1"
        Me.DurationEditUloha = New DevExpress.XtraScheduler.UI.DurationEdit()
        Me.DurationEditUloha.Name = "DurationEditUloha"
        Me.BCheckEditPripomienkaUloha = New bCheckEdit()
        Me.BCheckEditPripomienkaUloha.Name = "BCheckEditPripomienkaUloha"
        Me.LayoutControlItem50 = New bLayoutControlItem()
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem51 = New bLayoutControlItem()
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2.Name = "PanelControl2"
        Me.BPictureEditZadanie = New bPictureEdit()
        Me.BPictureEditZadanie.Name = "BPictureEditZadanie"
        Me.LayoutControlItem52 = New bLayoutControlItem()
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.BCheckZadana = New bCheckEdit()
        Me.BCheckZadana.Name = "BCheckZadana"
        Me.BGridLookUpPlanAktivita = New bGridLookUpEditXno()
        Me.BGridLookUpPlanAktivita.Name = "BGridLookUpPlanAktivita"
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView2.Name = "GridView2"
        Me.LayoutControlItem54 = New bLayoutControlItem()
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.BGridLookUpAktivita = New bGridLookUpEditXno()
        Me.BGridLookUpAktivita.Name = "BGridLookUpAktivita"
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView3.Name = "GridView3"
        Me.LayoutControlItem40 = New bLayoutControlItem()
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.BDateEditDatum = New bDateEdit()
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.ImageComboBoxEditPriorita = New bImageComboBoxEdit()
        Me.ImageComboBoxEditPriorita.Name = "ImageComboBoxEditPriorita"
        Me.LayoutControlItem30 = New bLayoutControlItem()
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.BLookUpPripadPodkategoria = New bLookUpEdit()
        Me.BLookUpPripadPodkategoria.Name = "BLookUpPripadPodkategoria"
        Me.BLookUpPripadKategoria = New bLookUpEditXpc()
        Me.BLookUpPripadKategoria.Name = "BLookUpPripadKategoria"
        Me.BTextEditPripadPopis = New bTextEdit()
        Me.BTextEditPripadPopis.Name = "BTextEditPripadPopis"
        Me.BTextEditPripadCislo = New bTextEdit()
        Me.BTextEditPripadCislo.Name = "BTextEditPripadCislo"
        Me.BDateEditPripadTermin = New bDateEdit()
        Me.BDateEditPripadTermin.Name = "BDateEditPripadTermin"
        Me.BLookUpPripadZodpovedny = New bLookUpEditXpc()
        Me.BLookUpPripadZodpovedny.Name = "BLookUpPripadZodpovedny"
        Me.BCheckPripadDokonceny = New bCheckEdit()
        Me.BCheckPripadDokonceny.Name = "BCheckPripadDokonceny"
        Me.LayoutControlItem63 = New bLayoutControlItem()
        Me.LayoutControlItem63.Name = "LayoutControlItem63"
        Me.BCalcEditPripadPercenta = New bCalcEdit()
        Me.BCalcEditPripadPercenta.Name = "BCalcEditPripadPercenta"
        Me.LayoutControlItem64 = New bLayoutControlItem()
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.BGridLookUpEditNadProjekt = New bGridLookUpEditXno()
        Me.BGridLookUpEditNadProjekt.Name = "BGridLookUpEditNadProjekt"
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView4.Name = "GridView4"
        Me.LayoutControlItem65 = New bLayoutControlItem()
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.ImageComboBoxEditPripadTyp = New bImageComboBoxEdit()
        Me.ImageComboBoxEditPripadTyp.Name = "ImageComboBoxEditPripadTyp"
        Me.BSimpleButtonNovyPripad = New bSimpleButton()
        Me.BSimpleButtonNovyPripad.Name = "BSimpleButtonNovyPripad"
        Me.BSimpleButtonOtvorPripad = New bSimpleButton()
        Me.BSimpleButtonOtvorPripad.Name = "BSimpleButtonOtvorPripad"
        Me.BSimpleButtonVyberPripad = New bSimpleButton()
        Me.BSimpleButtonVyberPripad.Name = "BSimpleButtonVyberPripad"
        Me.BPictureEdit1 = New bPictureEdit()
        Me.BPictureEdit1.Name = "BPictureEdit1"
        Me.LayoutControlPripadObrazok = New bLayoutControlItem()
        Me.LayoutControlPripadObrazok.Name = "LayoutControlPripadObrazok"
        Me.LayoutControlItem6 = New bLayoutControlItem()
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem9 = New bLayoutControlItem()
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlKat1 = New bLayoutControlItem()
        Me.LayoutControlKat1.Name = "LayoutControlKat1"
        Me.LayoutControlItem41 = New bLayoutControlItem()
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem55 = New bLayoutControlItem()
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem38 = New bLayoutControlItem()
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem4 = New bLayoutControlItem()
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem20 = New bLayoutControlItem()
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem10 = New bLayoutControlItem()
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.BGridLookUpEditOrganizacia = New bGridLookUpEditXno()
        Me.BGridLookUpEditOrganizacia.Name = "BGridLookUpEditOrganizacia"
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView5.Name = "GridView5"
        Me.LayoutControlItem53 = New bLayoutControlItem()
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.GroupPripadStav = New bLayoutControlGroup()
        Me.GroupPripadStav.Name = "GroupPripadStav"
        Me.EmptySpaceItem2 = New bEmptySpaceItem()
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.GroupPriradeniaUlohy = New bLayoutControlGroup()
        Me.GroupPriradeniaUlohy.Name = "GroupPriradeniaUlohy"
        Me.GroupPripad = New bLayoutControlGroup()
        Me.GroupPripad.Name = "GroupPripad"
        Me.GroupPripadPolia = New bLayoutControlGroup()
        Me.GroupPripadPolia.Name = "GroupPripadPolia"
        Me.LayoutControlItem24 = New bLayoutControlItem()
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem29 = New bLayoutControlItem()
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem27 = New bLayoutControlItem()
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem56 = New bLayoutControlItem()
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem57 = New bLayoutControlItem()
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem58 = New bLayoutControlItem()
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem60 = New bLayoutControlItem()
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem59 = New bLayoutControlItem()
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem61 = New bLayoutControlItem()
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem62 = New bLayoutControlItem()
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.EmptySpaceItem6 = New bEmptySpaceItem()
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.LayoutControlGroup2 = New bLayoutControlGroup()
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlItem68 = New bLayoutControlItem()
        Me.LayoutControlItem68.Name = "LayoutControlItem68"
        Me.LayoutControlItem66 = New bLayoutControlItem()
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.LayoutControlItem67 = New bLayoutControlItem()
        Me.LayoutControlItem67.Name = "LayoutControlItem67"
        Me.BLookUpEditStav = New bLookUpEditXpc()
        Me.BLookUpEditStav.Name = "BLookUpEditStav"
        Me.LayoutControlItem18 = New bLayoutControlItem()
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.barButtonSendMessage = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonSendMessage.Name = "barButtonSendMessage"
        Me.BLinkLabelNadUloha = New bLinkLabel()
        Me.BLinkLabelNadUloha.Name = "BLinkLabelNadUloha"
        Me.LayoutControlItem22 = New bLayoutControlItem()
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.BLabelControlNedokonceneUlohy = New bLinkLabel()
        Me.BLabelControlNedokonceneUlohy.Name = "BLabelControlNedokonceneUlohy"
        Me.BLookUpEditPrevadzka = New bGridLookUpEditXno()
        Me.BLookUpEditPrevadzka.Name = "BLookUpEditPrevadzka"
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView6.Name = "GridView6"
        Me.LayoutControlItem69 = New bLayoutControlItem()
        Me.LayoutControlItem69.Name = "LayoutControlItem69"
        Me.BLookUpEditZariadenie = New bGridLookUpEditXno()
        Me.BLookUpEditZariadenie.Name = "BLookUpEditZariadenie"
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView7.Name = "GridView7"
        Me.LayoutControlItem70 = New bLayoutControlItem()
        Me.LayoutControlItem70.Name = "LayoutControlItem70"
        Me.BLinkLabelSpolocna = New bLinkLabel()
        Me.BLinkLabelSpolocna.Name = "BLinkLabelSpolocna"
        Me.LayoutControlItem72 = New bLayoutControlItem()
        Me.LayoutControlItem72.Name = "LayoutControlItem72"
        Me.BTextEditTag1 = New bTextEdit()
        Me.BTextEditTag1.Name = "BTextEditTag1"
        Me.LayoutControlItem28 = New bLayoutControlItem()
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.BLookUpEditZariadeniePripad.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BLookUpEditNaduloha.Properties.PopupView = Me.GridView1
        Me.BGridLookUpPlanAktivita.Properties.PopupView = Me.GridView2
        Me.BGridLookUpAktivita.Properties.PopupView = Me.GridView3
        Me.BGridLookUpEditNadProjekt.Properties.PopupView = Me.GridView4
        Me.BGridLookUpEditOrganizacia.Properties.PopupView = Me.GridView5
        Me.BLookUpEditPrevadzka.Properties.PopupView = Me.GridView6
        Me.BLookUpEditZariadenie.Properties.PopupView = Me.GridView7
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlTerminDokonceniaDo.Control = Me.BDateEditZmenene
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZmenene)
        Me.LayoutControlTerminDokonceniaDo.Text = "BDateEditZmenene"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlTerminDokonceniaDo)
        Me.LayoutControlItem13.Control = Me.BMemoEditKomentar
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditKomentar)
        Me.LayoutControlItem13.Text = "BMemoEditKomentar"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem13)
        Me.LayoutControlItem5.Control = Me.BDateEditTerminDo
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTerminDo)
        Me.LayoutControlItem5.Text = "BDateEditTerminDo"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem5)
        Me.LayoutControlItem14.Control = Me.BCalcEditTrvanie
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTrvanie)
        Me.LayoutControlItem14.Text = "BCalcEditTrvanie"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem14)
        Me.LayoutControlItem21.Control = Me.BCalcEditCesta
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCesta)
        Me.LayoutControlItem21.Text = "BCalcEditCesta"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem21)
        Me.LayoutControlItem23.Control = Me.BSimpleButtonPoduloha
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPoduloha)
        Me.LayoutControlItem23.Text = "BSimpleButtonPoduloha"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem23)
        Me.LayoutControlKat2.Control = Me.BSimpleButtonNovaUloha
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNovaUloha)
        Me.LayoutControlKat2.Text = "BSimpleButtonNovaUloha"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlKat2)
        Me.LayoutControlKat3.Control = Me.BLookUpPripadStav
        Me.BLayoutControl1.Controls.Add(Me.BLookUpPripadStav)
        Me.LayoutControlKat3.Text = "BLookUpPripadStav"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlKat3)
        Me.LayoutControlTag.Control = Me.BCheckDokoncena
        Me.BLayoutControl1.Controls.Add(Me.BCheckDokoncena)
        Me.LayoutControlTag.Text = "BCheckDokoncena"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlTag)
        Me.LayoutControlItem26.Control = Me.BDateEditZmeneneDo
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZmeneneDo)
        Me.LayoutControlItem26.Text = "BDateEditZmeneneDo"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem26)
        Me.LayoutControlItem25.Control = Me.BTextEditDayHours
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDayHours)
        Me.LayoutControlItem25.Text = "BTextEditDayHours"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem25)
        Me.LayoutControlItem17.Control = Me.BLookUpUctStav
        Me.BLayoutControl1.Controls.Add(Me.BLookUpUctStav)
        Me.LayoutControlItem17.Text = "BLookUpUctStav"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem17)
        Me.LayoutControlItem12.Control = Me.BTimeSpanEditTrvanie
        Me.BLayoutControl1.Controls.Add(Me.BTimeSpanEditTrvanie)
        Me.LayoutControlItem12.Text = "BTimeSpanEditTrvanie"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem12)
        Me.LayoutControlItem11.Control = Me.BLookUpKat1
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat1)
        Me.LayoutControlItem11.Text = "BLookUpKat1"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem11)
        Me.LayoutControlItem8.Control = Me.BLookUpKat3
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat3)
        Me.LayoutControlItem8.Text = "BLookUpKat3"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem8)
        Me.LayoutControlItem19.Control = Me.BLookUpKat2
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat2)
        Me.LayoutControlItem19.Text = "BLookUpKat2"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem19)
        Me.LayoutControlItem32.Control = Me.BTextEditTag
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTag)
        Me.LayoutControlItem32.Text = "BTextEditTag"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem32)
        Me.LayoutControlItem33.Control = Me.BDateEditTermin
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTermin)
        Me.LayoutControlItem33.Text = "BDateEditTermin"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem33)
        Me.LayoutControlItem35.Control = Me.BCheckEditKalendar
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKalendar)
        Me.LayoutControlItem35.Text = "BCheckEditKalendar"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem35)
        Me.LayoutControlItem34.Control = Me.BGridLookUpEditOrganizaciaPripad
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditOrganizaciaPripad)
        Me.LayoutControlItem34.Text = "BGridLookUpEditOrganizaciaPripad"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem34)
        Me.LayoutControlItem36.Control = Me.BLookUpEditPrevadzkaPripad
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPrevadzkaPripad)
        Me.LayoutControlItem36.Text = "BLookUpEditPrevadzkaPripad"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem36)
        Me.LayoutControlItem37.Control = Me.bTextEditPredmet
        Me.BLayoutControl1.Controls.Add(Me.bTextEditPredmet)
        Me.LayoutControlItem37.Text = "bTextEditPredmet"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem37)
        Me.LayoutControlItem39.Control = Me.bTextEditMiesto
        Me.BLayoutControl1.Controls.Add(Me.bTextEditMiesto)
        Me.LayoutControlItem39.Text = "bTextEditMiesto"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem39)
        Me.LayoutControlItem42.Control = Me.BDateEditKoniec
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKoniec)
        Me.LayoutControlItem42.Text = "BDateEditKoniec"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem42)
        Me.LayoutControlItem43.Control = Me.BDateEditZaciatok
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatok)
        Me.LayoutControlItem43.Text = "BDateEditZaciatok"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem43)
        Me.LayoutControlItem44.Control = Me.BTimeEditKoniec
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditKoniec)
        Me.LayoutControlItem44.Text = "BTimeEditKoniec"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem44)
        Me.LayoutControlItem45.Control = Me.BTimeEditZaciatok
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatok)
        Me.LayoutControlItem45.Text = "BTimeEditZaciatok"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem45)
        Me.LayoutControlItem46.Control = Me.edLabel
        Me.BLayoutControl1.Controls.Add(Me.edLabel)
        Me.LayoutControlItem46.Text = "edLabel"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem46)
        Me.LayoutControlItem48.Control = Me.edStatus
        Me.BLayoutControl1.Controls.Add(Me.edStatus)
        Me.LayoutControlItem48.Text = "edStatus"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem48)
        Me.LayoutControlItem7.Control = Me.BMemoEditPopisUlohy
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisUlohy)
        Me.LayoutControlItem7.Text = "BMemoEditPopisUlohy"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem7)
        Me.LayoutControlItem3.Control = Me.BLookUpEditZadal
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZadal)
        Me.LayoutControlItem3.Text = "BLookUpEditZadal"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem3)
        Me.LayoutControlItem15.Control = Me.BLookUpEditZodpovedny
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.LayoutControlItem15.Text = "BLookUpEditZodpovedny"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem15)
        Me.LayoutControlItem1.Control = Me.BLookUpEditZariadeniePripad
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZariadeniePripad)
        Me.LayoutControlItem1.Text = "BLookUpEditZariadeniePripad"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem1)
        Me.LayoutControlGroup1.AddItem(Me.SplitterItem1)
        Me.LayoutControlItem49.Control = Me.BLookUpVykonal
        Me.BLayoutControl1.Controls.Add(Me.BLookUpVykonal)
        Me.LayoutControlItem49.Text = "BLookUpVykonal"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem49)
        Me.LayoutControlItem16.Control = Me.BTextEditZadanie
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZadanie)
        Me.LayoutControlItem16.Text = "BTextEditZadanie"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem16)
        Me.LayoutControlItem50.Control = Me.BMemoEditPopisSchodzky
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisSchodzky)
        Me.LayoutControlItem50.Text = "BMemoEditPopisSchodzky"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem50)
        Me.LayoutControlItem51.Control = Me.DurationEditPripomienka
        Me.BLayoutControl1.Controls.Add(Me.DurationEditPripomienka)
        Me.LayoutControlItem51.Text = "DurationEditPripomienka"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem51)
        Me.LayoutControlItem52.Control = Me.BCheckEditPripomienka
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPripomienka)
        Me.LayoutControlItem52.Text = "BCheckEditPripomienka"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem52)
        Me.LayoutControlItem54.Control = Me.BCheckEditCelodenna
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCelodenna)
        Me.LayoutControlItem54.Text = "BCheckEditCelodenna"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem54)
        Me.LayoutControlItem40.Control = Me.BLookUpEditResource
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditResource)
        Me.LayoutControlItem40.Text = "BLookUpEditResource"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem40)
        Me.LayoutControlItem30.Control = Me.BPictureEditAktivita
        Me.BLayoutControl1.Controls.Add(Me.BPictureEditAktivita)
        Me.LayoutControlItem30.Text = "BPictureEditAktivita"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem30)
        Me.LayoutControlItem63.Control = Me.PanelControl1
        Me.BLayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControlItem63.Text = "PanelControl1"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem63)
        Me.LayoutControlItem64.Control = Me.BSimpleButtonDalsiKrok
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDalsiKrok)
        Me.LayoutControlItem64.Text = "BSimpleButtonDalsiKrok"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem64)
        Me.LayoutControlItem65.Control = Me.BLookUpEditNaduloha
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditNaduloha)
        Me.LayoutControlItem65.Text = "BLookUpEditNaduloha"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem65)
        Me.LayoutControlPripadObrazok.Control = Me.DurationEditUloha
        Me.BLayoutControl1.Controls.Add(Me.DurationEditUloha)
        Me.LayoutControlPripadObrazok.Text = "DurationEditUloha"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlPripadObrazok)
        Me.LayoutControlItem6.Control = Me.BCheckEditPripomienkaUloha
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPripomienkaUloha)
        Me.LayoutControlItem6.Text = "BCheckEditPripomienkaUloha"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem6)
        Me.LayoutControlItem9.Control = Me.PanelControl2
        Me.BLayoutControl1.Controls.Add(Me.PanelControl2)
        Me.LayoutControlItem9.Text = "PanelControl2"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem9)
        Me.LayoutControlKat1.Control = Me.BPictureEditZadanie
        Me.BLayoutControl1.Controls.Add(Me.BPictureEditZadanie)
        Me.LayoutControlKat1.Text = "BPictureEditZadanie"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlKat1)
        Me.LayoutControlItem41.Control = Me.BCheckZadana
        Me.BLayoutControl1.Controls.Add(Me.BCheckZadana)
        Me.LayoutControlItem41.Text = "BCheckZadana"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem41)
        Me.LayoutControlItem55.Control = Me.BGridLookUpPlanAktivita
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpPlanAktivita)
        Me.LayoutControlItem55.Text = "BGridLookUpPlanAktivita"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem55)
        Me.LayoutControlItem38.Control = Me.BGridLookUpAktivita
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpAktivita)
        Me.LayoutControlItem38.Text = "BGridLookUpAktivita"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem38)
        Me.LayoutControlItem4.Control = Me.BDateEditDatum
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.LayoutControlItem4.Text = "BDateEditDatum"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem4)
        Me.LayoutControlItem20.Control = Me.ImageComboBoxEditPriorita
        Me.BLayoutControl1.Controls.Add(Me.ImageComboBoxEditPriorita)
        Me.LayoutControlItem20.Text = "ImageComboBoxEditPriorita"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem20)
        Me.LayoutControlItem10.Control = Me.BLookUpPripadPodkategoria
        Me.BLayoutControl1.Controls.Add(Me.BLookUpPripadPodkategoria)
        Me.LayoutControlItem10.Text = "BLookUpPripadPodkategoria"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem10)
        Me.LayoutControlGroup1.AddItem(Me.SimpleSeparator2)
        Me.LayoutControlItem53.Control = Me.BLookUpPripadKategoria
        Me.BLayoutControl1.Controls.Add(Me.BLookUpPripadKategoria)
        Me.LayoutControlItem53.Text = "BLookUpPripadKategoria"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem53)
        Me.LayoutControlGroup1.AddItem(Me.EmptySpaceItem2)
        Me.LayoutControlItem24.Control = Me.BTextEditPripadPopis
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPripadPopis)
        Me.LayoutControlItem24.Text = "BTextEditPripadPopis"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem24)
        Me.LayoutControlItem29.Control = Me.BTextEditPripadCislo
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPripadCislo)
        Me.LayoutControlItem29.Text = "BTextEditPripadCislo"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem29)
        Me.LayoutControlItem27.Control = Me.BDateEditPripadTermin
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPripadTermin)
        Me.LayoutControlItem27.Text = "BDateEditPripadTermin"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem27)
        Me.LayoutControlItem56.Control = Me.BLookUpPripadZodpovedny
        Me.BLayoutControl1.Controls.Add(Me.BLookUpPripadZodpovedny)
        Me.LayoutControlItem56.Text = "BLookUpPripadZodpovedny"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem56)
        Me.LayoutControlItem57.Control = Me.BCheckPripadDokonceny
        Me.BLayoutControl1.Controls.Add(Me.BCheckPripadDokonceny)
        Me.LayoutControlItem57.Text = "BCheckPripadDokonceny"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem57)
        Me.LayoutControlItem58.Control = Me.BCalcEditPripadPercenta
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPripadPercenta)
        Me.LayoutControlItem58.Text = "BCalcEditPripadPercenta"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem58)
        Me.LayoutControlItem60.Control = Me.BGridLookUpEditNadProjekt
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditNadProjekt)
        Me.LayoutControlItem60.Text = "BGridLookUpEditNadProjekt"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem60)
        Me.LayoutControlItem59.Control = Me.ImageComboBoxEditPripadTyp
        Me.BLayoutControl1.Controls.Add(Me.ImageComboBoxEditPripadTyp)
        Me.LayoutControlItem59.Text = "ImageComboBoxEditPripadTyp"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem59)
        Me.LayoutControlItem61.Control = Me.BSimpleButtonNovyPripad
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNovyPripad)
        Me.LayoutControlItem61.Text = "BSimpleButtonNovyPripad"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem61)
        Me.LayoutControlItem62.Control = Me.BSimpleButtonOtvorPripad
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOtvorPripad)
        Me.LayoutControlItem62.Text = "BSimpleButtonOtvorPripad"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem62)
        Me.LayoutControlGroup1.AddItem(Me.EmptySpaceItem6)
        Me.LayoutControlItem68.Control = Me.BSimpleButtonVyberPripad
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVyberPripad)
        Me.LayoutControlItem68.Text = "BSimpleButtonVyberPripad"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem68)
        Me.LayoutControlItem66.Control = Me.BPictureEdit1
        Me.BLayoutControl1.Controls.Add(Me.BPictureEdit1)
        Me.LayoutControlItem66.Text = "BPictureEdit1"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem66)
        Me.LayoutControlItem67.Control = Me.BGridLookUpEditOrganizacia
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditOrganizacia)
        Me.LayoutControlItem67.Text = "BGridLookUpEditOrganizacia"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem67)
        Me.LayoutControlItem18.Control = Me.BLookUpEditStav
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditStav)
        Me.LayoutControlItem18.Text = "BLookUpEditStav"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem18)
        Me.LayoutControlItem22.Control = Me.BLinkLabelNadUloha
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelNadUloha)
        Me.LayoutControlItem22.Text = "BLinkLabelNadUloha"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem22)
        Me.LayoutControlItem69.Control = Me.BLabelControlNedokonceneUlohy
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlNedokonceneUlohy)
        Me.LayoutControlItem69.Text = "BLabelControlNedokonceneUlohy"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem69)
        Me.LayoutControlItem70.Control = Me.BLookUpEditPrevadzka
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPrevadzka)
        Me.LayoutControlItem70.Text = "BLookUpEditPrevadzka"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem70)
        Me.LayoutControlItem72.Control = Me.BLookUpEditZariadenie
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZariadenie)
        Me.LayoutControlItem72.Text = "BLookUpEditZariadenie"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem72)
        Me.LayoutControlItem28.Control = Me.BLinkLabelSpolocna
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelSpolocna)
        Me.LayoutControlItem28.Text = "BLinkLabelSpolocna"
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlItem28)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTag1)
        Me.LayoutControlGroup1.AddItem("BTextEditTag1", Me.BTextEditTag1)
        Me.LayoutControlGroup1.AddItem(Me.GroupUloha)
        Me.LayoutControlGroup1.AddItem(Me.GroupPodrobnosti)
        Me.LayoutControlGroup1.AddItem(Me.GroupKalendar)
        Me.LayoutControlGroup1.AddItem(Me.GroupZadanieUlohy)
        Me.LayoutControlGroup1.AddItem(Me.GroupAktivita)
        Me.LayoutControlGroup1.AddItem(Me.GroupPripadStav)
        Me.LayoutControlGroup1.AddItem(Me.GroupPriradeniaUlohy)
        Me.LayoutControlGroup1.AddItem(Me.GroupPripad)
        Me.LayoutControlGroup1.AddItem(Me.GroupPripadPolia)
        Me.LayoutControlGroup1.AddItem(Me.LayoutControlGroup2)
        Me.LayoutControlGroup1.AddItem(Me.TabbedControlGroup2)
        Me.BarManagerEdit.Items.Add(Me.barButtonSendMessage)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditUloha"
    End Sub

End Class
