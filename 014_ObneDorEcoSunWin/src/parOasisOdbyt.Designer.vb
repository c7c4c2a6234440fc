Partial Class parOasisOdbyt
    Inherits _parEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim LookUpEditFunkcie9 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisOdbyt))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZlavuUplatnitObalK = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNedovolitViacZliav = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckVyssiaZlava = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditUplatTOZNaIndCennik = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPripocitajNevybaveneObj = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditIndividZlavyEditPol = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditUplatnovatZlavyNaIndCennik = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditPredajPodCenu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditZalohaPDF = New ObneDor.Fw.Win.bSpinEdit()
        Me.BImageComboBoxEditOdbZlv = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditOdbZlava = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelControlCiara2 = New ObneDor.Fw.Win.bLabelControlCiara()
        Me.BLabelControlCiara1 = New ObneDor.Fw.Win.bLabelControlCiara()
        Me.bNastavenieVyhladavaniaOdbyt = New ObneDor.Fw.Win.bNastavenieVyhladavania()
        Me.BCheckZlavuUplatzNeskladPoloz = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckIndZlavaPolozka = New ObneDor.Fw.Win.bCheckEdit()
        Me.bCheckEditZlavaMnozstevnaKarta = New ObneDor.Fw.Win.bCheckEdit()
        Me.bCalcEditSplatnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditVydajZaCenu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSpinEditIndZlavaPolMin = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinEditIndZlavaPolMax = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCheckIndZlavaDoklad = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSpinEditIndZlavaDokMin = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinEditIndZlavaDokMax = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCheckObratZlavaJednor = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpKodObratZlavaJednor = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckZlavaGenrPolozkou = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTovarOdberZlava = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSpinEditKredit = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSpinEditPrekrocenyKredit = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditKredObmFA = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditKredObmOBJ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSpinEditPrekrocenyODni = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditKreditNevysporiadaneZalohy = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObratZlv = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZlavaPolMin = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZlavaPolMax = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemIZPredHodnota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemIZMaxHodnota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZlavaOdber = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemKreditPrekroceny = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItemKredit = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layKreditOBJD = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlIndividZlavyEditPol = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem21 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemKreditDniPoSpl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layKreditPripocitajNevybaveneObj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layKreditVystaveneFA = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemKredit = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layKreditNevysporZal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDXValidationProvider1 = New ObneDor.Fw.Win.bDXValidationProvider()
        Me.BCheckEditIndZlavaNeuplatnitTOZ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemIndZlavaNeuplatnitTOZ = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZlavuUplatnitObalK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNedovolitViacZliav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckVyssiaZlava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUplatTOZNaIndCennik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPripocitajNevybaveneObj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditIndividZlavyEditPol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUplatnovatZlavyNaIndCennik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPredajPodCenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZalohaPDF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditOdbZlv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOdbZlava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckZlavuUplatzNeskladPoloz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckIndZlavaPolozka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bCheckEditZlavaMnozstevnaKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bCalcEditSplatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditVydajZaCenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditIndZlavaPolMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditIndZlavaPolMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckIndZlavaDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditIndZlavaDokMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditIndZlavaDokMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckObratZlavaJednor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKodObratZlavaJednor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckZlavaGenrPolozkou.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTovarOdberZlava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditKredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPrekrocenyKredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditKredObmFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditKredObmOBJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPrekrocenyODni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditKreditNevysporiadaneZalohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObratZlv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZlavaPolMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZlavaPolMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemIZPredHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemIZMaxHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZlavaOdber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKreditPrekroceny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemKredit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKreditOBJD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlIndividZlavyEditPol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKreditDniPoSpl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKreditPripocitajNevybaveneObj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKreditVystaveneFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKredit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKreditNevysporZal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDXValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditIndZlavaNeuplatnitTOZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemIndZlavaNeuplatnitTOZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditIndZlavaNeuplatnitTOZ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZlavuUplatnitObalK)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNedovolitViacZliav)
        Me.BLayoutControl1.Controls.Add(Me.BCheckVyssiaZlava)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUplatTOZNaIndCennik)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPripocitajNevybaveneObj)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditIndividZlavyEditPol)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUplatnovatZlavyNaIndCennik)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPredajPodCenu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZalohaPDF)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditOdbZlv)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOdbZlava)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlCiara2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlCiara1)
        Me.BLayoutControl1.Controls.Add(Me.bNastavenieVyhladavaniaOdbyt)
        Me.BLayoutControl1.Controls.Add(Me.BCheckZlavuUplatzNeskladPoloz)
        Me.BLayoutControl1.Controls.Add(Me.BCheckIndZlavaPolozka)
        Me.BLayoutControl1.Controls.Add(Me.bCheckEditZlavaMnozstevnaKarta)
        Me.BLayoutControl1.Controls.Add(Me.bCalcEditSplatnost)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditVydajZaCenu)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditIndZlavaPolMin)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditIndZlavaPolMax)
        Me.BLayoutControl1.Controls.Add(Me.BCheckIndZlavaDoklad)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditIndZlavaDokMin)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditIndZlavaDokMax)
        Me.BLayoutControl1.Controls.Add(Me.BCheckObratZlavaJednor)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKodObratZlavaJednor)
        Me.BLayoutControl1.Controls.Add(Me.BCheckZlavaGenrPolozkou)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTovarOdberZlava)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditKredit)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPrekrocenyKredit)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditKredObmFA)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditKredObmOBJ)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPrekrocenyODni)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditKreditNevysporiadaneZalohy)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(831, 296, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy
        '
        Me.BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy.EnterIndex = 0
        Me.BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy.EnterStop = False
        Me.BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy, "BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy")
        Me.BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy.Name = "BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy"
        Me.BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy.Properties.Caption = resources.GetString("BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy.Properties.Caption")
        Me.BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZlavuUplatnitObalK
        '
        Me.BCheckEditZlavuUplatnitObalK.EnterIndex = 0
        Me.BCheckEditZlavuUplatnitObalK.EnterStop = False
        Me.BCheckEditZlavuUplatnitObalK.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZlavuUplatnitObalK, "BCheckEditZlavuUplatnitObalK")
        Me.BCheckEditZlavuUplatnitObalK.Name = "BCheckEditZlavuUplatnitObalK"
        Me.BCheckEditZlavuUplatnitObalK.Properties.Caption = resources.GetString("BCheckEditZlavuUplatnitObalK.Properties.Caption")
        Me.BCheckEditZlavuUplatnitObalK.StyleController = Me.BLayoutControl1
        '
        'BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu
        '
        Me.BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu.EnterIndex = 0
        Me.BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu.EnterStop = False
        Me.BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu, "BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu")
        Me.BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu.Name = "BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu"
        Me.BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu.Properties.Caption = resources.GetString("BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu.Properties.Caption")
        Me.BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNedovolitViacZliav
        '
        Me.BCheckEditNedovolitViacZliav.EnterIndex = 0
        Me.BCheckEditNedovolitViacZliav.EnterStop = False
        Me.BCheckEditNedovolitViacZliav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNedovolitViacZliav, "BCheckEditNedovolitViacZliav")
        Me.BCheckEditNedovolitViacZliav.Name = "BCheckEditNedovolitViacZliav"
        Me.BCheckEditNedovolitViacZliav.Properties.Caption = resources.GetString("BCheckEditNedovolitViacZliav.Properties.Caption")
        Me.BCheckEditNedovolitViacZliav.StyleController = Me.BLayoutControl1
        '
        'BCheckVyssiaZlava
        '
        Me.BCheckVyssiaZlava.EnterIndex = 0
        Me.BCheckVyssiaZlava.EnterStop = False
        Me.BCheckVyssiaZlava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckVyssiaZlava, "BCheckVyssiaZlava")
        Me.BCheckVyssiaZlava.Name = "BCheckVyssiaZlava"
        Me.BCheckVyssiaZlava.Properties.Caption = resources.GetString("BCheckVyssiaZlava.Properties.Caption")
        Me.BCheckVyssiaZlava.StyleController = Me.BLayoutControl1
        '
        'BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu
        '
        Me.BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu.EnterIndex = 0
        Me.BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu.EnterStop = False
        Me.BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu, "BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu")
        Me.BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu.Name = "BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu"
        Me.BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu.Properties.Caption = resources.GetString("BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu.Properties.Caption")
        Me.BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditUplatTOZNaIndCennik
        '
        Me.BCheckEditUplatTOZNaIndCennik.EnterIndex = 0
        Me.BCheckEditUplatTOZNaIndCennik.EnterStop = False
        Me.BCheckEditUplatTOZNaIndCennik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUplatTOZNaIndCennik, "BCheckEditUplatTOZNaIndCennik")
        Me.BCheckEditUplatTOZNaIndCennik.Name = "BCheckEditUplatTOZNaIndCennik"
        Me.BCheckEditUplatTOZNaIndCennik.Properties.Caption = resources.GetString("BCheckEditUplatTOZNaIndCennik.Properties.Caption")
        Me.BCheckEditUplatTOZNaIndCennik.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPripocitajNevybaveneObj
        '
        Me.BCheckEditPripocitajNevybaveneObj.EnterIndex = 0
        Me.BCheckEditPripocitajNevybaveneObj.EnterStop = False
        Me.BCheckEditPripocitajNevybaveneObj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPripocitajNevybaveneObj, "BCheckEditPripocitajNevybaveneObj")
        Me.BCheckEditPripocitajNevybaveneObj.Name = "BCheckEditPripocitajNevybaveneObj"
        Me.BCheckEditPripocitajNevybaveneObj.Properties.Caption = resources.GetString("BCheckEditPripocitajNevybaveneObj.Properties.Caption")
        Me.BCheckEditPripocitajNevybaveneObj.StyleController = Me.BLayoutControl1
        '
        'BCheckEditIndividZlavyEditPol
        '
        Me.BCheckEditIndividZlavyEditPol.EnterIndex = 0
        Me.BCheckEditIndividZlavyEditPol.EnterStop = False
        Me.BCheckEditIndividZlavyEditPol.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditIndividZlavyEditPol, "BCheckEditIndividZlavyEditPol")
        Me.BCheckEditIndividZlavyEditPol.Name = "BCheckEditIndividZlavyEditPol"
        Me.BCheckEditIndividZlavyEditPol.Properties.Caption = resources.GetString("BCheckEditIndividZlavyEditPol.Properties.Caption")
        Me.BCheckEditIndividZlavyEditPol.StyleController = Me.BLayoutControl1
        '
        'BCheckEditUplatnovatZlavyNaIndCennik
        '
        Me.BCheckEditUplatnovatZlavyNaIndCennik.EnterIndex = 0
        Me.BCheckEditUplatnovatZlavyNaIndCennik.EnterStop = False
        Me.BCheckEditUplatnovatZlavyNaIndCennik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUplatnovatZlavyNaIndCennik, "BCheckEditUplatnovatZlavyNaIndCennik")
        Me.BCheckEditUplatnovatZlavyNaIndCennik.Name = "BCheckEditUplatnovatZlavyNaIndCennik"
        Me.BCheckEditUplatnovatZlavyNaIndCennik.Properties.Caption = resources.GetString("BCheckEditUplatnovatZlavyNaIndCennik.Properties.Caption")
        Me.BCheckEditUplatnovatZlavyNaIndCennik.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditPredajPodCenu
        '
        Me.BImageComboBoxEditPredajPodCenu.EnterIndex = 0
        Me.BImageComboBoxEditPredajPodCenu.EnterStop = False
        Me.BImageComboBoxEditPredajPodCenu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPredajPodCenu, "BImageComboBoxEditPredajPodCenu")
        Me.BImageComboBoxEditPredajPodCenu.Name = "BImageComboBoxEditPredajPodCenu"
        Me.BImageComboBoxEditPredajPodCenu.NoUpAndDown = True
        Me.BImageComboBoxEditPredajPodCenu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPredajPodCenu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPredajPodCenu.StyleController = Me.BLayoutControl1
        '
        'BCalcEditZalohaPDF
        '
        resources.ApplyResources(Me.BCalcEditZalohaPDF, "BCalcEditZalohaPDF")
        Me.BCalcEditZalohaPDF.Name = "BCalcEditZalohaPDF"
        Me.BCalcEditZalohaPDF.NoUpAndDown = True
        Me.BCalcEditZalohaPDF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZalohaPDF.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZalohaPDF.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZalohaPDF.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZalohaPDF.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZalohaPDF.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZalohaPDF.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditOdbZlv
        '
        Me.BImageComboBoxEditOdbZlv.EnterIndex = 0
        Me.BImageComboBoxEditOdbZlv.EnterStop = False
        Me.BImageComboBoxEditOdbZlv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditOdbZlv, "BImageComboBoxEditOdbZlv")
        Me.BImageComboBoxEditOdbZlv.Name = "BImageComboBoxEditOdbZlv"
        Me.BImageComboBoxEditOdbZlv.NoUpAndDown = True
        Me.BImageComboBoxEditOdbZlv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditOdbZlv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditOdbZlv.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOdbZlava
        '
        Me.BCheckEditOdbZlava.EnterIndex = 0
        Me.BCheckEditOdbZlava.EnterStop = False
        Me.BCheckEditOdbZlava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOdbZlava, "BCheckEditOdbZlava")
        Me.BCheckEditOdbZlava.Name = "BCheckEditOdbZlava"
        Me.BCheckEditOdbZlava.Properties.Caption = resources.GetString("BCheckEditOdbZlava.Properties.Caption")
        Me.BCheckEditOdbZlava.StyleController = Me.BLayoutControl1
        '
        'BLabelControlCiara2
        '
        Me.BLabelControlCiara2.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BLabelControlCiara2.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BLabelControlCiara2.Appearance.Options.UseForeColor = True
        Me.BLabelControlCiara2.Appearance.Options.UseImageAlign = True
        resources.ApplyResources(Me.BLabelControlCiara2, "BLabelControlCiara2")
        Me.BLabelControlCiara2.FlatStyle = True
        Me.BLabelControlCiara2.FontAutoSize = False
        Me.BLabelControlCiara2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BLabelControlCiara2.LineVisible = True
        Me.BLabelControlCiara2.Name = "BLabelControlCiara2"
        Me.BLabelControlCiara2.StyleController = Me.BLayoutControl1
        '
        'BLabelControlCiara1
        '
        Me.BLabelControlCiara1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BLabelControlCiara1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BLabelControlCiara1.Appearance.Options.UseForeColor = True
        Me.BLabelControlCiara1.Appearance.Options.UseImageAlign = True
        resources.ApplyResources(Me.BLabelControlCiara1, "BLabelControlCiara1")
        Me.BLabelControlCiara1.FlatStyle = True
        Me.BLabelControlCiara1.FontAutoSize = False
        Me.BLabelControlCiara1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BLabelControlCiara1.LineVisible = True
        Me.BLabelControlCiara1.Name = "BLabelControlCiara1"
        Me.BLabelControlCiara1.StyleController = Me.BLayoutControl1
        '
        'bNastavenieVyhladavaniaOdbyt
        '
        resources.ApplyResources(Me.bNastavenieVyhladavaniaOdbyt, "bNastavenieVyhladavaniaOdbyt")
        Me.bNastavenieVyhladavaniaOdbyt.Name = "bNastavenieVyhladavaniaOdbyt"
        '
        'BCheckZlavuUplatzNeskladPoloz
        '
        Me.BCheckZlavuUplatzNeskladPoloz.EnterIndex = 0
        Me.BCheckZlavuUplatzNeskladPoloz.EnterStop = False
        Me.BCheckZlavuUplatzNeskladPoloz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckZlavuUplatzNeskladPoloz, "BCheckZlavuUplatzNeskladPoloz")
        Me.BCheckZlavuUplatzNeskladPoloz.Name = "BCheckZlavuUplatzNeskladPoloz"
        Me.BCheckZlavuUplatzNeskladPoloz.Properties.Caption = resources.GetString("BCheckZlavuUplatzNeskladPoloz.Properties.Caption")
        Me.BCheckZlavuUplatzNeskladPoloz.StyleController = Me.BLayoutControl1
        '
        'BCheckIndZlavaPolozka
        '
        Me.BCheckIndZlavaPolozka.EnterIndex = 0
        Me.BCheckIndZlavaPolozka.EnterStop = False
        Me.BCheckIndZlavaPolozka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckIndZlavaPolozka, "BCheckIndZlavaPolozka")
        Me.BCheckIndZlavaPolozka.Name = "BCheckIndZlavaPolozka"
        Me.BCheckIndZlavaPolozka.Properties.Caption = resources.GetString("BCheckIndZlavaPolozka.Properties.Caption")
        Me.BCheckIndZlavaPolozka.StyleController = Me.BLayoutControl1
        '
        'bCheckEditZlavaMnozstevnaKarta
        '
        Me.bCheckEditZlavaMnozstevnaKarta.EnterIndex = 0
        Me.bCheckEditZlavaMnozstevnaKarta.EnterStop = False
        Me.bCheckEditZlavaMnozstevnaKarta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bCheckEditZlavaMnozstevnaKarta, "bCheckEditZlavaMnozstevnaKarta")
        Me.bCheckEditZlavaMnozstevnaKarta.Name = "bCheckEditZlavaMnozstevnaKarta"
        Me.bCheckEditZlavaMnozstevnaKarta.Properties.Caption = resources.GetString("bCheckEditZlavaMnozstevnaKarta.Properties.Caption")
        Me.bCheckEditZlavaMnozstevnaKarta.StyleController = Me.BLayoutControl1
        '
        'bCalcEditSplatnost
        '
        Me.bCalcEditSplatnost.EnterIndex = 0
        Me.bCalcEditSplatnost.EnterStop = False
        Me.bCalcEditSplatnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bCalcEditSplatnost, "bCalcEditSplatnost")
        Me.bCalcEditSplatnost.Name = "bCalcEditSplatnost"
        Me.bCalcEditSplatnost.NemenitDisabledColor = False
        Me.bCalcEditSplatnost.NezobrazovatKalkulacku = True
        Me.bCalcEditSplatnost.NezobrazovatNulu = False
        Me.bCalcEditSplatnost.StyleController = Me.BLayoutControl1
        Me.bCalcEditSplatnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditVydajZaCenu
        '
        resources.ApplyResources(Me.BImageComboBoxEditVydajZaCenu, "BImageComboBoxEditVydajZaCenu")
        Me.BImageComboBoxEditVydajZaCenu.EnterIndex = 0
        Me.BImageComboBoxEditVydajZaCenu.EnterMoveNextControl = True
        Me.BImageComboBoxEditVydajZaCenu.EnterStop = False
        Me.BImageComboBoxEditVydajZaCenu.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditVydajZaCenu.Name = "BImageComboBoxEditVydajZaCenu"
        Me.BImageComboBoxEditVydajZaCenu.NoUpAndDown = True
        Me.BImageComboBoxEditVydajZaCenu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditVydajZaCenu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditVydajZaCenu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BImageComboBoxEditVydajZaCenu.Properties.NullText = resources.GetString("BImageComboBoxEditVydajZaCenu.Properties.NullText")
        Me.BImageComboBoxEditVydajZaCenu.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditVydajZaCenu.Tag = "1"
        '
        'BSpinEditIndZlavaPolMin
        '
        resources.ApplyResources(Me.BSpinEditIndZlavaPolMin, "BSpinEditIndZlavaPolMin")
        Me.BSpinEditIndZlavaPolMin.Name = "BSpinEditIndZlavaPolMin"
        Me.BSpinEditIndZlavaPolMin.NoUpAndDown = True
        Me.BSpinEditIndZlavaPolMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditIndZlavaPolMin.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditIndZlavaPolMin.StyleController = Me.BLayoutControl1
        '
        'BSpinEditIndZlavaPolMax
        '
        resources.ApplyResources(Me.BSpinEditIndZlavaPolMax, "BSpinEditIndZlavaPolMax")
        Me.BSpinEditIndZlavaPolMax.Name = "BSpinEditIndZlavaPolMax"
        Me.BSpinEditIndZlavaPolMax.NoUpAndDown = True
        Me.BSpinEditIndZlavaPolMax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditIndZlavaPolMax.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditIndZlavaPolMax.StyleController = Me.BLayoutControl1
        '
        'BCheckIndZlavaDoklad
        '
        Me.BCheckIndZlavaDoklad.EnterIndex = 0
        Me.BCheckIndZlavaDoklad.EnterStop = False
        Me.BCheckIndZlavaDoklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckIndZlavaDoklad, "BCheckIndZlavaDoklad")
        Me.BCheckIndZlavaDoklad.Name = "BCheckIndZlavaDoklad"
        Me.BCheckIndZlavaDoklad.Properties.Caption = resources.GetString("BCheckIndZlavaDoklad.Properties.Caption")
        Me.BCheckIndZlavaDoklad.StyleController = Me.BLayoutControl1
        '
        'BSpinEditIndZlavaDokMin
        '
        resources.ApplyResources(Me.BSpinEditIndZlavaDokMin, "BSpinEditIndZlavaDokMin")
        Me.BSpinEditIndZlavaDokMin.Name = "BSpinEditIndZlavaDokMin"
        Me.BSpinEditIndZlavaDokMin.NoUpAndDown = True
        Me.BSpinEditIndZlavaDokMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditIndZlavaDokMin.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditIndZlavaDokMin.StyleController = Me.BLayoutControl1
        '
        'BSpinEditIndZlavaDokMax
        '
        resources.ApplyResources(Me.BSpinEditIndZlavaDokMax, "BSpinEditIndZlavaDokMax")
        Me.BSpinEditIndZlavaDokMax.Name = "BSpinEditIndZlavaDokMax"
        Me.BSpinEditIndZlavaDokMax.NoUpAndDown = True
        Me.BSpinEditIndZlavaDokMax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditIndZlavaDokMax.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditIndZlavaDokMax.StyleController = Me.BLayoutControl1
        '
        'BCheckObratZlavaJednor
        '
        Me.BCheckObratZlavaJednor.EnterIndex = 0
        Me.BCheckObratZlavaJednor.EnterMoveNextControl = True
        Me.BCheckObratZlavaJednor.EnterStop = False
        Me.BCheckObratZlavaJednor.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckObratZlavaJednor, "BCheckObratZlavaJednor")
        Me.BCheckObratZlavaJednor.Name = "BCheckObratZlavaJednor"
        Me.BCheckObratZlavaJednor.Properties.Caption = resources.GetString("BCheckObratZlavaJednor.Properties.Caption")
        Me.BCheckObratZlavaJednor.StyleController = Me.BLayoutControl1
        '
        'BLookUpKodObratZlavaJednor
        '
        Me.BLookUpKodObratZlavaJednor.DajLenPrezeranie = False
        Me.BLookUpKodObratZlavaJednor.DetailMember = Nothing
        Me.BLookUpKodObratZlavaJednor.EditValueObject = Nothing
        Me.BLookUpKodObratZlavaJednor.EnterIndex = 0
        Me.BLookUpKodObratZlavaJednor.EnterMoveNextControl = True
        Me.BLookUpKodObratZlavaJednor.EnterStop = False
        LookUpEditFunkcie9.LookUpEdit = Nothing
        Me.BLookUpKodObratZlavaJednor.Funkcie = LookUpEditFunkcie9
        Me.BLookUpKodObratZlavaJednor.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKodObratZlavaJednor, "BLookUpKodObratZlavaJednor")
        Me.BLookUpKodObratZlavaJednor.Name = "BLookUpKodObratZlavaJednor"
        Me.BLookUpKodObratZlavaJednor.NoCriteriaAutoHodnota = False
        Me.BLookUpKodObratZlavaJednor.NoUpAndDown = True
        Me.BLookUpKodObratZlavaJednor.ParentObject = Nothing
        Me.BLookUpKodObratZlavaJednor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKodObratZlavaJednor.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKodObratZlavaJednor.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKodObratZlavaJednor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKodObratZlavaJednor.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKodObratZlavaJednor.Properties.NullText = resources.GetString("BLookUpKodObratZlavaJednor.Properties.NullText")
        Me.BLookUpKodObratZlavaJednor.StyleController = Me.BLayoutControl1
        Me.BLookUpKodObratZlavaJednor.VypniEditTlacitka = True
        Me.BLookUpKodObratZlavaJednor.VypniGridTlacitko = True
        Me.BLookUpKodObratZlavaJednor.VypniNovy = False
        Me.BLookUpKodObratZlavaJednor.VypniTriBodkyTlacitka = True
        '
        'BCheckZlavaGenrPolozkou
        '
        Me.BCheckZlavaGenrPolozkou.EnterIndex = 0
        Me.BCheckZlavaGenrPolozkou.EnterStop = False
        Me.BCheckZlavaGenrPolozkou.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckZlavaGenrPolozkou, "BCheckZlavaGenrPolozkou")
        Me.BCheckZlavaGenrPolozkou.Name = "BCheckZlavaGenrPolozkou"
        Me.BCheckZlavaGenrPolozkou.Properties.Caption = resources.GetString("BCheckZlavaGenrPolozkou.Properties.Caption")
        Me.BCheckZlavaGenrPolozkou.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTovarOdberZlava
        '
        Me.BCheckEditTovarOdberZlava.EnterIndex = 0
        Me.BCheckEditTovarOdberZlava.EnterStop = False
        Me.BCheckEditTovarOdberZlava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTovarOdberZlava, "BCheckEditTovarOdberZlava")
        Me.BCheckEditTovarOdberZlava.Name = "BCheckEditTovarOdberZlava"
        Me.BCheckEditTovarOdberZlava.Properties.Caption = resources.GetString("BCheckEditTovarOdberZlava.Properties.Caption")
        Me.BCheckEditTovarOdberZlava.StyleController = Me.BLayoutControl1
        '
        'BSpinEditKredit
        '
        resources.ApplyResources(Me.BSpinEditKredit, "BSpinEditKredit")
        Me.BSpinEditKredit.EnterIndex = 0
        Me.BSpinEditKredit.EnterMoveNextControl = True
        Me.BSpinEditKredit.EnterStop = False
        Me.BSpinEditKredit.HodnotaAutomatickyPamatat = False
        Me.BSpinEditKredit.Name = "BSpinEditKredit"
        Me.BSpinEditKredit.NemenitDisabledColor = False
        Me.BSpinEditKredit.NezobrazovatKalkulacku = True
        Me.BSpinEditKredit.NezobrazovatNulu = False
        Me.BSpinEditKredit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinEditKredit.StyleController = Me.BLayoutControl1
        Me.BSpinEditKredit.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSpinEditPrekrocenyKredit
        '
        resources.ApplyResources(Me.BSpinEditPrekrocenyKredit, "BSpinEditPrekrocenyKredit")
        Me.BSpinEditPrekrocenyKredit.EnterIndex = 0
        Me.BSpinEditPrekrocenyKredit.EnterMoveNextControl = True
        Me.BSpinEditPrekrocenyKredit.EnterStop = False
        Me.BSpinEditPrekrocenyKredit.HodnotaAutomatickyPamatat = False
        Me.BSpinEditPrekrocenyKredit.Name = "BSpinEditPrekrocenyKredit"
        Me.BSpinEditPrekrocenyKredit.NemenitDisabledColor = False
        Me.BSpinEditPrekrocenyKredit.NezobrazovatKalkulacku = True
        Me.BSpinEditPrekrocenyKredit.NezobrazovatNulu = False
        Me.BSpinEditPrekrocenyKredit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinEditPrekrocenyKredit.StyleController = Me.BLayoutControl1
        Me.BSpinEditPrekrocenyKredit.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditKredObmFA
        '
        Me.BImageComboBoxEditKredObmFA.EnterIndex = 0
        Me.BImageComboBoxEditKredObmFA.EnterStop = False
        Me.BImageComboBoxEditKredObmFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKredObmFA, "BImageComboBoxEditKredObmFA")
        Me.BImageComboBoxEditKredObmFA.Name = "BImageComboBoxEditKredObmFA"
        Me.BImageComboBoxEditKredObmFA.NoUpAndDown = True
        Me.BImageComboBoxEditKredObmFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKredObmFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKredObmFA.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditKredObmOBJ
        '
        Me.BImageComboBoxEditKredObmOBJ.EnterIndex = 0
        Me.BImageComboBoxEditKredObmOBJ.EnterStop = False
        Me.BImageComboBoxEditKredObmOBJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKredObmOBJ, "BImageComboBoxEditKredObmOBJ")
        Me.BImageComboBoxEditKredObmOBJ.Name = "BImageComboBoxEditKredObmOBJ"
        Me.BImageComboBoxEditKredObmOBJ.NoUpAndDown = True
        Me.BImageComboBoxEditKredObmOBJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKredObmOBJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKredObmOBJ.StyleController = Me.BLayoutControl1
        '
        'BSpinEditPrekrocenyODni
        '
        resources.ApplyResources(Me.BSpinEditPrekrocenyODni, "BSpinEditPrekrocenyODni")
        Me.BSpinEditPrekrocenyODni.EnterIndex = 0
        Me.BSpinEditPrekrocenyODni.EnterMoveNextControl = True
        Me.BSpinEditPrekrocenyODni.EnterStop = False
        Me.BSpinEditPrekrocenyODni.HodnotaAutomatickyPamatat = False
        Me.BSpinEditPrekrocenyODni.Name = "BSpinEditPrekrocenyODni"
        Me.BSpinEditPrekrocenyODni.NemenitDisabledColor = False
        Me.BSpinEditPrekrocenyODni.NezobrazovatKalkulacku = True
        Me.BSpinEditPrekrocenyODni.NezobrazovatNulu = False
        Me.BSpinEditPrekrocenyODni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinEditPrekrocenyODni.StyleController = Me.BLayoutControl1
        Me.BSpinEditPrekrocenyODni.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditKreditNevysporiadaneZalohy
        '
        Me.BImageComboBoxEditKreditNevysporiadaneZalohy.EnterIndex = 0
        Me.BImageComboBoxEditKreditNevysporiadaneZalohy.EnterStop = False
        Me.BImageComboBoxEditKreditNevysporiadaneZalohy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKreditNevysporiadaneZalohy, "BImageComboBoxEditKreditNevysporiadaneZalohy")
        Me.BImageComboBoxEditKreditNevysporiadaneZalohy.Name = "BImageComboBoxEditKreditNevysporiadaneZalohy"
        Me.BImageComboBoxEditKreditNevysporiadaneZalohy.NoUpAndDown = True
        Me.BImageComboBoxEditKreditNevysporiadaneZalohy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKreditNevysporiadaneZalohy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKreditNevysporiadaneZalohy.StyleController = Me.BLayoutControl1
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem19, Me.EmptySpaceItem3, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem10, Me.LayoutControlItem2, Me.LayoutControlItem12, Me.LayoutControlItem15, Me.SimpleLabelItem1, Me.EmptySpaceItem4, Me.SimpleLabelItem2, Me.EmptySpaceItem5, Me.LayoutControlItem13, Me.LayoutControlItem11, Me.LayoutControlItem16, Me.SimpleLabelItem3, Me.LayoutControlItem9, Me.LayoutControlItemObratZlv, Me.LayoutControlItem3, Me.LayoutControlItemZlavaPolMin, Me.LayoutControlItemZlavaPolMax, Me.LayoutControlItem6, Me.LayoutControlItemIZPredHodnota, Me.LayoutControlItemIZMaxHodnota, Me.EmptySpaceItem9, Me.LayoutControlItem17, Me.LayoutControlItemZlavaOdber, Me.EmptySpaceItem10, Me.EmptySpaceItem13, Me.SimpleLabelItem4, Me.LayoutControlItem4, Me.SimpleLabelItem5, Me.EmptySpaceItem15, Me.EmptySpaceItem7, Me.EmptySpaceItem14, Me.LayoutControlItemKreditPrekroceny, Me.SimpleLabelItemKredit, Me.layKreditOBJD, Me.BLayoutControlItem1, Me.EmptySpaceItem19, Me.EmptySpaceItem20, Me.BLayoutControlItem2, Me.BLayoutControlIndividZlavyEditPol, Me.EmptySpaceItem21, Me.LayoutControlItemKreditDniPoSpl, Me.layKreditPripocitajNevybaveneObj, Me.EmptySpaceItem18, Me.layKreditVystaveneFA, Me.LayoutControlItemKredit, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BEmptySpaceItem1, Me.BEmptySpaceItem3, Me.layKreditNevysporZal, Me.EmptySpaceItem8, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItemIndZlavaNeuplatnitTOZ})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(700, 876)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.bCalcEditSplatnost
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BImageComboBoxEditVydajZaCenu
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(292, 24)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(302, 55)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(378, 34)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 747)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(680, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(270, 612)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(410, 135)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckZlavuUplatzNeskladPoloz
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 496)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.bCheckEditZlavaMnozstevnaKarta
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 342)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(680, 24)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCheckEditTovarOdberZlava
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 366)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLabelControlCiara1
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(680, 17)
        Me.LayoutControlItem15.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 106)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(680, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 267)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(680, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 277)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(680, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 486)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(680, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.bNastavenieVyhladavaniaOdbyt
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 612)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 135)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(104, 135)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(270, 135)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckZlavaGenrPolozkou
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(224, 496)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(456, 48)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLabelControlCiara2
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 544)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(680, 17)
        Me.LayoutControlItem16.TextVisible = False
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 595)
        Me.SimpleLabelItem3.MaxSize = New System.Drawing.Size(0, 17)
        Me.SimpleLabelItem3.MinSize = New System.Drawing.Size(122, 17)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(680, 17)
        Me.SimpleLabelItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckObratZlavaJednor
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(166, 24)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItemObratZlv
        '
        Me.LayoutControlItemObratZlv.Control = Me.BLookUpKodObratZlavaJednor
        resources.ApplyResources(Me.LayoutControlItemObratZlv, "LayoutControlItemObratZlv")
        Me.LayoutControlItemObratZlv.Location = New System.Drawing.Point(166, 147)
        Me.LayoutControlItemObratZlv.Name = "LayoutControlItemObratZlv"
        Me.LayoutControlItemObratZlv.Size = New System.Drawing.Size(373, 24)
        Me.LayoutControlItemObratZlv.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckIndZlavaPolozka
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 294)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(169, 24)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItemZlavaPolMin
        '
        Me.LayoutControlItemZlavaPolMin.Control = Me.BSpinEditIndZlavaPolMin
        resources.ApplyResources(Me.LayoutControlItemZlavaPolMin, "LayoutControlItemZlavaPolMin")
        Me.LayoutControlItemZlavaPolMin.Location = New System.Drawing.Point(192, 294)
        Me.LayoutControlItemZlavaPolMin.Name = "LayoutControlItemZlavaPolMin"
        Me.LayoutControlItemZlavaPolMin.Size = New System.Drawing.Size(180, 24)
        Me.LayoutControlItemZlavaPolMin.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItemZlavaPolMax
        '
        Me.LayoutControlItemZlavaPolMax.Control = Me.BSpinEditIndZlavaPolMax
        resources.ApplyResources(Me.LayoutControlItemZlavaPolMax, "LayoutControlItemZlavaPolMax")
        Me.LayoutControlItemZlavaPolMax.Location = New System.Drawing.Point(382, 294)
        Me.LayoutControlItemZlavaPolMax.Name = "LayoutControlItemZlavaPolMax"
        Me.LayoutControlItemZlavaPolMax.Size = New System.Drawing.Size(180, 24)
        Me.LayoutControlItemZlavaPolMax.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckIndZlavaDoklad
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(166, 24)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItemIZPredHodnota
        '
        Me.LayoutControlItemIZPredHodnota.Control = Me.BSpinEditIndZlavaDokMin
        resources.ApplyResources(Me.LayoutControlItemIZPredHodnota, "LayoutControlItemIZPredHodnota")
        Me.LayoutControlItemIZPredHodnota.Location = New System.Drawing.Point(166, 123)
        Me.LayoutControlItemIZPredHodnota.Name = "LayoutControlItemIZPredHodnota"
        Me.LayoutControlItemIZPredHodnota.Size = New System.Drawing.Size(180, 24)
        Me.LayoutControlItemIZPredHodnota.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItemIZMaxHodnota
        '
        Me.LayoutControlItemIZMaxHodnota.Control = Me.BSpinEditIndZlavaDokMax
        resources.ApplyResources(Me.LayoutControlItemIZMaxHodnota, "LayoutControlItemIZMaxHodnota")
        Me.LayoutControlItemIZMaxHodnota.Location = New System.Drawing.Point(359, 123)
        Me.LayoutControlItemIZMaxHodnota.Name = "LayoutControlItemIZMaxHodnota"
        Me.LayoutControlItemIZMaxHodnota.Size = New System.Drawing.Size(180, 24)
        Me.LayoutControlItemIZMaxHodnota.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(372, 294)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCheckEditOdbZlava
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 171)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(127, 24)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItemZlavaOdber
        '
        Me.LayoutControlItemZlavaOdber.Control = Me.BImageComboBoxEditOdbZlv
        Me.LayoutControlItemZlavaOdber.Location = New System.Drawing.Point(127, 171)
        Me.LayoutControlItemZlavaOdber.Name = "LayoutControlItemZlavaOdber"
        Me.LayoutControlItemZlavaOdber.Size = New System.Drawing.Size(216, 24)
        Me.LayoutControlItemZlavaOdber.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(539, 147)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(141, 48)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(169, 294)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(23, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(23, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(23, 24)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(680, 17)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditZalohaPDF
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 561)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(270, 24)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(211, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(270, 561)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(410, 24)
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 585)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(680, 10)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(302, 17)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(378, 38)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(292, 17)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemKreditPrekroceny
        '
        Me.LayoutControlItemKreditPrekroceny.Control = Me.BSpinEditPrekrocenyKredit
        resources.ApplyResources(Me.LayoutControlItemKreditPrekroceny, "LayoutControlItemKreditPrekroceny")
        Me.LayoutControlItemKreditPrekroceny.Location = New System.Drawing.Point(468, 774)
        Me.LayoutControlItemKreditPrekroceny.Name = "LayoutControlItemKreditPrekroceny"
        Me.LayoutControlItemKreditPrekroceny.Size = New System.Drawing.Size(212, 24)
        Me.LayoutControlItemKreditPrekroceny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemKreditPrekroceny.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItemKreditPrekroceny.TextToControlDistance = 5
        '
        'SimpleLabelItemKredit
        '
        Me.SimpleLabelItemKredit.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemKredit.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemKredit.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItemKredit, "SimpleLabelItemKredit")
        Me.SimpleLabelItemKredit.Location = New System.Drawing.Point(0, 757)
        Me.SimpleLabelItemKredit.Name = "SimpleLabelItemKredit"
        Me.SimpleLabelItemKredit.Size = New System.Drawing.Size(680, 17)
        Me.SimpleLabelItemKredit.TextSize = New System.Drawing.Size(118, 13)
        '
        'layKreditOBJD
        '
        Me.layKreditOBJD.Control = Me.BImageComboBoxEditKredObmOBJ
        resources.ApplyResources(Me.layKreditOBJD, "layKreditOBJD")
        Me.layKreditOBJD.Location = New System.Drawing.Point(323, 798)
        Me.layKreditOBJD.Name = "layKreditOBJD"
        Me.layKreditOBJD.Size = New System.Drawing.Size(357, 24)
        Me.layKreditOBJD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layKreditOBJD.TextSize = New System.Drawing.Size(115, 13)
        Me.layKreditOBJD.TextToControlDistance = 5
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditPredajPodCenu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(292, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(174, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(539, 123)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(141, 24)
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(562, 294)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(118, 24)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditUplatnovatZlavyNaIndCennik
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 219)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(680, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlIndividZlavyEditPol
        '
        Me.BLayoutControlIndividZlavyEditPol.Control = Me.BCheckEditIndividZlavyEditPol
        Me.BLayoutControlIndividZlavyEditPol.Location = New System.Drawing.Point(0, 318)
        Me.BLayoutControlIndividZlavyEditPol.Name = "BLayoutControlIndividZlavyEditPol"
        Me.BLayoutControlIndividZlavyEditPol.Size = New System.Drawing.Size(285, 24)
        Me.BLayoutControlIndividZlavyEditPol.TextVisible = False
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(285, 318)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(395, 24)
        '
        'LayoutControlItemKreditDniPoSpl
        '
        Me.LayoutControlItemKreditDniPoSpl.Control = Me.BSpinEditPrekrocenyODni
        resources.ApplyResources(Me.LayoutControlItemKreditDniPoSpl, "LayoutControlItemKreditDniPoSpl")
        Me.LayoutControlItemKreditDniPoSpl.Location = New System.Drawing.Point(323, 774)
        Me.LayoutControlItemKreditDniPoSpl.Name = "LayoutControlItemKreditDniPoSpl"
        Me.LayoutControlItemKreditDniPoSpl.Size = New System.Drawing.Size(145, 24)
        Me.LayoutControlItemKreditDniPoSpl.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemKreditDniPoSpl.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItemKreditDniPoSpl.TextToControlDistance = 5
        '
        'layKreditPripocitajNevybaveneObj
        '
        Me.layKreditPripocitajNevybaveneObj.Control = Me.BCheckEditPripocitajNevybaveneObj
        Me.layKreditPripocitajNevybaveneObj.Location = New System.Drawing.Point(0, 822)
        Me.layKreditPripocitajNevybaveneObj.Name = "layKreditPripocitajNevybaveneObj"
        Me.layKreditPripocitajNevybaveneObj.Size = New System.Drawing.Size(395, 24)
        Me.layKreditPripocitajNevybaveneObj.TextVisible = False
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(180, 17)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(112, 24)
        '
        'layKreditVystaveneFA
        '
        Me.layKreditVystaveneFA.Control = Me.BImageComboBoxEditKredObmFA
        resources.ApplyResources(Me.layKreditVystaveneFA, "layKreditVystaveneFA")
        Me.layKreditVystaveneFA.Location = New System.Drawing.Point(0, 798)
        Me.layKreditVystaveneFA.Name = "layKreditVystaveneFA"
        Me.layKreditVystaveneFA.Size = New System.Drawing.Size(323, 24)
        Me.layKreditVystaveneFA.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layKreditVystaveneFA.TextSize = New System.Drawing.Size(144, 13)
        Me.layKreditVystaveneFA.TextToControlDistance = 5
        '
        'LayoutControlItemKredit
        '
        Me.LayoutControlItemKredit.Control = Me.BSpinEditKredit
        resources.ApplyResources(Me.LayoutControlItemKredit, "LayoutControlItemKredit")
        Me.LayoutControlItemKredit.Location = New System.Drawing.Point(0, 774)
        Me.LayoutControlItemKredit.Name = "LayoutControlItemKredit"
        Me.LayoutControlItemKredit.Size = New System.Drawing.Size(323, 24)
        Me.LayoutControlItemKredit.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemKredit.TextSize = New System.Drawing.Size(264, 13)
        Me.LayoutControlItemKredit.TextToControlDistance = 5
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditUplatTOZNaIndCennik
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(224, 366)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(456, 24)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 390)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(680, 24)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckVyssiaZlava
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 195)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(680, 24)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(346, 123)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(13, 24)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 846)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(680, 10)
        '
        'layKreditNevysporZal
        '
        Me.layKreditNevysporZal.Control = Me.BImageComboBoxEditKreditNevysporiadaneZalohy
        resources.ApplyResources(Me.layKreditNevysporZal, "layKreditNevysporZal")
        Me.layKreditNevysporZal.Location = New System.Drawing.Point(395, 822)
        Me.layKreditNevysporZal.Name = "layKreditNevysporZal"
        Me.layKreditNevysporZal.Size = New System.Drawing.Size(285, 24)
        Me.layKreditNevysporZal.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layKreditNevysporZal.TextSize = New System.Drawing.Size(178, 13)
        Me.layKreditNevysporZal.TextToControlDistance = 5
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(343, 171)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(196, 24)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditNedovolitViacZliav
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 243)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(680, 24)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 414)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(680, 24)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditZlavuUplatnitObalK
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 520)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(224, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 438)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(680, 24)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BCheckEditIndZlavaNeuplatnitTOZ
        '
        Me.BCheckEditIndZlavaNeuplatnitTOZ.EnterIndex = 0
        Me.BCheckEditIndZlavaNeuplatnitTOZ.EnterStop = False
        Me.BCheckEditIndZlavaNeuplatnitTOZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditIndZlavaNeuplatnitTOZ, "BCheckEditIndZlavaNeuplatnitTOZ")
        Me.BCheckEditIndZlavaNeuplatnitTOZ.Name = "BCheckEditIndZlavaNeuplatnitTOZ"
        Me.BCheckEditIndZlavaNeuplatnitTOZ.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditIndZlavaNeuplatnitTOZ.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemIndZlavaNeuplatnitTOZ
        '
        Me.BLayoutControlItemIndZlavaNeuplatnitTOZ.Control = Me.BCheckEditIndZlavaNeuplatnitTOZ
        Me.BLayoutControlItemIndZlavaNeuplatnitTOZ.Location = New System.Drawing.Point(0, 462)
        Me.BLayoutControlItemIndZlavaNeuplatnitTOZ.Name = "BLayoutControlItemIndZlavaNeuplatnitTOZ"
        Me.BLayoutControlItemIndZlavaNeuplatnitTOZ.Size = New System.Drawing.Size(680, 24)
        Me.BLayoutControlItemIndZlavaNeuplatnitTOZ.TextVisible = False
        '
        'parOasisOdbyt
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parOasisOdbyt"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZlavuUplatnitObalK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNedovolitViacZliav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckVyssiaZlava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUplatTOZNaIndCennik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPripocitajNevybaveneObj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditIndividZlavyEditPol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUplatnovatZlavyNaIndCennik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPredajPodCenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZalohaPDF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditOdbZlv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOdbZlava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckZlavuUplatzNeskladPoloz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckIndZlavaPolozka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bCheckEditZlavaMnozstevnaKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bCalcEditSplatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditVydajZaCenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditIndZlavaPolMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditIndZlavaPolMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckIndZlavaDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditIndZlavaDokMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditIndZlavaDokMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckObratZlavaJednor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKodObratZlavaJednor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckZlavaGenrPolozkou.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTovarOdberZlava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditKredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPrekrocenyKredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKredObmFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKredObmOBJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPrekrocenyODni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKreditNevysporiadaneZalohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObratZlv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZlavaPolMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZlavaPolMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemIZPredHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemIZMaxHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZlavaOdber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKreditPrekroceny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemKredit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKreditOBJD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlIndividZlavyEditPol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKreditDniPoSpl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKreditPripocitajNevybaveneObj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKreditVystaveneFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKredit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKreditNevysporZal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDXValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditIndZlavaNeuplatnitTOZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemIndZlavaNeuplatnitTOZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
