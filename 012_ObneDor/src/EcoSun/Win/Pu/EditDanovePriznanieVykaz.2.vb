' Builds the editing form for a tDanovePriznanieVykaz record by tying each designer control to a
' property of the edited object. The parameterized constructor runs InitProperties, which binds
' the header fields and then calls the per-page routines in order (page 1, then 2, 3, 4 and
' onward). Each page routine binds its controls by property name and sets a display format for the
' numeric ones. After the bindings, the refund check boxes are set by hand from the object's
' state, and InitPanels runs last. EditObjectDP is the typed view of the base form's EditObject,
' which every routine reads from.
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Controls
Imports Fw = ObneDor.Fw

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz
    Inherits Fw.Win._frmEditDetail

    Dim napocet As Boolean = False

#Region "Interface"

    ''' <summary>
    ''' Gives the base form's EditObject as tDanovePriznanieVykaz. It is used inside NameOf so the
    ''' binding names follow the property names, and it is also read and written directly when the
    ''' dates get their defaults.
    ''' </summary>
    Public ReadOnly Property EditObjectDP As tDanovePriznanieVykaz
        Get
            ' Returns the base object without a CType, so the conversion happens implicitly. If
            ' EditObject holds another type, the failure appears when the property is read, not
            ' when the form is built.
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Only creates the controls. InitProperties is not called, so no field is bound and no default
    ''' is filled in.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Used to open the form on a real record. EDP goes to the base form, which sets up EditObject
    ''' before any binding reads it.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Must come after InitializeComponent because every bind call refers to controls created
        ' there. It also needs EditObject from MyBase.New.
        InitProperties()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Runs all the bindings first, then copies the refund state into its check boxes, then
    ''' arranges the panels. Changing this order lets InitPanels see controls that are not yet set.
    ''' </summary>
    Private Sub InitProperties()
        ' Set before any Bind call, so the error provider is already off while the bindings are
        ' created.
        ErrorProviderDisabled = True
        ' NameOf(EditObjectDP.Popis) turns into the string "Popis" at compile time. The property
        ' is not read here, and renaming it in the data class keeps this binding in step.
        BindXpoTextEdit(BTextEditPopis, NameOf(EditObjectDP.Popis))
        BindXpoTextEdit(ButtonEditCestaNaUlozenieXML, NameOf(EditObjectDP.CestaNaUlozenieXML))

        ' The page routines share nothing with each other except EditObjectDP. DPPOstrana01 is the
        ' only one of them that writes to the object (it fills the default dates).
        DPPOstrana01()
        DPPOstrana02()
        DPPOstrana03()
        DPPOstrana04()
        DPPOstrana05()
        DPPOstrana06()
        DPPOstrana07()
        DPPOstrana08()
        DPPOstrana09()
        DPPOstrana10()
        DPPOstrana11()
        DPPOstrana12()
        DPPOstrana13()
        DPPOstrana14()
        DPPOstrana15()
        DPPOstrana16()

        ' These three check boxes are not bound, so their state is derived here and they stay
        ' mutually consistent. If VratitPreplatok is false, all three are cleared. If it is true,
        ' exactly one of the two payment boxes is ticked.
        If CType(EditObject, tDanovePriznanieVykaz).VratitPreplatok Then
            BChs13ziadamPreplatok.Checked = True
            ' Only Poštovou_poukážkou selects the postal-order box. Every other value of
            ' S13sposobPlatby ticks the account box instead.
            If CType(EditObject, tDanovePriznanieVykaz).S13sposobPlatby = eDppoSposobPlatby.Poštovou_poukážkou Then
                BChs13ziadamPoukazkou.Checked = True
                BChs13ziadamUcet.Checked = False
            Else
                BChs13ziadamPoukazkou.Checked = False
                BChs13ziadamUcet.Checked = True
            End If
        Else
            BChs13ziadamPreplatok.Checked = False
            BChs13ziadamPoukazkou.Checked = False
            BChs13ziadamUcet.Checked = False
        End If

        ' Called last so that panel setup sees the final bound values and the refund check boxes.
        InitPanels()
    End Sub

#Region "DPPOstrana01"

    ''' <summary>
    ''' Binds the period dates and page 1 identification fields. It fills in missing period dates
    ''' from the application's year.
    ''' </summary>
    Private Sub DPPOstrana01()
        BindXpoDateEdit(BDateEditDatumDpOd, NameOf(EditObjectDP.DatumPriznaniaOd))
        BindXpoDateEdit(BDateEditDatumDpDo, NameOf(EditObjectDP.DatumPriznaniaDo))

        ' AplikaciaData.Rok is used as a string and inserted into a date text below. For example,
        ' "2023" produces "01.01.2023" and "31.12.2023".
        Dim rok As String = AplikaciaData.Rok

        ' Runs after the date binding. A date that is already set is kept, and only a value
        ' reported as empty is replaced.
        If EditObjectDP.DatumPriznaniaOd.IsEmpty Then
            ' CType from String to Date parses with the current culture. The result therefore
            ' depends on that culture accepting day.month.year order, and a text it cannot parse
            ' throws an InvalidCastException.
            EditObjectDP.DatumPriznaniaOd = CType("01.01." & rok, Date)
        End If

        If EditObjectDP.DatumPriznaniaDo.IsEmpty Then
            ' Uses the same parsing as the start date, so the default period covers the whole year
            ' in Rok.
            EditObjectDP.DatumPriznaniaDo = CType("31.12." & rok, Date)
        End If

        BindXpoTextEdit(BTextEditB01DIC, NameOf(EditObjectDP.S01r01DIC))
        BindXpoTextEdit(BTextEdit02ico, NameOf(EditObjectDP.S01r02ICO))
        BindXpoTextEdit(BTextEdit03forma1, NameOf(EditObjectDP.S01r03PravnaForma1))
        BindXpoTextEdit(BTextEdit03forma2, NameOf(EditObjectDP.S01r03PravnaForma2))
        BindXpoTextEdit(BTextEdit04sknace, NameOf(EditObjectDP.S01r04SkNaceStr))
        BindXpoTextEdit(BTs01r04cinnost, NameOf(EditObjectDP.S01r04HlavnaCinnost))
        BindXpoTextEdit(BTs01r05obchodneMeno, NameOf(EditObjectDP.S01r05ObchodneMeno))
        BindXpoTextEdit(BTs01r06ulica, NameOf(EditObjectDP.S01r06UlicaDanovnika))
        BindXpoTextEdit(BTs01R07supis, NameOf(EditObjectDP.S01r07SupisneCislo))
        BindXpoTextEdit(BTs01R08psc, NameOf(EditObjectDP.S01r08psc))
        BindXpoTextEdit(BTs01r09obec, NameOf(EditObjectDP.S01r09obecDanovnika))
        BindXpoTextEdit(BTs01r10stat, NameOf(EditObjectDP.S01r10stat))
        BindXpoTextEdit(BTs01r11telefon, NameOf(EditObjectDP.S01r11telefon))
        BindXpoTextEdit(BTs01r12email, NameOf(EditObjectDP.S01r12email))
        BindXpoCheckEdit(BChs01_uplatnujemPar17, NameOf(EditObjectDP.S01_uplatnujemPar17))
        BindXpoCheckEdit(BChs01_ukoncujemPar17, NameOf(EditObjectDP.S01_ukoncujemUplatPar17))
        BindXpoCheckEdit(BChs01_obmedzenie, NameOf(EditObjectDP.S01_obmedzenie))
        BindXpoCheckEdit(BChs01_zapocitanieLicencie, NameOf(EditObjectDP.S01_zapocitaniePar46))
        BindXpoCheckEdit(BChs01_prepojenie, NameOf(EditObjectDP.S01_prepojenie))
        BindXpoCheckEdit(BChs01_somPlatitel, NameOf(EditObjectDP.S01_somPlatitel))
        BindXpoCheckEdit(BChs01_polLicencie, NameOf(EditObjectDP.S01_polLicencie))
        BindXpoCheckEdit(BChs01_uplatOslobodenia, NameOf(EditObjectDP.S01_uplatOslobodenie))
        BindXpoCheckEdit(BChs01_obrat500tis, NameOf(EditObjectDP.S01_rocnyObrat))
        BindXpoTextEdit(BTs01r13ulica, NameOf(EditObjectDP.S01r13UlicaPrevadzky))
        BindXpoTextEdit(BTs01R14supis, NameOf(EditObjectDP.S01r14supisneCislo))
        BindXpoTextEdit(BTs01r15psc, NameOf(EditObjectDP.S01r15psc))
        BindXpoTextEdit(BTs01R16obec, NameOf(EditObjectDP.S01r16obec))

        ' A plain text edit bound to a count. The "###0.00" format shows two decimals with no
        ' grouping, unlike the amount fields on the later pages.
        BindXpoTextEdit(BCs01R17pocet, NameOf(EditObjectDP.S01r17pocetPrevadzkarni))
        BCs01R17pocet.SetFormat("###0.00")
    End Sub

#End Region 'DPPOstrana01

#Region "DPPOstrana02"

    ''' <summary>
    ''' Binds page 2. Each amount control is bound first and then given the shared two-decimal
    ''' format.
    ''' </summary>
    Private Sub DPPOstrana02()
        ' The tax number field on each page binds the same S01r01DIC property as page 1, so
        ' changing it on one page changes the value the others show.
        BindXpoTextEdit(BTs02dic, NameOf(EditObjectDP.S01r01DIC))
        BindXpoTextEdit(BCS02r100, NameOf(EditObjectDP.S02r100))
        ' All amount fields on pages 2 to 4 use this same pattern, except the few rows set
        ' otherwise in page 3. Changing the look of the amounts means editing each SetFormat call.
        BCS02r100.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r110, NameOf(EditObjectDP.S02r110))
        BCs02r110.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r130, NameOf(EditObjectDP.S02r130))
        BCs02r130.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r140, NameOf(EditObjectDP.S02r140))
        BCs02r140.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r150, NameOf(EditObjectDP.S02r150))
        BCs02r150.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r170, NameOf(EditObjectDP.S02r170))
        BCs02r170.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r180, NameOf(EditObjectDP.S02r180))
        BCs02r180.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r200, NameOf(EditObjectDP.S02r200))
        BCs02r200.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r210, NameOf(EditObjectDP.S02r210))
        BCs02r210.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r220, NameOf(EditObjectDP.S02r220))
        BCs02r220.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r230, NameOf(EditObjectDP.S02r230))
        BCs02r230.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r240, NameOf(EditObjectDP.S02r240))
        BCs02r240.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r250, NameOf(EditObjectDP.S02r250))
        BCs02r250.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r260, NameOf(EditObjectDP.S02r260))
        BCs02r260.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r270, NameOf(EditObjectDP.S02r270))
        BCs02r270.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r280, NameOf(EditObjectDP.S02r280))
        BCs02r280.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r290, NameOf(EditObjectDP.S02r290))
        BCs02r290.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r300, NameOf(EditObjectDP.S02r300))
        BCs02r300.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r301, NameOf(EditObjectDP.S02r301))
        BCs02r301.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r302, NameOf(EditObjectDP.S02r302))
        BCs02r302.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r303, NameOf(EditObjectDP.S02r303))
        BCs02r303.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r304, NameOf(EditObjectDP.S02r304))
        BCs02r304.SetFormat("## ### ### ##0.00")
    End Sub

#End Region 'DPPOstrana02

#Region "DPPOstrana03"

    ''' <summary>
    ''' Binds page 3 in the same bind-then-format way as page 2. Two rows use whole-number formats
    ''' instead of the two-decimal amount format.
    ''' </summary>
    Private Sub DPPOstrana03()
        BindXpoTextEdit(BTs03dic, NameOf(EditObjectDP.S01r01DIC))
        BindXpoTextEdit(BCs03r305, NameOf(EditObjectDP.S03r305))
        BCs03r305.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r306, NameOf(EditObjectDP.S03r306))
        BCs03r306.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r307, NameOf(EditObjectDP.S03r307))
        BCs03r307.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r308, NameOf(EditObjectDP.S03r308))
        BCs03r308.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r310, NameOf(EditObjectDP.S03r310))
        BCs03r310.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r320, NameOf(EditObjectDP.S03r320))
        BCs03r320.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r330, NameOf(EditObjectDP.S03r330))
        BCs03r330.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r400, NameOf(EditObjectDP.S03r400))
        BCs03r400.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r410, NameOf(EditObjectDP.S03r410))
        BCs03r410.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r500, NameOf(EditObjectDP.S03r500))
        BCs03r500.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r501, NameOf(EditObjectDP.S03r501))
        BCs03r501.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r510, NameOf(EditObjectDP.S03r510))
        BCs03r510.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r550, NameOf(EditObjectDP.S03r550))
        ' Row 550 is shown with "#0": no decimals and no grouping. For example, 12 shows as "12".
        BCs03r550.SetFormat("#0")
        BindXpoTextEdit(BCs03r560, NameOf(EditObjectDP.S03r560))
        BCs03r560.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r600, NameOf(EditObjectDP.S03r600))
        BCs03r600.SetFormat("## ### ### ##0.00")
        ' Row 610 has two controls, a text description bound to S03r610ulavaNaDani and the amount
        ' bound to S03r610 just below.
        BindXpoTextEdit(BTs03r610text, NameOf(EditObjectDP.S03r610ulavaNaDani))
        BindXpoTextEdit(BCs03r610, NameOf(EditObjectDP.S03r610))
        BCs03r610.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r700, NameOf(EditObjectDP.S03r700))
        BCs03r700.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r710, NameOf(EditObjectDP.S03r710))
        BCs03r710.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r800, NameOf(EditObjectDP.S03r800))
        BCs03r800.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r900, NameOf(EditObjectDP.S03r900))
        ' Row 900 is shown as a whole number with a grouped thousands part, for example 1250 as "1
        ' 250" (assuming the space in the format is shown as written).
        BCs03r900.SetFormat("# ##0")
        BindXpoTextEdit(BCs03r910, NameOf(EditObjectDP.S03r910))
        BCs03r910.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r920, NameOf(EditObjectDP.S03r920))
        BCs03r920.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r1000, NameOf(EditObjectDP.S03r1000))
        BCs03r1000.SetFormat("## ### ### ##0.00")
    End Sub

#End Region 'DPPOstrana03

#Region "DPPOstrana04"

    ''' <summary>
    ''' Binds page 4. These are amount rows in the same two-decimal format, plus one date field
    ''' bound between rows 1110 and 1120.
    ''' </summary>
    Private Sub DPPOstrana04()
        BindXpoTextEdit(BTs04DIC, NameOf(EditObjectDP.S01r01DIC))

        BindXpoTextEdit(BCs04r1010, NameOf(EditObjectDP.S04r1010))
        BCs04r1010.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1020, NameOf(EditObjectDP.S04r1020))
        BCs04r1020.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1030, NameOf(EditObjectDP.S04r1030))
        BCs04r1030.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1040, NameOf(EditObjectDP.S04r1040))
        BCs04r1040.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1050, NameOf(EditObjectDP.S04r1050))
        BCs04r1050.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1060, NameOf(EditObjectDP.S04r1060))
        BCs04r1060.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1061, NameOf(EditObjectDP.S04r1061))
        BCs04r1061.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1062, NameOf(EditObjectDP.S04r1062))
        BCs04r1062.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1070, NameOf(EditObjectDP.S04r1070))
        BCs04r1070.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1080, NameOf(EditObjectDP.S04r1080))
        BCs04r1080.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1090, NameOf(EditObjectDP.S04r1090))
        BCs04r1090.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs04r1100, NameOf(EditObjectDP.S04r1100))
        BCs04r1100.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1101, NameOf(EditObjectDP.S04r1101))
        BCs04r1101.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs04r1110, NameOf(EditObjectDP.S04r1110))
        BCs04r1110.SetFormat("## ### ### ##0.00")
        ' The only date control on page 4. Unlike the period dates, it gets no default value, so
        ' an empty S04ddpDatum stays empty.
        BindXpoDateEdit(BDs04ddpDatum, NameOf(EditObjectDP.S04ddpDatum))

        BindXpoTextEdit(BCs04r1120, NameOf(EditObjectDP.S04r1120))
        BCs04r1120.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1130, NameOf(EditObjectDP.S04r1130))
        BCs04r1130.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1140, NameOf(EditObjectDP.S04r1140))
        BCs04r1140.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1150, NameOf(EditObjectDP.S04r1150))
        BCs04r1150.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1160, NameOf(EditObjectDP.S04r1160))
        BCs04r1160.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1170, NameOf(EditObjectDP.S04r1170))
        BCs04r1170.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1180, NameOf(EditObjectDP.S04r1180))
        BCs04r1180.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1190, NameOf(EditObjectDP.S04r1190))
        BCs04r1190.SetFormat("## ### ### ##0.00")
    End Sub

#End Region 'DPPOstrana04


#End Region 'Properties

End Class
End Namespace
