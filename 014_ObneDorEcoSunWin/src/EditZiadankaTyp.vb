' Edits one tZiadankaTyp record in a detail form built on _frmEditDetail. Both constructors first
' create the designer controls and then call InitProperties. InitProperties binds the name, two
' check boxes, a workflow definition lookup and an absence-kind combo to properties of the edited
' object. It ends by calling InitPanels, so the combo is bound before InitPanels calls OdstranItem
' on it.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraTreeList

Public Class EditZiadankaTyp
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Typed view of the base EditObject. CType throws if the object is of another type and passes
    ''' Nothing through unchanged.
    ''' </summary>
    Private ReadOnly Property EditObjectZiadankaTyp As tZiadankaTyp
        Get
            Return CType(EditObject, tZiadankaTyp)
        End Get
    End Property

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        InitProperties()

    End Sub

    ''' <summary>
    ''' The parameters go to the base constructor before the controls are created and bound.
    ''' </summary>
    Public Sub New(lEDP As EditDetailParametre)
        MyBase.New(lEDP)

        InitializeComponent()

        InitProperties()

    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoCheckEdit(BCheckEditZadavatSumu, "ZadavatSumu")
        BindXpoCheckEdit(BCheckEditZadavatDatumy, "ZadavatDatumyOdDo")

        ' The lookup offers only tWfsDefinicia rows whose Typ.Agenda equals eWfsAgenda.Žiadanky.
        ' It shows their Nazov and is bound to the Definicia property of the edited object.
        BindXpoLookupView(bLookUpDefinicia, "Nazov", GetView(Of tWfsDefinicia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ.Agenda=?", eWfsAgenda.Žiadanky), Nothing), "Definicia!", New String() {"Nazov"}, 0)

        ' Binds DruhNepritomnosti on EditObject to the combo, with enumDruhNepritomnosti as the
        ' enum type.
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditDruhNepritomnosti, GetType(enumDruhNepritomnosti), "DruhNepritomnosti", EditObject, False)

        InitPanels()
    End Sub

    Public Overrides Sub InitPanels()
        ' The RTF panel is bound to PredlohaRtf here rather than in InitProperties, together with
        ' the combo adjustments below.
        BindXpoRtfPanel(RtFpanelPredloha, "PredlohaRtf")

        ' OdstranItem is called once for each listed enumDruhNepritomnosti value, including Nie
        ' and Default. This runs only after the combo was bound in InitProperties.
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.Nie)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.DovolenkaNeplatnePolovicna)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.SluzobnaCestaPN)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.PN_Nemocenske_Dlho_ako_3_8_dni)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.DovolenkaRocnaDovoleny)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.PN_NAhradyDoLimitu)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.DovolenkaRocnaNedeliteľná)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.NeplatnePolovicneNemocenske)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.PN_DovolenkaTatoPolovicna)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.NahradneVolnoKudaMimoPN)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.NahradneVoľnoZManzelstva)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.ocrDovolenkaRocnaHodinova)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.NahradneVoľnoSÚkonomVS_NVS_S)

        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.NV_DO_MAX_1_5_hod)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.NahradneVolnoDoMax_3_hod)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.NahradneVoľnoDost_4_Po_MIN_5smer)

        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.NahradneVoľnoDo_Min_2hod_KratkodobeUvolnenieJednotlivé_eSvaloDoMAX_1_5_hod)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.NahrVolnoKratkodobUvoln_eSvaloAleboKrUvolnenie)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.OCR_eSvaloAleboKratkodobeUvolnenie_A_do_max_1_5)

        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.NahrVolnoKratkodobUvoln_eSvaloAleboKrUvolnenie_Min_3Vycistit)

        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.ZamestnanecAleboRodic_LenZaPlatOdmena)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.MaterskaPrvaPomoc)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.RehabilitacnyPobyt)
        BImageComboBoxEditDruhNepritomnosti.OdstranItem(enumDruhNepritomnosti.Default)
    End Sub

End Class
