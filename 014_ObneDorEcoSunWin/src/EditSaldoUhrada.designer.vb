Partial Class EditSaldoUhrada
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSaldoUhrada))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckButtonZadatKurz = New ObneDor.Fw.Win.bCheckButton()
        Me.BCheckEditNedavatDoPreddavku = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditZaloha = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButtonSaldo = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditDruh = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.ButtonEditKurz = New ObneDor.EcoSun.Win.bButtonEditKurz()
        Me.bCheckButtonZadavatVMene = New ObneDor.Fw.Win.bCheckButton()
        Me.BSearchLookUpEditZakazka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditCisloUhrady = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditUhrada = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.bIcbFormaUhrady = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditDoterazUhradene = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPredpis = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPredpisCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUhradaCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDoterazUhradeneCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRozdiel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRozdielCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditPokladna = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcet = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditOrganizacia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVS = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditSplatnost = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditDruhKR = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditCisloKR = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditUcetKR = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditHSKR = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditKR = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupDM = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lblUhradaEUR = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupCm = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lblUhradaCM = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem16 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKurz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZapisatDoPokladne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lblNadpis = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.grpKR = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcet1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemZaloha = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemNedavatDoPreddavku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZadavat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZadatKurz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXpc1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNedavatDoPreddavku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZaloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloUhrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUhrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bIcbFormaUhrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDoterazUhradene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPredpis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPredpisCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUhradaCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDoterazUhradeneCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRozdiel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRozdielCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPokladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditSplatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditSplatnost.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhKR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloKR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetKR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHSKR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupDM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUhradaEUR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupCm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUhradaCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZapisatDoPokladne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNadpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpKR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZaloha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNedavatDoPreddavku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZadavat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZadatKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 428)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(667, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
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
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckButtonZadatKurz)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNedavatDoPreddavku)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZaloha)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSaldo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruh)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditKurz)
        Me.BLayoutControl1.Controls.Add(Me.bCheckButtonZadavatVMene)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloUhrady)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUhrada)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.bIcbFormaUhrady)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDoterazUhradene)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPredpis)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPredpisCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUhradaCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDoterazUhradeneCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRozdiel)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRozdielCM)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPokladna)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcet)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVS)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditSplatnost)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhKR)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloKR)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetKR)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHSKR)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKR)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(848, 212, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(667, 404)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckButtonZadatKurz
        '
        Me.BCheckButtonZadatKurz.EnterMoveNextControl = True
        Me.BCheckButtonZadatKurz.Location = New System.Drawing.Point(594, 148)
        Me.BCheckButtonZadatKurz.Name = "BCheckButtonZadatKurz"
        Me.BCheckButtonZadatKurz.Size = New System.Drawing.Size(61, 22)
        Me.BCheckButtonZadatKurz.StyleController = Me.BLayoutControl1
        Me.BCheckButtonZadatKurz.TabIndex = 171
        Me.BCheckButtonZadatKurz.Text = "Zadať kurz"
        '
        'BCheckEditNedavatDoPreddavku
        '
        Me.BCheckEditNedavatDoPreddavku.EnterIndex = 0
        Me.BCheckEditNedavatDoPreddavku.EnterStop = False
        Me.BCheckEditNedavatDoPreddavku.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNedavatDoPreddavku.Location = New System.Drawing.Point(370, 273)
        Me.BCheckEditNedavatDoPreddavku.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNedavatDoPreddavku.Name = "BCheckEditNedavatDoPreddavku"
        Me.BCheckEditNedavatDoPreddavku.Properties.Caption = "Neponúkať do preddavku"
        Me.BCheckEditNedavatDoPreddavku.Size = New System.Drawing.Size(285, 20)
        Me.BCheckEditNedavatDoPreddavku.StyleController = Me.BLayoutControl1
        Me.BCheckEditNedavatDoPreddavku.TabIndex = 170
        '
        'BCalcEditZaloha
        '
        Me.BCalcEditZaloha.EnterIndex = 0
        Me.BCalcEditZaloha.EnterStop = False
        Me.BCalcEditZaloha.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZaloha.Location = New System.Drawing.Point(433, 201)
        Me.BCalcEditZaloha.MaximumSize = New System.Drawing.Size(125, 20)
        Me.BCalcEditZaloha.Name = "BCalcEditZaloha"
        Me.BCalcEditZaloha.NemenitDisabledColor = False
        Me.BCalcEditZaloha.NezobrazovatKalkulacku = True
        Me.BCalcEditZaloha.NezobrazovatNulu = False
        Me.BCalcEditZaloha.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditZaloha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditZaloha.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BCalcEditZaloha.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditZaloha.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BCalcEditZaloha.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BCalcEditZaloha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BCalcEditZaloha.Properties.DisplayFormat.FormatString = "c2"
        Me.BCalcEditZaloha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZaloha.Properties.Mask.EditMask = "c2"
        Me.BCalcEditZaloha.Properties.ReadOnly = True
        Me.BCalcEditZaloha.Size = New System.Drawing.Size(118, 20)
        Me.BCalcEditZaloha.StyleController = Me.BLayoutControl1
        Me.BCalcEditZaloha.TabIndex = 169
        Me.BCalcEditZaloha.TabStop = False
        Me.BCalcEditZaloha.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonSaldo
        '
        Me.BSimpleButtonSaldo.EnterIndex = 0
        Me.BSimpleButtonSaldo.EnterMoveNextControl = False
        Me.BSimpleButtonSaldo.EnterStop = False
        Me.BSimpleButtonSaldo.ImageOptions.Image = My.Resources.Resources.saldokonto
        Me.BSimpleButtonSaldo.Location = New System.Drawing.Point(554, 12)
        Me.BSimpleButtonSaldo.Name = "BSimpleButtonSaldo"
        Me.BSimpleButtonSaldo.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSaldo.Size = New System.Drawing.Size(101, 22)
        Me.BSimpleButtonSaldo.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonSaldo.TabIndex = 168
        Me.BSimpleButtonSaldo.Text = "Zobraziť saldo"
        '
        'BLookUpEditDruh
        '
        Me.BLookUpEditDruh.DajLenPrezeranie = False
        Me.BLookUpEditDruh.EditValueObject = Nothing
        Me.BLookUpEditDruh.EnterIndex = 0
        Me.BLookUpEditDruh.EnterMoveNextControl = True
        Me.BLookUpEditDruh.EnterStop = False
        Me.BLookUpEditDruh.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditDruh.Location = New System.Drawing.Point(270, 100)
        Me.BLookUpEditDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDruh.Name = "BLookUpEditDruh"
        Me.BLookUpEditDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruh.NoUpAndDown = True
        Me.BLookUpEditDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruh.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDruh.Properties.NullText = "-"
        Me.BLookUpEditDruh.Size = New System.Drawing.Size(86, 20)
        Me.BLookUpEditDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruh.TabIndex = 167
        Me.BLookUpEditDruh.VypniTriBodkyTlacitka = False
        '
        'ButtonEditKurz
        '
        Me.ButtonEditKurz.CheckButtonZadavatVMene = Nothing
        Me.ButtonEditKurz.CheckEditCM = Nothing
        Me.ButtonEditKurz.DateEditDatumKurzu = Nothing
        Me.ButtonEditKurz.EditForm = Nothing
        Me.ButtonEditKurz.EnterIndex = 0
        Me.ButtonEditKurz.EnterStop = False
        Me.ButtonEditKurz.HodnotaAutomatickyPamatat = False
        Me.ButtonEditKurz.Location = New System.Drawing.Point(433, 148)
        Me.ButtonEditKurz.LookUpEditMena = Nothing
        Me.ButtonEditKurz.MenaKurzu = Nothing
        Me.ButtonEditKurz.MenuManager = Me.BarManagerEdit
        Me.ButtonEditKurz.Name = "ButtonEditKurz"
        Me.ButtonEditKurz.NeaktualizujKurz = False
        Me.ButtonEditKurz.NoUpAndDown = True
        Me.ButtonEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditKurz.Size = New System.Drawing.Size(76, 20)
        Me.ButtonEditKurz.StyleController = Me.BLayoutControl1
        Me.ButtonEditKurz.TabIndex = 163
        Me.ButtonEditKurz.ToolTip = "LayoutControlItem13"
        Me.ButtonEditKurz.VypniTriBodkyTlacitka = False
        '
        'bCheckButtonZadavatVMene
        '
        Me.bCheckButtonZadavatVMene.EnterMoveNextControl = True
        Me.bCheckButtonZadavatVMene.Location = New System.Drawing.Point(513, 148)
        Me.bCheckButtonZadavatVMene.Name = "bCheckButtonZadavatVMene"
        Me.bCheckButtonZadavatVMene.Size = New System.Drawing.Size(77, 22)
        Me.bCheckButtonZadavatVMene.StyleController = Me.BLayoutControl1
        Me.bCheckButtonZadavatVMene.TabIndex = 152
        Me.bCheckButtonZadavatVMene.Text = "Uhradiť v EUR"
        Me.bCheckButtonZadavatVMene.ToolTip = "Spôsob zadávania cien na doklade"
        '
        'BSearchLookUpEditZakazka
        '
        Me.BSearchLookUpEditZakazka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZakazka.DajLenPrezeranie = False
        Me.BSearchLookUpEditZakazka.DetailMember = Nothing
        Me.BSearchLookUpEditZakazka.EditValueObject = Nothing
        Me.BSearchLookUpEditZakazka.EnterIndex = 0
        Me.BSearchLookUpEditZakazka.EnterMoveNextControl = True
        Me.BSearchLookUpEditZakazka.EnterStop = False
        Me.BSearchLookUpEditZakazka.Funkcie = Nothing
        Me.BSearchLookUpEditZakazka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditZakazka.LinqIFSource = Nothing
        Me.BSearchLookUpEditZakazka.Location = New System.Drawing.Point(433, 124)
        Me.BSearchLookUpEditZakazka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
        Me.BSearchLookUpEditZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditZakazka.OknoZVonka = False
        Me.BSearchLookUpEditZakazka.ParentObject = Nothing
        Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditZakazka.Properties.NullText = "-"
        Me.BSearchLookUpEditZakazka.Properties.PopupView = Me.GridView4
        Me.BSearchLookUpEditZakazka.Size = New System.Drawing.Size(222, 20)
        Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZakazka.TabIndex = 142
        Me.BSearchLookUpEditZakazka.View = Nothing
        Me.BSearchLookUpEditZakazka.VypniEditTlacitka = True
        Me.BSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZakazka.ZapniPictureButtons = False
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'BTextEditCisloUhrady
        '
        Me.BTextEditCisloUhrady.EnterIndex = 0
        Me.BTextEditCisloUhrady.EnterStop = False
        Me.BTextEditCisloUhrady.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloUhrady.Location = New System.Drawing.Point(433, 100)
        Me.BTextEditCisloUhrady.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloUhrady.Name = "BTextEditCisloUhrady"
        Me.BTextEditCisloUhrady.NoUpAndDown = True
        Me.BTextEditCisloUhrady.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCisloUhrady.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloUhrady.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditCisloUhrady.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCisloUhrady.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditCisloUhrady.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditCisloUhrady.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloUhrady.Size = New System.Drawing.Size(73, 20)
        Me.BTextEditCisloUhrady.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloUhrady.TabIndex = 143
        '
        'BLookUpEditHS
        '
        Me.BLookUpEditHS.DajLenPrezeranie = False
        Me.BLookUpEditHS.EditValueObject = Nothing
        Me.BLookUpEditHS.EnterIndex = 0
        Me.BLookUpEditHS.EnterMoveNextControl = True
        Me.BLookUpEditHS.EnterStop = False
        Me.BLookUpEditHS.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditHS.Location = New System.Drawing.Point(270, 124)
        Me.BLookUpEditHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditHS.Name = "BLookUpEditHS"
        Me.BLookUpEditHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHS.NoUpAndDown = True
        Me.BLookUpEditHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditHS.Properties.NullText = "-"
        Me.BLookUpEditHS.Size = New System.Drawing.Size(86, 20)
        Me.BLookUpEditHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHS.TabIndex = 142
        Me.BLookUpEditHS.VypniTriBodkyTlacitka = False
        '
        'BCalcEditUhrada
        '
        Me.BCalcEditUhrada.EnterIndex = 0
        Me.BCalcEditUhrada.EnterStop = False
        Me.BCalcEditUhrada.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrada.Location = New System.Drawing.Point(75, 249)
        Me.BCalcEditUhrada.MenuManager = Me.BarManagerEdit
        Me.BCalcEditUhrada.Name = "BCalcEditUhrada"
        Me.BCalcEditUhrada.NemenitDisabledColor = False
        Me.BCalcEditUhrada.NezobrazovatKalkulacku = True
        Me.BCalcEditUhrada.NezobrazovatNulu = False
        Me.BCalcEditUhrada.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditUhrada.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditUhrada.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BCalcEditUhrada.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditUhrada.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BCalcEditUhrada.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BCalcEditUhrada.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BCalcEditUhrada.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditUhrada.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrada.Properties.Mask.EditMask = "n2"
        Me.BCalcEditUhrada.Size = New System.Drawing.Size(125, 20)
        Me.BCalcEditUhrada.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrada.TabIndex = 12
        Me.BCalcEditUhrada.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(75, 96)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatum.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BDateEditDatum.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatum.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BDateEditDatum.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.EditValueChangedDelay = 500
        Me.BDateEditDatum.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(118, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 11
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoznamka.Location = New System.Drawing.Point(75, 148)
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoznamka.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditPoznamka.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditPoznamka.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditPoznamka.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.Size = New System.Drawing.Size(281, 20)
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        Me.BTextEditPoznamka.TabIndex = 10
        '
        'bIcbFormaUhrady
        '
        Me.bIcbFormaUhrady.EditValue = ""
        Me.bIcbFormaUhrady.EnterIndex = 0
        Me.bIcbFormaUhrady.EnterMoveNextControl = True
        Me.bIcbFormaUhrady.EnterStop = False
        Me.bIcbFormaUhrady.HodnotaAutomatickyPamatat = True
        Me.bIcbFormaUhrady.Location = New System.Drawing.Point(75, 72)
        Me.bIcbFormaUhrady.Name = "bIcbFormaUhrady"
        Me.bIcbFormaUhrady.NoUpAndDown = True
        Me.bIcbFormaUhrady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bIcbFormaUhrady.Properties.NullText = "-"
        Me.bIcbFormaUhrady.Size = New System.Drawing.Size(118, 20)
        Me.bIcbFormaUhrady.StyleController = Me.BLayoutControl1
        Me.bIcbFormaUhrady.TabIndex = 92
        '
        'BCalcEditDoterazUhradene
        '
        Me.BCalcEditDoterazUhradene.EnterIndex = 0
        Me.BCalcEditDoterazUhradene.EnterStop = False
        Me.BCalcEditDoterazUhradene.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDoterazUhradene.Location = New System.Drawing.Point(75, 225)
        Me.BCalcEditDoterazUhradene.Name = "BCalcEditDoterazUhradene"
        Me.BCalcEditDoterazUhradene.NemenitDisabledColor = False
        Me.BCalcEditDoterazUhradene.NezobrazovatKalkulacku = True
        Me.BCalcEditDoterazUhradene.NezobrazovatNulu = False
        Me.BCalcEditDoterazUhradene.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditDoterazUhradene.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditDoterazUhradene.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BCalcEditDoterazUhradene.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditDoterazUhradene.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BCalcEditDoterazUhradene.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BCalcEditDoterazUhradene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BCalcEditDoterazUhradene.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDoterazUhradene.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDoterazUhradene.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDoterazUhradene.Properties.ReadOnly = True
        Me.BCalcEditDoterazUhradene.Size = New System.Drawing.Size(125, 20)
        Me.BCalcEditDoterazUhradene.StyleController = Me.BLayoutControl1
        Me.BCalcEditDoterazUhradene.TabIndex = 12
        Me.BCalcEditDoterazUhradene.TabStop = False
        Me.BCalcEditDoterazUhradene.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPredpis
        '
        Me.BCalcEditPredpis.EnterIndex = 0
        Me.BCalcEditPredpis.EnterStop = False
        Me.BCalcEditPredpis.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPredpis.Location = New System.Drawing.Point(75, 201)
        Me.BCalcEditPredpis.Name = "BCalcEditPredpis"
        Me.BCalcEditPredpis.NemenitDisabledColor = False
        Me.BCalcEditPredpis.NezobrazovatKalkulacku = True
        Me.BCalcEditPredpis.NezobrazovatNulu = False
        Me.BCalcEditPredpis.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditPredpis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditPredpis.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BCalcEditPredpis.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditPredpis.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BCalcEditPredpis.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BCalcEditPredpis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BCalcEditPredpis.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPredpis.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPredpis.Properties.Mask.EditMask = "n2"
        Me.BCalcEditPredpis.Properties.ReadOnly = True
        Me.BCalcEditPredpis.Size = New System.Drawing.Size(125, 20)
        Me.BCalcEditPredpis.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredpis.TabIndex = 12
        Me.BCalcEditPredpis.TabStop = False
        Me.BCalcEditPredpis.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPredpisCM
        '
        Me.BCalcEditPredpisCM.EnterIndex = 0
        Me.BCalcEditPredpisCM.EnterStop = False
        Me.BCalcEditPredpisCM.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPredpisCM.Location = New System.Drawing.Point(215, 201)
        Me.BCalcEditPredpisCM.Name = "BCalcEditPredpisCM"
        Me.BCalcEditPredpisCM.NemenitDisabledColor = False
        Me.BCalcEditPredpisCM.NezobrazovatKalkulacku = True
        Me.BCalcEditPredpisCM.NezobrazovatNulu = False
        Me.BCalcEditPredpisCM.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditPredpisCM.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditPredpisCM.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BCalcEditPredpisCM.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditPredpisCM.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BCalcEditPredpisCM.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BCalcEditPredpisCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BCalcEditPredpisCM.Properties.DisplayFormat.FormatString = "n5"
        Me.BCalcEditPredpisCM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPredpisCM.Properties.Mask.EditMask = "n2"
        Me.BCalcEditPredpisCM.Properties.ReadOnly = True
        Me.BCalcEditPredpisCM.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditPredpisCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredpisCM.TabIndex = 12
        Me.BCalcEditPredpisCM.TabStop = False
        Me.BCalcEditPredpisCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUhradaCM
        '
        Me.BCalcEditUhradaCM.EnterIndex = 0
        Me.BCalcEditUhradaCM.EnterStop = False
        Me.BCalcEditUhradaCM.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhradaCM.Location = New System.Drawing.Point(215, 249)
        Me.BCalcEditUhradaCM.Name = "BCalcEditUhradaCM"
        Me.BCalcEditUhradaCM.NemenitDisabledColor = False
        Me.BCalcEditUhradaCM.NezobrazovatKalkulacku = True
        Me.BCalcEditUhradaCM.NezobrazovatNulu = False
        Me.BCalcEditUhradaCM.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditUhradaCM.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditUhradaCM.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BCalcEditUhradaCM.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditUhradaCM.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BCalcEditUhradaCM.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BCalcEditUhradaCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BCalcEditUhradaCM.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditUhradaCM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhradaCM.Properties.Mask.EditMask = "n2"
        Me.BCalcEditUhradaCM.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditUhradaCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhradaCM.TabIndex = 12
        Me.BCalcEditUhradaCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDoterazUhradeneCM
        '
        Me.BCalcEditDoterazUhradeneCM.EnterIndex = 0
        Me.BCalcEditDoterazUhradeneCM.EnterStop = False
        Me.BCalcEditDoterazUhradeneCM.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDoterazUhradeneCM.Location = New System.Drawing.Point(215, 225)
        Me.BCalcEditDoterazUhradeneCM.Name = "BCalcEditDoterazUhradeneCM"
        Me.BCalcEditDoterazUhradeneCM.NemenitDisabledColor = False
        Me.BCalcEditDoterazUhradeneCM.NezobrazovatKalkulacku = True
        Me.BCalcEditDoterazUhradeneCM.NezobrazovatNulu = False
        Me.BCalcEditDoterazUhradeneCM.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditDoterazUhradeneCM.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditDoterazUhradeneCM.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BCalcEditDoterazUhradeneCM.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditDoterazUhradeneCM.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BCalcEditDoterazUhradeneCM.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BCalcEditDoterazUhradeneCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BCalcEditDoterazUhradeneCM.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDoterazUhradeneCM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDoterazUhradeneCM.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDoterazUhradeneCM.Properties.ReadOnly = True
        Me.BCalcEditDoterazUhradeneCM.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditDoterazUhradeneCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditDoterazUhradeneCM.TabIndex = 12
        Me.BCalcEditDoterazUhradeneCM.TabStop = False
        Me.BCalcEditDoterazUhradeneCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRozdiel
        '
        Me.BCalcEditRozdiel.EnterIndex = 0
        Me.BCalcEditRozdiel.EnterStop = False
        Me.BCalcEditRozdiel.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRozdiel.Location = New System.Drawing.Point(75, 273)
        Me.BCalcEditRozdiel.Name = "BCalcEditRozdiel"
        Me.BCalcEditRozdiel.NemenitDisabledColor = False
        Me.BCalcEditRozdiel.NezobrazovatKalkulacku = True
        Me.BCalcEditRozdiel.NezobrazovatNulu = False
        Me.BCalcEditRozdiel.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditRozdiel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditRozdiel.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BCalcEditRozdiel.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditRozdiel.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BCalcEditRozdiel.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BCalcEditRozdiel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BCalcEditRozdiel.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRozdiel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRozdiel.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRozdiel.Properties.ReadOnly = True
        Me.BCalcEditRozdiel.Size = New System.Drawing.Size(125, 20)
        Me.BCalcEditRozdiel.StyleController = Me.BLayoutControl1
        Me.BCalcEditRozdiel.TabIndex = 12
        Me.BCalcEditRozdiel.TabStop = False
        Me.BCalcEditRozdiel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRozdielCM
        '
        Me.BCalcEditRozdielCM.EnterIndex = 0
        Me.BCalcEditRozdielCM.EnterStop = False
        Me.BCalcEditRozdielCM.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRozdielCM.Location = New System.Drawing.Point(215, 273)
        Me.BCalcEditRozdielCM.Name = "BCalcEditRozdielCM"
        Me.BCalcEditRozdielCM.NemenitDisabledColor = False
        Me.BCalcEditRozdielCM.NezobrazovatKalkulacku = True
        Me.BCalcEditRozdielCM.NezobrazovatNulu = False
        Me.BCalcEditRozdielCM.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditRozdielCM.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditRozdielCM.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BCalcEditRozdielCM.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditRozdielCM.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BCalcEditRozdielCM.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BCalcEditRozdielCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BCalcEditRozdielCM.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRozdielCM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRozdielCM.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRozdielCM.Properties.ReadOnly = True
        Me.BCalcEditRozdielCM.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditRozdielCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditRozdielCM.TabIndex = 12
        Me.BCalcEditRozdielCM.TabStop = False
        Me.BCalcEditRozdielCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditPokladna
        '
        Me.BLookUpEditPokladna.DajLenPrezeranie = False
        Me.BLookUpEditPokladna.EditValueObject = Nothing
        Me.BLookUpEditPokladna.EnterIndex = 0
        Me.BLookUpEditPokladna.EnterMoveNextControl = True
        Me.BLookUpEditPokladna.EnterStop = False
        Me.BLookUpEditPokladna.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditPokladna.Location = New System.Drawing.Point(309, 72)
        Me.BLookUpEditPokladna.Name = "BLookUpEditPokladna"
        Me.BLookUpEditPokladna.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPokladna.NoUpAndDown = True
        Me.BLookUpEditPokladna.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPokladna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPokladna.Properties.AppearanceDisabled.Options.UseForeColor = True
        EditorButtonImageOptions10.Image = My.Resources.Resources.pokladna
        EditorButtonImageOptions11.Image = My.Resources.Resources.delete_16x16
        Me.BLookUpEditPokladna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4 Or System.Windows.Forms.Keys.Shift), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "Otvoriť pokladničný doklad <Shift+F4>", "1", Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "Vymazať pokladničný doklad <Ctrl+Del>", "2", Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BLookUpEditPokladna.Properties.NullText = "-"
        Me.BLookUpEditPokladna.Size = New System.Drawing.Size(197, 24)
        Me.BLookUpEditPokladna.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPokladna.TabIndex = 167
        Me.BLookUpEditPokladna.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcet
        '
        Me.BLookUpEditUcet.DajLenPrezeranie = False
        Me.BLookUpEditUcet.EditValueObject = Nothing
        Me.BLookUpEditUcet.EnterIndex = 0
        Me.BLookUpEditUcet.EnterMoveNextControl = True
        Me.BLookUpEditUcet.EnterStop = False
        Me.BLookUpEditUcet.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditUcet.Location = New System.Drawing.Point(75, 120)
        Me.BLookUpEditUcet.Name = "BLookUpEditUcet"
        Me.BLookUpEditUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcet.NoUpAndDown = True
        Me.BLookUpEditUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUcet.Properties.NullText = "-"
        Me.BLookUpEditUcet.Size = New System.Drawing.Size(118, 20)
        Me.BLookUpEditUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcet.TabIndex = 142
        Me.BLookUpEditUcet.VypniTriBodkyTlacitka = False
        '
        'BTextEditOrganizacia
        '
        Me.BTextEditOrganizacia.Enabled = False
        Me.BTextEditOrganizacia.EnterIndex = 0
        Me.BTextEditOrganizacia.EnterStop = False
        Me.BTextEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BTextEditOrganizacia.Location = New System.Drawing.Point(75, 38)
        Me.BTextEditOrganizacia.Name = "BTextEditOrganizacia"
        Me.BTextEditOrganizacia.NoUpAndDown = True
        Me.BTextEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOrganizacia.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditOrganizacia.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditOrganizacia.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditOrganizacia.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditOrganizacia.ReadOnlyKeepNormalColors = True
        Me.BTextEditOrganizacia.Size = New System.Drawing.Size(282, 20)
        Me.BTextEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BTextEditOrganizacia.TabIndex = 10
        '
        'BTextEditVS
        '
        Me.BTextEditVS.Enabled = False
        Me.BTextEditVS.EnterIndex = 0
        Me.BTextEditVS.EnterStop = False
        Me.BTextEditVS.HodnotaAutomatickyPamatat = False
        Me.BTextEditVS.Location = New System.Drawing.Point(388, 38)
        Me.BTextEditVS.Name = "BTextEditVS"
        Me.BTextEditVS.NoUpAndDown = True
        Me.BTextEditVS.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditVS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVS.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditVS.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditVS.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditVS.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditVS.ReadOnlyKeepNormalColors = True
        Me.BTextEditVS.Size = New System.Drawing.Size(118, 20)
        Me.BTextEditVS.StyleController = Me.BLayoutControl1
        Me.BTextEditVS.TabIndex = 10
        '
        'BDateEditSplatnost
        '
        Me.BDateEditSplatnost.EditValue = Nothing
        Me.BDateEditSplatnost.Enabled = False
        Me.BDateEditSplatnost.EnterIndex = 0
        Me.BDateEditSplatnost.EnterStop = False
        Me.BDateEditSplatnost.HodnotaAutomatickyPamatat = False
        Me.BDateEditSplatnost.Location = New System.Drawing.Point(553, 38)
        Me.BDateEditSplatnost.Name = "BDateEditSplatnost"
        Me.BDateEditSplatnost.NoUpAndDown = True
        Me.BDateEditSplatnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditSplatnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditSplatnost.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BDateEditSplatnost.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditSplatnost.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BDateEditSplatnost.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BDateEditSplatnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditSplatnost.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditSplatnost.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditSplatnost.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditSplatnost.Size = New System.Drawing.Size(102, 20)
        Me.BDateEditSplatnost.StyleController = Me.BLayoutControl1
        Me.BDateEditSplatnost.TabIndex = 11
        '
        'BLookUpEditDruhKR
        '
        Me.BLookUpEditDruhKR.DajLenPrezeranie = False
        Me.BLookUpEditDruhKR.EditValueObject = Nothing
        Me.BLookUpEditDruhKR.EnterIndex = 0
        Me.BLookUpEditDruhKR.EnterMoveNextControl = True
        Me.BLookUpEditDruhKR.EnterStop = False
        Me.BLookUpEditDruhKR.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditDruhKR.Location = New System.Drawing.Point(87, 329)
        Me.BLookUpEditDruhKR.Name = "BLookUpEditDruhKR"
        Me.BLookUpEditDruhKR.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhKR.NoUpAndDown = True
        Me.BLookUpEditDruhKR.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruhKR.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDruhKR.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruhKR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDruhKR.Properties.NullText = "-"
        Me.BLookUpEditDruhKR.Size = New System.Drawing.Size(68, 20)
        Me.BLookUpEditDruhKR.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhKR.TabIndex = 167
        Me.BLookUpEditDruhKR.VypniTriBodkyTlacitka = False
        '
        'BTextEditCisloKR
        '
        Me.BTextEditCisloKR.EnterIndex = 0
        Me.BTextEditCisloKR.EnterStop = False
        Me.BTextEditCisloKR.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloKR.Location = New System.Drawing.Point(217, 329)
        Me.BTextEditCisloKR.Name = "BTextEditCisloKR"
        Me.BTextEditCisloKR.NoUpAndDown = True
        Me.BTextEditCisloKR.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCisloKR.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloKR.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditCisloKR.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCisloKR.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditCisloKR.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditCisloKR.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloKR.Size = New System.Drawing.Size(68, 20)
        Me.BTextEditCisloKR.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloKR.TabIndex = 143
        '
        'BLookUpEditUcetKR
        '
        Me.BLookUpEditUcetKR.DajLenPrezeranie = False
        Me.BLookUpEditUcetKR.EditValueObject = Nothing
        Me.BLookUpEditUcetKR.EnterIndex = 0
        Me.BLookUpEditUcetKR.EnterMoveNextControl = True
        Me.BLookUpEditUcetKR.EnterStop = False
        Me.BLookUpEditUcetKR.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditUcetKR.Location = New System.Drawing.Point(321, 329)
        Me.BLookUpEditUcetKR.Name = "BLookUpEditUcetKR"
        Me.BLookUpEditUcetKR.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetKR.NoUpAndDown = True
        Me.BLookUpEditUcetKR.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetKR.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcetKR.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetKR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUcetKR.Properties.NullText = "-"
        Me.BLookUpEditUcetKR.Size = New System.Drawing.Size(93, 20)
        Me.BLookUpEditUcetKR.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetKR.TabIndex = 142
        Me.BLookUpEditUcetKR.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditHSKR
        '
        Me.BLookUpEditHSKR.DajLenPrezeranie = False
        Me.BLookUpEditHSKR.EditValueObject = Nothing
        Me.BLookUpEditHSKR.EnterIndex = 0
        Me.BLookUpEditHSKR.EnterMoveNextControl = True
        Me.BLookUpEditHSKR.EnterStop = False
        Me.BLookUpEditHSKR.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditHSKR.Location = New System.Drawing.Point(441, 329)
        Me.BLookUpEditHSKR.Name = "BLookUpEditHSKR"
        Me.BLookUpEditHSKR.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHSKR.NoUpAndDown = True
        Me.BLookUpEditHSKR.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditHSKR.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditHSKR.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHSKR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditHSKR.Properties.NullText = "-"
        Me.BLookUpEditHSKR.Size = New System.Drawing.Size(73, 20)
        Me.BLookUpEditHSKR.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHSKR.TabIndex = 142
        Me.BLookUpEditHSKR.VypniTriBodkyTlacitka = False
        '
        'BCalcEditKR
        '
        Me.BCalcEditKR.EnterIndex = 0
        Me.BCalcEditKR.EnterStop = False
        Me.BCalcEditKR.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKR.Location = New System.Drawing.Point(541, 329)
        Me.BCalcEditKR.Name = "BCalcEditKR"
        Me.BCalcEditKR.NemenitDisabledColor = False
        Me.BCalcEditKR.NezobrazovatKalkulacku = True
        Me.BCalcEditKR.NezobrazovatNulu = False
        Me.BCalcEditKR.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditKR.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditKR.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BCalcEditKR.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditKR.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BCalcEditKR.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BCalcEditKR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BCalcEditKR.Properties.DisplayFormat.FormatString = "c2"
        Me.BCalcEditKR.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditKR.Properties.Mask.EditMask = "c2"
        Me.BCalcEditKR.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditKR.StyleController = Me.BLayoutControl1
        Me.BCalcEditKR.TabIndex = 12
        Me.BCalcEditKR.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.EmptySpaceItem4, Me.LayoutControlGroupDM, Me.EmptySpaceItem3, Me.LayoutControlGroupCm, Me.EmptySpaceItem5, Me.LayoutControlItem8, Me.LayoutControlItem4, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItemKurz, Me.layZapisatDoPokladne, Me.LayoutControlItemUcet, Me.LayoutControlItem11, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem3, Me.lblNadpis, Me.grpKR, Me.LayoutControlItem19, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem1, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.EmptySpaceItem13, Me.EmptySpaceItem14, Me.LayoutControlItemZaloha, Me.EmptySpaceItem15, Me.BLayoutControlItemNedavatDoPreddavku, Me.LayoutControlItemZadavat, Me.layZadatKurz})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(667, 404)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditHS
        Me.LayoutControlItem5.Location = New System.Drawing.Point(195, 112)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(153, 24)
        Me.LayoutControlItem5.Text = "HS"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(58, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(358, 172)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(110, 17)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(289, 17)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlGroupDM
        '
        Me.LayoutControlGroupDM.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LayoutControlGroupDM.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroupDM.GroupBordersVisible = False
        Me.LayoutControlGroupDM.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.lblUhradaEUR, Me.LayoutControlItem9})
        Me.LayoutControlGroupDM.Location = New System.Drawing.Point(0, 172)
        Me.LayoutControlGroupDM.Name = "LayoutControlGroupDM"
        Me.LayoutControlGroupDM.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupDM.Size = New System.Drawing.Size(192, 113)
        Me.LayoutControlGroupDM.Text = "Úhrada v tuzemskej mene"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditPredpis
        Me.LayoutControlItem7.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(192, 24)
        Me.LayoutControlItem7.Text = "Fakt.čiastka"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditUhrada
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(192, 24)
        Me.LayoutControlItem2.Text = "Úhrada"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditDoterazUhradene
        Me.LayoutControlItem6.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(192, 24)
        Me.LayoutControlItem6.Text = "Uhr.doteraz"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(58, 13)
        '
        'lblUhradaEUR
        '
        Me.lblUhradaEUR.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.lblUhradaEUR.AppearanceItemCaption.Options.UseFont = True
        Me.lblUhradaEUR.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblUhradaEUR.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblUhradaEUR.Location = New System.Drawing.Point(0, 0)
        Me.lblUhradaEUR.Name = "lblUhradaEUR"
        Me.lblUhradaEUR.Size = New System.Drawing.Size(192, 17)
        Me.lblUhradaEUR.Text = "Úhrada v EUR"
        Me.lblUhradaEUR.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lblUhradaEUR.TextSize = New System.Drawing.Size(77, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditRozdiel
        Me.LayoutControlItem9.CustomizationFormText = "Úhrada"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(192, 24)
        Me.LayoutControlItem9.Text = "Rozdiel"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(58, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(192, 172)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(1, 30)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(11, 113)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlGroupCm
        '
        Me.LayoutControlGroupCm.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LayoutControlGroupCm.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroupCm.CustomizationFormText = "Úhrada v domacej mene"
        Me.LayoutControlGroupCm.GroupBordersVisible = False
        Me.LayoutControlGroupCm.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.lblUhradaCM, Me.LayoutControlItem10, Me.EmptySpaceItem16})
        Me.LayoutControlGroupCm.Location = New System.Drawing.Point(203, 172)
        Me.LayoutControlGroupCm.Name = "LayoutControlGroupCm"
        Me.LayoutControlGroupCm.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupCm.Size = New System.Drawing.Size(155, 113)
        Me.LayoutControlGroupCm.Text = "Úhrada v cudzej mene"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditPredpisCM
        Me.LayoutControlItem12.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(145, 24)
        Me.LayoutControlItem12.Text = "Fakt.čiastka"
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.Control = Me.BCalcEditUhradaCM
        Me.LayoutControlItem13.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(145, 24)
        Me.LayoutControlItem13.Text = "Úhrada"
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditDoterazUhradeneCM
        Me.LayoutControlItem14.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(145, 24)
        Me.LayoutControlItem14.Text = "Uhr.doteraz"
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'lblUhradaCM
        '
        Me.lblUhradaCM.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.lblUhradaCM.AppearanceItemCaption.Options.UseFont = True
        Me.lblUhradaCM.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblUhradaCM.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblUhradaCM.Location = New System.Drawing.Point(0, 0)
        Me.lblUhradaCM.Name = "lblUhradaCM"
        Me.lblUhradaCM.Size = New System.Drawing.Size(145, 17)
        Me.lblUhradaCM.Text = "Úhrada v XXX"
        Me.lblUhradaCM.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lblUhradaCM.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditRozdielCM
        Me.LayoutControlItem10.CustomizationFormText = "Úhrada"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(145, 24)
        Me.LayoutControlItem10.Text = "Úhrada"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(145, 0)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 113)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 162)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(647, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditCisloUhrady
        Me.LayoutControlItem8.Location = New System.Drawing.Point(358, 88)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(140, 24)
        Me.LayoutControlItem8.Text = "Číslo dokl."
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.bIcbFormaUhrady
        Me.LayoutControlItem4.CustomizationFormText = "Metóda oceňovania skladu"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(185, 24)
        Me.LayoutControlItem4.Text = "Forma úhr."
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditDruh
        Me.LayoutControlItem15.Location = New System.Drawing.Point(195, 88)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(153, 24)
        Me.LayoutControlItem15.Text = "Druh dokl."
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSearchLookUpEditZakazka
        Me.LayoutControlItem16.Location = New System.Drawing.Point(358, 112)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(289, 24)
        Me.LayoutControlItem16.Text = "Zákazka"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItemKurz
        '
        Me.LayoutControlItemKurz.Control = Me.ButtonEditKurz
        Me.LayoutControlItemKurz.Location = New System.Drawing.Point(358, 136)
        Me.LayoutControlItemKurz.Name = "LayoutControlItemKurz"
        Me.LayoutControlItemKurz.Size = New System.Drawing.Size(143, 26)
        Me.LayoutControlItemKurz.Text = "Kurz"
        Me.LayoutControlItemKurz.TextSize = New System.Drawing.Size(58, 13)
        '
        'layZapisatDoPokladne
        '
        Me.layZapisatDoPokladne.Control = Me.BLookUpEditPokladna
        Me.layZapisatDoPokladne.CustomizationFormText = "Druh dok."
        Me.layZapisatDoPokladne.Location = New System.Drawing.Point(195, 60)
        Me.layZapisatDoPokladne.Name = "layZapisatDoPokladne"
        Me.layZapisatDoPokladne.Size = New System.Drawing.Size(303, 28)
        Me.layZapisatDoPokladne.Text = "Zapísať do pokladne"
        Me.layZapisatDoPokladne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layZapisatDoPokladne.TextSize = New System.Drawing.Size(97, 13)
        Me.layZapisatDoPokladne.TextToControlDistance = 5
        '
        'LayoutControlItemUcet
        '
        Me.LayoutControlItemUcet.Control = Me.BLookUpEditUcet
        Me.LayoutControlItemUcet.CustomizationFormText = "HS"
        Me.LayoutControlItemUcet.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItemUcet.Name = "LayoutControlItemUcet"
        Me.LayoutControlItemUcet.Size = New System.Drawing.Size(185, 28)
        Me.LayoutControlItemUcet.Text = "Účet"
        Me.LayoutControlItemUcet.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditOrganizacia
        Me.LayoutControlItem11.CustomizationFormText = "Poznámka"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(349, 24)
        Me.LayoutControlItem11.Text = "Organiz."
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditVS
        Me.LayoutControlItem17.CustomizationFormText = "Poznámka"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(359, 26)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(139, 24)
        Me.LayoutControlItem17.Text = "VS"
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(12, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BDateEditSplatnost
        Me.LayoutControlItem18.CustomizationFormText = "Dátum"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(508, 26)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(139, 24)
        Me.LayoutControlItem18.Text = "Splat."
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(28, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditPoznamka
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 136)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(348, 26)
        Me.LayoutControlItem3.Text = "Poznámka"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(58, 13)
        '
        'lblNadpis
        '
        Me.lblNadpis.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.lblNadpis.AppearanceItemCaption.Options.UseFont = True
        Me.lblNadpis.Location = New System.Drawing.Point(0, 0)
        Me.lblNadpis.Name = "lblNadpis"
        Me.lblNadpis.Size = New System.Drawing.Size(542, 26)
        Me.lblNadpis.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lblNadpis.TextSize = New System.Drawing.Size(80, 13)
        '
        'grpKR
        '
        Me.grpKR.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.grpKR.GroupBordersVisible = False
        Me.grpKR.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItemUcet1, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.SimpleLabelItem1})
        Me.grpKR.Location = New System.Drawing.Point(0, 285)
        Me.grpKR.Name = "grpKR"
        Me.grpKR.OptionsItemText.TextToControlDistance = 5
        Me.grpKR.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 0)
        Me.grpKR.Size = New System.Drawing.Size(647, 58)
        Me.grpKR.Text = "Kurzový rozdiel"
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BLookUpEditDruhKR
        Me.LayoutControlItem20.CustomizationFormText = "Druh dok."
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(135, 24)
        Me.LayoutControlItem20.Text = "Druh dok."
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditCisloKR
        Me.LayoutControlItem21.CustomizationFormText = "Číslo dokl."
        Me.LayoutControlItem21.Location = New System.Drawing.Point(135, 20)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(130, 24)
        Me.LayoutControlItem21.Text = "Číslo dokl."
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(48, 13)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'LayoutControlItemUcet1
        '
        Me.LayoutControlItemUcet1.Control = Me.BLookUpEditUcetKR
        Me.LayoutControlItemUcet1.CustomizationFormText = "HS"
        Me.LayoutControlItemUcet1.Location = New System.Drawing.Point(265, 20)
        Me.LayoutControlItemUcet1.Name = "LayoutControlItemUcet1"
        Me.LayoutControlItemUcet1.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutControlItemUcet1.Size = New System.Drawing.Size(129, 24)
        Me.LayoutControlItemUcet1.Text = "Účet"
        Me.LayoutControlItemUcet1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemUcet1.TextSize = New System.Drawing.Size(22, 13)
        Me.LayoutControlItemUcet1.TextToControlDistance = 5
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BLookUpEditHSKR
        Me.LayoutControlItem22.CustomizationFormText = "HS"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(394, 20)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(100, 24)
        Me.LayoutControlItem22.Text = "HS"
        Me.LayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(13, 13)
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BCalcEditKR
        Me.LayoutControlItem23.CustomizationFormText = "Úhrada"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(494, 20)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(129, 24)
        Me.LayoutControlItem23.Text = "KR"
        Me.LayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(13, 13)
        Me.LayoutControlItem23.TextToControlDistance = 5
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(-10, 2, 2, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(623, 20)
        Me.SimpleLabelItem1.Text = "Kurzový rozdiel"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BSimpleButtonSaldo
        Me.LayoutControlItem19.Location = New System.Drawing.Point(542, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(105, 26)
        Me.LayoutControlItem19.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 343)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(647, 41)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 50)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(647, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatum
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(185, 24)
        Me.LayoutControlItem1.Text = "Dátum"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(58, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(498, 60)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(149, 28)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(498, 88)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(149, 24)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(185, 60)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 76)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(348, 88)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(349, 26)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(498, 26)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(348, 136)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(358, 213)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(185, 48)
        '
        'LayoutControlItemZaloha
        '
        Me.LayoutControlItemZaloha.Control = Me.BCalcEditZaloha
        Me.LayoutControlItemZaloha.Location = New System.Drawing.Point(358, 189)
        Me.LayoutControlItemZaloha.Name = "LayoutControlItemZaloha"
        Me.LayoutControlItemZaloha.Size = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemZaloha.Text = "Záloha"
        Me.LayoutControlItemZaloha.TextSize = New System.Drawing.Size(58, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(543, 189)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(104, 72)
        '
        'BLayoutControlItemNedavatDoPreddavku
        '
        Me.BLayoutControlItemNedavatDoPreddavku.Control = Me.BCheckEditNedavatDoPreddavku
        Me.BLayoutControlItemNedavatDoPreddavku.Location = New System.Drawing.Point(358, 261)
        Me.BLayoutControlItemNedavatDoPreddavku.Name = "BLayoutControlItemNedavatDoPreddavku"
        Me.BLayoutControlItemNedavatDoPreddavku.Size = New System.Drawing.Size(289, 24)
        Me.BLayoutControlItemNedavatDoPreddavku.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemNedavatDoPreddavku.TextToControlDistance = 0
        Me.BLayoutControlItemNedavatDoPreddavku.TextVisible = False
        '
        'LayoutControlItemZadavat
        '
        Me.LayoutControlItemZadavat.Control = Me.bCheckButtonZadavatVMene
        Me.LayoutControlItemZadavat.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItemZadavat.Location = New System.Drawing.Point(501, 136)
        Me.LayoutControlItemZadavat.Name = "LayoutControlItemZadavat"
        Me.LayoutControlItemZadavat.Size = New System.Drawing.Size(81, 26)
        Me.LayoutControlItemZadavat.TextVisible = False
        '
        'layZadatKurz
        '
        Me.layZadatKurz.Control = Me.BCheckButtonZadatKurz
        Me.layZadatKurz.Location = New System.Drawing.Point(582, 136)
        Me.layZadatKurz.Name = "layZadatKurz"
        Me.layZadatKurz.Size = New System.Drawing.Size(65, 26)
        Me.layZadatKurz.TextVisible = False
        '
        'BLookUpEditXpc1
        '
        Me.BLookUpEditXpc1.DajLenPrezeranie = False
        Me.BLookUpEditXpc1.EditValueObject = Nothing
        Me.BLookUpEditXpc1.EnterIndex = 0
        Me.BLookUpEditXpc1.EnterMoveNextControl = True
        Me.BLookUpEditXpc1.EnterStop = False
        Me.BLookUpEditXpc1.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpc1.Location = New System.Drawing.Point(539, 160)
        Me.BLookUpEditXpc1.Name = "BLookUpEditXpc1"
        Me.BLookUpEditXpc1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpc1.NoUpAndDown = True
        Me.BLookUpEditXpc1.Properties.NullText = "-"
        Me.BLookUpEditXpc1.Size = New System.Drawing.Size(100, 20)
        Me.BLookUpEditXpc1.TabIndex = 14
        Me.BLookUpEditXpc1.VypniTriBodkyTlacitka = False
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Zaradiť DL do rozvozu"
        Me.BarButtonItem1.Id = 19
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.ShortcutKeyDisplayString = "Ctrl+R"
        '
        'EditSaldoUhrada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(667, 472)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSaldoUhrada"
        Me.Text = "Úhrada"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNedavatDoPreddavku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZaloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bIcbFormaUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDoterazUhradene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPredpis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPredpisCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhradaCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDoterazUhradeneCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRozdiel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRozdielCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPokladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditSplatnost.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditSplatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhKR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloKR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetKR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHSKR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupDM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUhradaEUR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupCm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUhradaCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZapisatDoPokladne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNadpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpKR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZaloha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNedavatDoPreddavku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZadavat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZadatKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
