' Partial edit form for one tax return record (tDanovePriznanieVykazJU), built on the framework's
' detail-edit base form. The constructor that takes EditDetailParametre creates the controls and
' then calls InitProperties. InitProperties binds each editor to a property of the edited object,
' naming the property as a string. It then calls the page routines DPFOBstrana01 to DPFOBstrana18
' and DPFOBlabely in order, ticks the refund and return-kind check boxes in code from enum values,
' and calls InitPanels last. The designer-only constructor skips all of this, so a form built that
' way shows no data.
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail


#Region "EditObject"
    ''' <summary>
    ''' Typed view of the base EditObject. CType throws InvalidCastException if the edited object is
    ''' of another type, and every binding and check-box step in InitProperties reads through this
    ''' property.
    ''' </summary>
    Public ReadOnly Property EditObjectDP() As tDanovePriznanieVykazJU
        Get
            Return CType(EditObject, tDanovePriznanieVykazJU)
        End Get
    End Property
#End Region

#Region "Neviditelné komponenty formulara"

#End Region

#Region "Constructors"
    ''' <summary>
    ''' Used by the designer only. It runs InitializeComponent but not InitProperties, so no control
    ''' is bound and the check boxes keep their designer state.
    ''' </summary>
    Public Sub New()
        ' Kôli DESIGNER
        MyBase.New()

        'Volá Designer
        InitializeComponent()


    End Sub
    ''' <summary>
    ''' Runtime constructor. InitializeComponent must run before InitProperties, because
    ''' InitProperties uses the controls that InitializeComponent creates. InitProperties also reads
    ''' EditObjectDP, so the edited object must already be reachable once MyBase.New(EDP) has
    ''' returned.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        ' Kôli DESIGNER
        MyBase.New(EDP)

        'Volá Designer
        InitializeComponent()

        'Inicializácia properties
        InitProperties()

    End Sub
