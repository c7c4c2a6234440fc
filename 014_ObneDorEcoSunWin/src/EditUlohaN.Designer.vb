Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports System.Drawing

Partial Class EditUlohaN
    Inherits EditUlohaBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUlohaN))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckedComboBoxEditDalsieZariadenia = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckEditPriznak1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditVynosyPlan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVynosy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditPripadTermin = New ObneDor.Fw.Win.bDateEdit()
        Me.BSpinEditSablona = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCheckZadana = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelControlNedokonceneUlohy = New ObneDor.Fw.Win.bLinkLabel()
        Me.BCheckDokoncena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditPripad = New ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad()
        Me.BSearchLookUpEditLinqPripad1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditH2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditH1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButtonPrilohy = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLabelPracaTrvanie = New ObneDor.Fw.Win.bLabel()
        Me.BSimpleButtonHistoria = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditTag1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLinkLabelPosta = New ObneDor.Fw.Win.bLinkLabel()
        Me.BLinkLabelSpolocna = New ObneDor.Fw.Win.bLinkLabel()
        Me.BLinkLabelNadUloha = New ObneDor.Fw.Win.bLinkLabel()
        Me.UPanelListViewUcastnici1 = New ObneDor.EcoSun.Win.uPanelListViewUcastnici()
        Me.UPanelTokenKC1 = New ObneDor.EcoSun.Win.uPanelTokenKC()
        Me.BLookUpEditXnoVykazPrac = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSimpleButtonOpakovanaUlohaOdpojit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOpakovanaUloha = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditZariadenie = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BGridLookUpEditOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BPictureEdit1 = New ObneDor.Fw.Win.bPictureEdit()
        Me.BCalcEditPripadPercenta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckPripadDokonceny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditTag = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpKat2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTimeSpanEditTrvanie = New ObneDor.Fw.Win.bTimeSpanEditN()
        Me.BDateEditTerminDo = New ObneDor.Fw.Win.bDateEdit()
        Me.ImageComboBoxEditPriorita = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BGridLookUpAktivita = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpPlanAktivita = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DurationEditUloha = New DevExpress.XtraScheduler.UI.DurationEdit()
        Me.BCheckEditPripomienkaUloha = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonDalsiKrok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpKat1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditZmeneneDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditDayHours = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCesta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditTrvanie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditResource = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditCelodenna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPripomienka = New ObneDor.Fw.Win.bCheckEdit()
        Me.DurationEditPripomienka = New DevExpress.XtraScheduler.UI.DurationEdit()
        Me.BMemoEditPopisSchodzky = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditZadanie = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpVykonal = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditZadal = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BMemoEditPopisUlohy = New ObneDor.Fw.Win.bMemoEdit()
        Me.edStatus = New DevExpress.XtraScheduler.UI.AppointmentStatusEdit()
        Me.edLabel = New DevExpress.XtraScheduler.UI.AppointmentLabelEdit()
        Me.BTimeEditKoniec = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatok = New ObneDor.Fw.Win.bTimeEdit()
        Me.BDateEditKoniec = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZaciatok = New ObneDor.Fw.Win.bDateEdit()
        Me.bTextEditMiesto = New ObneDor.Fw.Win.bTextEdit()
        Me.bTextEditPredmet = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonPoduloha = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonNovaUloha = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditKalendar = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditTermin = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpPripadStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditTrvaniePlan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BMemoEditKomentar = New ObneDor.Fw.Win.bMemoEdit()
        Me.BDateEditZmenene = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckedComboBoxDalsiZodp = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxDalsiVykon = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxSleduju = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutControlTerminDokonceniaDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlKat2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlTag = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemH2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemH1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem72 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem75 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcastnici = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.GroupPodrobnosti = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.GroupPriradeniaUlohy = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem53 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem69 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem70 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem55 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlKat1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVykazPrac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem87 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem74 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem47 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemKontakty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.GroupUloha = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.GroupZadanieUlohy = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem54 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem50 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem51 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupAktivita = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAktivita = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupPripadStav = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layVykonal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.GroupKalendar = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem45 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem44 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem48 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlPripadObrazok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPripradStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPripradPercenta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPripradDokonceny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHistoria = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.barButtonSendMessage = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutControlItem79 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BarButtonPrilohy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonHistoria = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemOtvorDoklad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVytvoritObjednavku = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKopia = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckedComboBoxEditDalsieZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPriznak1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVynosyPlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVynosy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPripadTermin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPripadTermin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditSablona.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckZadana.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckDokoncena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditPripad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqPripad1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditH2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditH1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVykazPrac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPripadPercenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckPripadDokonceny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKat2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeSpanEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpAktivita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpPlanAktivita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DurationEditUloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPripomienkaUloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZmeneneDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZmeneneDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDayHours.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditResource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCelodenna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPripomienka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DurationEditPripomienka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopisSchodzky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZadanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpVykonal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZadal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopisUlohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bTextEditMiesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKalendar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTermin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTermin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpPripadStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTrvaniePlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditKomentar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZmenene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZmenene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxDalsiZodp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxDalsiVykon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxSleduju.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlTerminDokonceniaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlTag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcastnici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPriradeniaUlohy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVykazPrac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKontakty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupUloha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupZadanieUlohy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupAktivita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAktivita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPripadStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVykonal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupKalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlPripadObrazok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPripradStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPripradPercenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPripradDokonceny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHistoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem79, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarManagerEdit
        '
        Me.BarManagerEdit.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barButtonSendMessage, Me.BarButtonPrilohy, Me.BarButtonHistoria, Me.BarButtonItemOtvorDoklad, Me.BarButtonItemVytvoritObjednavku, Me.BarButtonItemKopia})
        Me.BarManagerEdit.MaxItemId = 23
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        resources.ApplyResources(Me.BarButtonItemStromObjektu, "BarButtonItemStromObjektu")
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOtvorDoklad)})
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVytvoritObjednavku), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKopia)})
        Me.BarSubItemFnc.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditDalsieZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPriznak1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVynosyPlan)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVynosy)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPripadTermin)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditSablona)
        Me.BLayoutControl1.Controls.Add(Me.BCheckZadana)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlNedokonceneUlohy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckDokoncena)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditPripad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditH2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditH1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.BLabelPracaTrvanie)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonHistoria)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTag1)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelPosta)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelSpolocna)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelNadUloha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelListViewUcastnici1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelTokenKC1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVykazPrac)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOpakovanaUlohaOdpojit)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOpakovanaUloha)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditStav)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BPictureEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPripadPercenta)
        Me.BLayoutControl1.Controls.Add(Me.BCheckPripadDokonceny)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTag)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat2)
        Me.BLayoutControl1.Controls.Add(Me.BTimeSpanEditTrvanie)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTerminDo)
        Me.BLayoutControl1.Controls.Add(Me.ImageComboBoxEditPriorita)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpAktivita)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpPlanAktivita)
        Me.BLayoutControl1.Controls.Add(Me.DurationEditUloha)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPripomienkaUloha)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDalsiKrok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat1)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZmeneneDo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDayHours)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCesta)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTrvanie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditResource)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCelodenna)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPripomienka)
        Me.BLayoutControl1.Controls.Add(Me.DurationEditPripomienka)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisSchodzky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZadanie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpVykonal)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZadal)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisUlohy)
        Me.BLayoutControl1.Controls.Add(Me.edStatus)
        Me.BLayoutControl1.Controls.Add(Me.edLabel)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.bTextEditMiesto)
        Me.BLayoutControl1.Controls.Add(Me.bTextEditPredmet)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPoduloha)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNovaUloha)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKalendar)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTermin)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpPripadStav)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTrvaniePlan)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditKomentar)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZmenene)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxDalsiZodp)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxDalsiVykon)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxSleduju)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlTerminDokonceniaDo, Me.LayoutControlItem23, Me.LayoutControlKat2, Me.LayoutControlTag, Me.LayoutControlItem17, Me.LayoutControlItem10, Me.LayoutControlItem20, Me.LayoutControlItem28, Me.LayoutControlItemH2, Me.LayoutControlItemH1, Me.LayoutControlItem72, Me.LayoutControlItem75, Me.LayoutControlItemUcastnici, Me.LayoutControlItem22, Me.BLayoutControlItem3, Me.BLayoutControlItem8, Me.BLayoutControlItem6, Me.BLayoutControlItem9, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.BLayoutControlItem11})
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(804, 290, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckedComboBoxEditDalsieZariadenia
        '
        Me.BCheckedComboBoxEditDalsieZariadenia.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditDalsieZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditDalsieZariadenia, "BCheckedComboBoxEditDalsieZariadenia")
        Me.BCheckedComboBoxEditDalsieZariadenia.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditDalsieZariadenia.Name = "BCheckedComboBoxEditDalsieZariadenia"
        Me.BCheckedComboBoxEditDalsieZariadenia.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditDalsieZariadenia.NoUpAndDown = False
        Me.BCheckedComboBoxEditDalsieZariadenia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditDalsieZariadenia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditDalsieZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditDalsieZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditDalsieZariadenia.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditDalsieZariadenia.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPriznak1
        '
        Me.BCheckEditPriznak1.EnterIndex = 0
        Me.BCheckEditPriznak1.EnterStop = False
        Me.BCheckEditPriznak1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriznak1, "BCheckEditPriznak1")
        Me.BCheckEditPriznak1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPriznak1.Name = "BCheckEditPriznak1"
        Me.BCheckEditPriznak1.Properties.Caption = resources.GetString("BCheckEditPriznak1.Properties.Caption")
        Me.BCheckEditPriznak1.StyleController = Me.BLayoutControl1
        '
        'BCalcEditVynosyPlan
        '
        Me.BCalcEditVynosyPlan.EnterIndex = 0
        Me.BCalcEditVynosyPlan.EnterStop = False
        Me.BCalcEditVynosyPlan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVynosyPlan, "BCalcEditVynosyPlan")
        Me.BCalcEditVynosyPlan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVynosyPlan.Name = "BCalcEditVynosyPlan"
        Me.BCalcEditVynosyPlan.NemenitDisabledColor = False
        Me.BCalcEditVynosyPlan.NezobrazovatKalkulacku = True
        Me.BCalcEditVynosyPlan.NezobrazovatNulu = False
        Me.BCalcEditVynosyPlan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVynosyPlan.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVynosyPlan.StyleController = Me.BLayoutControl1
        Me.BCalcEditVynosyPlan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVynosy
        '
        Me.BCalcEditVynosy.EnterIndex = 0
        Me.BCalcEditVynosy.EnterStop = False
        Me.BCalcEditVynosy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVynosy, "BCalcEditVynosy")
        Me.BCalcEditVynosy.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVynosy.Name = "BCalcEditVynosy"
        Me.BCalcEditVynosy.NemenitDisabledColor = False
        Me.BCalcEditVynosy.NezobrazovatKalkulacku = True
        Me.BCalcEditVynosy.NezobrazovatNulu = False
        Me.BCalcEditVynosy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVynosy.StyleController = Me.BLayoutControl1
        Me.BCalcEditVynosy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditPripadTermin
        '
        resources.ApplyResources(Me.BDateEditPripadTermin, "BDateEditPripadTermin")
        Me.BDateEditPripadTermin.EnterIndex = 0
        Me.BDateEditPripadTermin.EnterStop = False
        Me.BDateEditPripadTermin.HodnotaAutomatickyPamatat = False
        Me.BDateEditPripadTermin.MenuManager = Me.BarManagerEdit
        Me.BDateEditPripadTermin.Name = "BDateEditPripadTermin"
        Me.BDateEditPripadTermin.NoUpAndDown = True
        Me.BDateEditPripadTermin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPripadTermin.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPripadTermin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPripadTermin.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPripadTermin.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPripadTermin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPripadTermin.StyleController = Me.BLayoutControl1
        '
        'BSpinEditSablona
        '
        resources.ApplyResources(Me.BSpinEditSablona, "BSpinEditSablona")
        Me.BSpinEditSablona.MenuManager = Me.BarManagerEdit
        Me.BSpinEditSablona.Name = "BSpinEditSablona"
        Me.BSpinEditSablona.NoUpAndDown = True
        Me.BSpinEditSablona.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditSablona.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditSablona.StyleController = Me.BLayoutControl1
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub

End Class