#End Region
#Region "DataBinding"
    ''' <summary>
    ''' Inicializácia vlastností (DataBind, PopupFormats,...)
    ''' </summary>
    ''' <remarks>Volá sa z Constructora</remarks>
    Private Sub InitProperties()
        ' Set before any binding call, so the flag is already in effect while all the bindings
        ' below are created.
        ErrorProviderDisabled = True

        ' DirectCast compiles only because the control's declared type can convert to TextEdit,
        ' and it throws if the runtime control does not inherit TextEdit. The property name is a
        ' plain string, so a misspelt name is not caught at compile time.
        BindXpoTextEdit(directcast( BTextEditPopis, DevExpress.XtraEditors.TextEdit), "Popis")
        BindXpoTextEdit(directcast(ButtonEditCestaNaUlozenieXML, DevExpress.XtraEditors.TextEdit),   "CestaNaUlozenieXML")


        ' Each call binds the controls of one page of the return. The pages are bound in sequence
        ' before the check-box states below are set.
        DPFOBstrana01()
        DPFOBstrana02()
        DPFOBstrana03()
        DPFOBstrana04()
        DPFOBstrana05()
        DPFOBstrana06()
        DPFOBstrana07()
        DPFOBstrana08()
        DPFOBstrana09()
        DPFOBstrana10()
        DPFOBstrana11()
        DPFOBstrana12()
        DPFOBstrana13()
        DPFOBstrana14()
        DPFOBstrana15()
        DPFOBstrana16()
        DPFOBstrana17()
        DPFOBstrana18()

        ' Runs after all the page bindings.
        DPFOBlabely()


        ' The refund check boxes are set here rather than bound. The payment-method boxes are
        ' mirrored only when S13VratitPreplatok is True. For example, S13VratitPreplatok True with
        ' S13sposobPlatby = Na_účet leaves only BChs13ziadamUcet ticked among the three method
        ' boxes.
        If EditObjectDP.S13VratitPreplatok = True Then
            BChs13ziadamPreplatok.Checked = true

            If EditObjectDP.S13sposobPlatby = eDpfoSposobPlatby.Poštovou_poukážkou then
                BChs13ziadamPoukazkou.Checked = true
                BChs13ziadamUcet.Checked = False
                BCs13ZiadamUcetZahranicny.Checked = False


            ElseIf EditObjectDP.S13sposobPlatby = eDpfoSposobPlatby.Na_účet then
                BChs13ziadamPoukazkou.Checked = False
                BChs13ziadamUcet.Checked = True
                BCs13ZiadamUcetZahranicny.Checked = False


            ElseIf EditObjectDP.S13sposobPlatby = eDpfoSposobPlatby.Na_účet_v_zahranici Then
                BChs13ziadamPoukazkou.Checked = False
                BChs13ziadamUcet.Checked = False
                BCs13ZiadamUcetZahranicny.Checked = True

            Else
                BChs13ziadamPoukazkou.Checked = False
                BChs13ziadamUcet.Checked = False
                BCs13ZiadamUcetZahranicny.Checked = False
            End If

        Else
            BChs13ziadamPreplatok.Checked = False

            BChs13ziadamPoukazkou.Checked = False
            BChs13ziadamUcet.Checked = False
            BCs13ZiadamUcetZahranicny.Checked = False

        End If

        ' Same one-of-three pattern for the kind of return: each handled eDpfoDruhPriznania member
        ' ticks exactly one box, and any other value ticks none.
        If EditObjectDP.DruhDanovehoPriznania = eDpfoDruhPriznania.Daňové_priznanie Then

            BCheckEditDruhDP1.Checked = True
            BCheckEditDruhDPopr.Checked = False
            BCheckEditDruhDPdod.Checked = False

        ElseIf EditObjectDP.DruhDanovehoPriznania = eDpfoDruhPriznania.Opravné_daňové_priznanie Then

            BCheckEditDruhDP1.Checked = False
            BCheckEditDruhDPopr.Checked = True
            BCheckEditDruhDPdod.Checked = False

        ElseIf EditObjectDP.DruhDanovehoPriznania = eDpfoDruhPriznania.Dodatočné_daňové_priznanie Then

            BCheckEditDruhDP1.Checked = False
            BCheckEditDruhDPopr.Checked = False
            BCheckEditDruhDPdod.Checked = True

        Else
            BCheckEditDruhDP1.Checked = FALSE
            BCheckEditDruhDPopr.Checked = FALSE
            BCheckEditDruhDPdod.Checked = FALSE

        End If


        ' Called last, after every binding and check-box state has been set.
        InitPanels()
    End Sub


    Private Sub DPFOBstrana01()
        ' The CType throws InvalidCastException if AplikaciaData is not an AplikaciaDataSelnerix.
        Dim rok As String = CType(AplikaciaData, AplikaciaDataSelnerix).Rok()

        ' Page 1 holds the header (year and date of the supplementary return) and the taxpayer's
        ' identity and address fields.
        BindXpoTextEdit(    directcast( BTextEditRokPriznania, DevExpress.XtraEditors.TextEdit),    "RokPriznania"         )
        BindXpoDateEdit(    BDateEditDatumPriznaniaDodat,       "DatumPriznaniaDodat"   )
        BindXpoTextEdit(    BTextEditS01R01DIC,                 "S01r01DIC"    )
        BindXpoDateEdit(     BDateEditS01r02datumNarodenia,  "S01r02datumNarodenia")
        BindXpoTextEdit(    BTextEditS01R03SkNaceStr,           "S01r03SkNaceStr")
        BindXpoTextEdit(    BTs01r03HlavnaCinnost,      "S01r03HlavnaCinnost"  )
        BindXpoTextEdit(    BTs01r04priezvisko      ,   "S01r04Priezvisko" )
        BindXpoTextEdit(    BTs01r05Meno            ,   "S01r05Meno"    )

        BindXpoTextEdit(    BTs01r06TitulPred,          "S01r06Titul"   )
        BindXpoTextEdit(    BTs01r06TitulZa,            "s01r06TitulZa" )

        BindXpoTextEdit(    BTs01r07ulica           , "S01r07Ulica"     )
        BindXpoTextEdit(    BTs01R08supisneCislo    , "S01r08SupisneCislo")
        BindXpoTextEdit(    BTs01R09psc             , "S01r09psc"       )
        BindXpoTextEdit(    BTs01r10obecDanovnika     , "S01r10obecDanovnika"   )
        BindXpoTextEdit(    BTs01r11stat,               "S01r11stat"   )
        ' Together with the from/to dates and the TIN below, this check box makes up the
        ' non-resident block of page 1.
        BindXpoCheckEdit(   BChs01_nerezident,          "S01_nerezident")
        BindXpoDateEdit(    BT_s01_r12_od ,          "S01_r12_od")

        BindXpoDateEdit(    BT_s01_r12_do ,          "S01_r12_do")
        BindXpoTextEdit(    BD_s01_r12_tin          , "S01_r12_tin"     )

        ' The check box and the address rows 14 to 17 after it form the second address block.
        BindXpoCheckEdit(   BChs01_prepojenie,          "S01_prepojenie")
        BindXpoTextEdit(    BTs01r14ulica           , "S01r14Ulica"     )
        BindXpoTextEdit(    BTs01r15supisneCislo    , "S01r15SupisneCislo")
        BindXpoTextEdit(    BTs01r16psc             , "S01r16psc"       )
        BindXpoTextEdit(    BTs01r17obec            , "S01r17obec"      )

        ' Rows 18 to 26 bind a second person's name, titles, birth number (split into two fields,
        ' before and after the separator) and address.
        BindXpoTextEdit(    BTs01r18priezvisko      , "S01r18Priezvisko")
        BindXpoTextEdit(    BTs01r19meno            , "S01r19Meno"      )

        BindXpoTextEdit(    BTs01r20titulPred         , "S01r20Titul"         )
        BindXpoTextEdit(    BTs01r20titulZa         ,   "s01r20TitulZa"     )

        BindXpoTextEdit(    BTs01r21rodneCislo      , "S01r21rodneCislo")
        BindXpoTextEdit(    BTs01r21rodneCisloZa    , "s01r21rodneCisloZa")

        BindXpoTextEdit(    BTs01r22ulica           , "S01r22Ulica"     )
        BindXpoTextEdit(    BTs01R23supisneCislo    , "S01r23SupisneCislo")
        BindXpoTextEdit(    BTs01r24psc             , "S01r24psc"       )
        BindXpoTextEdit(    BTs01R25obec                , "S01r25obec"    )
        BindXpoTextEdit(    BTs01r26stat                , "S01r26stat"    )
        ' These controls carry an s02 prefix, yet they are bound to the page-1 contact properties
        ' S01r27telefon and S01r28email.
        BindXpoTextEdit(    BTs02r27telefon         ,"S01r27telefon" )
        BindXpoTextEdit(    BTs02r28email,              "S01r28email"     )

    End Sub

    Private Sub DPFOBstrana02()

        ' Bound to the same S01r01DIC property as BTextEditS01R01DIC on page 1, so two controls
        ' edit one value.
        BindXpoTextEdit(    BTs02dic,                       "S01r01DIC"     )

        BindXpoCheckEdit(   BCs02r29poberalDochodok  ,      "S02r29poberalDochodok")
        BindXpoTextEdit(    BCs02r30sumaDochodku,           "S02r30sumaDochodku"     )
        ' The display format is applied after binding, on the same control that was just bound.
        BCs02r30sumaDochodku.setFormat("## ### ### ##0.00")
        BindXpoTextEdit(    BTs02r31manzelMeno,             "S02r31manzelMeno"     )
        BindXpoTextEdit(    BTs02r31manzelRC,               "S02r31manzelRC"     )

        BindXpoTextEdit(    BTs02r31manzelRCza,                 "s02r31manzelRCza"     )

        ' The check box, the income amount and the month count that follow make up row 32 of page
        ' 2.
        BindXpoCheckEdit(   BCs02r32manzelUplatnujem ,      "S02r32manzelUplatnujem")
        BindXpoTextEdit(    BCs02r32manzelPrijmy,           "S02r32manzelPrijmy"     )
        BCs02r32manzelPrijmy.setFormat("## ### ### ##0.00")
        BindXpoTextEdit(    BCs02r32manzelMesiace,          "S02r32manzelMesiace"     )
        ' "#0" formats the month count as a whole number with no decimal part.
        BCs02r32manzelMesiace.setFormat("#0")

        ' prvé dieťa
        BindXpoTextEdit(    BTs02r33_1meno,                 "S02r33_1meno"     )
        ' The birth number is split into a part before the separator (RcPred) and a part after it
        ' (RcZa), each bound to its own property.
        BindXpoTextEdit(    BTs02r33_1RcPred,               "S02r33_1RcPred"     )

        BindXpoTextEdit(    BTs02r33_1RcZa,                 "S02r33_1RcZa"     )

        ' The Rok flag marks the whole year. The twelve flags after it, R01 to R12, mark single
        ' months.
        BindXpoCheckEdit(   BCs02r33_1rok,                   "S02r33_1Rok")

        BindXpoCheckEdit(   BCs02r33_1R01,                  "S02r33_1R01")
        BindXpoCheckEdit(   BCs02r33_1r02,                  "S02r33_1R02")
        BindXpoCheckEdit(   BCs02r33_1r03,                  "S02r33_1R03")
        BindXpoCheckEdit(   BCs02r33_1r04,                  "S02r33_1R04")
        BindXpoCheckEdit(   BCs02r33_1r05,                  "S02r33_1R05")
        BindXpoCheckEdit(   BCs02r33_1r06,                  "S02r33_1R06")
        BindXpoCheckEdit(   BCs02r33_1r07,                  "S02r33_1R07")
        BindXpoCheckEdit(   BCs02r33_1r08,                  "S02r33_1R08")
        BindXpoCheckEdit(   BCs02r33_1r09,                  "S02r33_1R09")
        BindXpoCheckEdit(   BCs02r33_1r10,                  "S02r33_1R10")
        BindXpoCheckEdit(   BCs02r33_1r11,                  "S02r33_1R11")
        BindXpoCheckEdit(   BCs02r33_1r12,                  "S02r33_1R12")

        ' druhé dieťa
        BindXpoTextEdit(    BTs02r33_2meno,                 "S02r33_2meno")
        BindXpoTextEdit(    BTs02r33_2RcPred,               "S02r33_2RcPred")

        BindXpoTextEdit(    BTs02r33_2RcZa,                 "S02r33_2RcZa")

        BindXpoCheckEdit(   BCs02r33_2rok,                   "S02r33_2Rok")
        BindXpoCheckEdit(   BCs02r33_2R01,                  "S02r33_2R01")
        BindXpoCheckEdit(   BCs02r33_2r02,                  "S02r33_2R02")
        BindXpoCheckEdit(   BCs02r33_2r03,                  "S02r33_2R03")
        BindXpoCheckEdit(   BCs02r33_2r04,                  "S02r33_2R04")
        BindXpoCheckEdit(   BCs02r33_2r05,                  "S02r33_2R05")
        BindXpoCheckEdit(   BCs02r33_2r06,                  "S02r33_2R06")
        BindXpoCheckEdit(   BCs02r33_2r07,                  "S02r33_2R07")
        BindXpoCheckEdit(   BCs02r33_2r08,                  "S02r33_2R08")
        BindXpoCheckEdit(   BCs02r33_2r09,                  "S02r33_2R09")
        BindXpoCheckEdit(   BCs02r33_2r10,                  "S02r33_2R10")
        BindXpoCheckEdit(   BCs02r33_2r11,                  "S02r33_2R11")
        BindXpoCheckEdit(   BCs02r33_2r12,                  "S02r33_2R12")

        ' tretie dieťa
        BindXpoTextEdit(    BTs02r33_3meno,                 "S02r33_3meno")
        BindXpoTextEdit(    BTs02r33_3RcPred,               "S02r33_3RcPred")

        BindXpoTextEdit(    BTs02r33_3RcZa,                 "S02r33_3RcZa")

        BindXpoCheckEdit(   BCs02r33_3rok,                   "S02r33_3Rok")
        BindXpoCheckEdit(   BCs02r33_3r01,                  "S02r33_3R01")
        BindXpoCheckEdit(   BCs02r33_3r02,                  "S02r33_3R02")
        BindXpoCheckEdit(   BCs02r33_3r03,                  "S02r33_3R03")
        BindXpoCheckEdit(   BCs02r33_3r04,                  "S02r33_3R04")
        BindXpoCheckEdit(   BCs02r33_3r05,                  "S02r33_3R05")
        BindXpoCheckEdit(   BCs02r33_3r06,                  "S02r33_3R06")
        BindXpoCheckEdit(   BCs02r33_3r07,                  "S02r33_3R07")
        BindXpoCheckEdit(   BCs02r33_3r08,                  "S02r33_3R08")
        BindXpoCheckEdit(   BCs02r33_3r09,                  "S02r33_3R09")
        BindXpoCheckEdit(   BCs02r33_3r10,                  "S02r33_3R10")
        BindXpoCheckEdit(   BCs02r33_3r11,                  "S02r33_3R11")
        BindXpoCheckEdit(   BCs02r33_3r12,                  "S02r33_3R12")

        ' štvrté dieťa
        BindXpoTextEdit(    BTs02r33_4meno,                 "S02r33_4meno")
        BindXpoTextEdit(    BTs02r33_4RcPred,               "S02r33_4RcPred")

        BindXpoTextEdit(    BTs02r33_4RcZa,                 "S02r33_4RcZa")

        BindXpoCheckEdit(   BCs02r33_4rok,                   "S02r33_4Rok")
        BindXpoCheckEdit(   BCs02r33_4R01,                  "S02r33_4R01")
        BindXpoCheckEdit(   BCs02r33_4r02,                  "S02r33_4R02")
        BindXpoCheckEdit(   BCs02r33_4r03,                  "S02r33_4R03")
        BindXpoCheckEdit(   BCs02r33_4r04,                  "S02r33_4R04")
        BindXpoCheckEdit(   BCs02r33_4r05,                  "S02r33_4R05")
        BindXpoCheckEdit(   BCs02r33_4r06,                  "S02r33_4R06")
        BindXpoCheckEdit(   BCs02r33_4r07,                  "S02r33_4R07")
        BindXpoCheckEdit(   BCs02r33_4r08,                  "S02r33_4R08")
        BindXpoCheckEdit(   BCs02r33_4r09,                  "S02r33_4R09")
        BindXpoCheckEdit(   BCs02r33_4r10,                  "S02r33_4R10")
        BindXpoCheckEdit(   BCs02r33_4r11,                  "S02r33_4R11")
        BindXpoCheckEdit(   BCs02r33_4r12,                  "S02r33_4R12")

        ' These two row-33 flags sit outside the four per-child blocks.
        BindXpoCheckEdit(   BCs02r33_a ,                      "S02r33_a")
        BindXpoCheckEdit(   BCs02r33_uplatnujem ,                      "S02r33_uplatnujem")

        ' 34 ak partner vyhyhlasuje, že poberal výsluhový dôchodok a nemá žiadne daňové priznanie v SR alebo že manžel vyhlasuje, že nebol manželkou zamestnaný, uvedie sa nasledovný riadok
        BindXpoTextEdit(    BTs02r34meno,                 "S02r34meno")
        ' Row 34 repeats the child layout: a name, a birth number split into two parts, a
        ' whole-year flag and twelve monthly flags.
        BindXpoTextEdit(    BTs02r34RcPred,               "S02r34RcPred")

        BindXpoTextEdit(    BTs02r34RcZa,                 "S02r34RcZa")

        BindXpoCheckEdit(   BCs02r34Rok,                   "S02r34Rok")


        BindXpoCheckEdit(   BCs02r34r01,    "S02r34R01")
        BindXpoCheckEdit(   BCs02r34r02,    "S02r34R02")
        BindXpoCheckEdit(   BCs02r34r03,    "S02r34R03")
        BindXpoCheckEdit(   BCs02r34r04,    "S02r34R04")
        BindXpoCheckEdit(   BCs02r34r05,    "S02r34R05")
        BindXpoCheckEdit(   BCs02r34r06,    "S02r34R06")
        BindXpoCheckEdit(   BCs02r34r07,    "S02r34R07")
        BindXpoCheckEdit(   BCs02r34r08,    "S02r34R08")
        BindXpoCheckEdit(   BCs02r34r09,    "S02r34R09")
        BindXpoCheckEdit(   BCs02r34r10,    "S02r34R10")
        BindXpoCheckEdit(   BCs02r34r11,    "S02r34R11")
        BindXpoCheckEdit(   BCs02r34r12,    "S02r34R12")
        ' The three flags after the monthly flags belong to row 34. S02r34zakladDane is a check
        ' box, while S02r34aZakladDane on the next control is a separate amount with its own
        ' display format.
        BindXpoCheckEdit(   BCs02r34podalaDP,               "S02r34podalaDP")
        BindXpoCheckEdit(   BCs02r34rocneZuctovanie,        "S02r34rocneZuctovanie")
        BindXpoCheckEdit(   BCs02r34zakladDane,             "S02r34zakladDane")
        BindXpoTextEdit(    BCs02r34azakladDane,            "S02r34aZakladDane")
        BCs02r34azakladDane.setFormat("## ### ### ##0.00")
    End Sub

#End Region


End Class
End Namespace
