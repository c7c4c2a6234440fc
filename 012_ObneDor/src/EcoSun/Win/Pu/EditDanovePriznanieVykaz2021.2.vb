' Sets up the edit form for a tDanovePriznanieVykaz record. The constructor that takes parameters
' first builds the designer controls, then InitProperties binds them to the edited object by
' property name. InitProperties binds the description and XML path editors, then calls the
' DPPOstrana page routines in numeric order. DPPOstrana01 to DPPOstrana04 bind each page's editors
' and give the numeric ones a display format, and DPPOstrana01 also fills empty period dates from
' the application year. The overpayment checkboxes are not bound; they are set by hand from
' VratitPreplatok and S13sposobPlatby, and InitPanels runs last.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports System.Xml.Serialization

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2021
    Inherits FW.Win._frmEditDetail

#Region "Dpp"
    Dim napocet As Boolean = False

#Region "properties"


    ''' <summary>
    ''' Typed view of EditObject. CType throws InvalidCastException if the base holds an object of
    ''' another type, and gives Nothing when EditObject is Nothing, so any use after that fails.
    ''' </summary>
    ReadOnly Property EditObjectDP As tDanovePriznanieVykaz
        Get
            Return CType(Me.EditObject, tDanovePriznanieVykaz)
        End Get
    End Property

#End Region

#Region "Init"
    ''' <summary>
    ''' Only builds the controls: InitProperties is not called, so no editor is bound and no default
    ''' date is filled in.
    ''' </summary>
    Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The base receives the parameters before InitializeComponent, and InitProperties runs after
    ''' it, because the binding calls need the designer controls to exist already.
    ''' </summary>
    Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    ''' <summary>
    ''' Every binding names its property by string, so a misspelt name shows up only when the form
    ''' runs, not when it compiles.
    ''' </summary>
    Private Sub InitProperties()
        Me.ErrorProviderDisabled = True
        '------------------------------------------------------------------------------
        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoTextEdit(ButtonEditCestaNaUlozenieXML, "CestaNaUlozenieXML")
        ' Pages are bound in order 01 to 16, and several pages bind their DIC editor to the same
        ' S01r01DIC property.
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
        '------------------------------------------------------------------------------
        If CType(Me.EditObject, tDanovePriznanieVykaz).VratitPreplatok Then 'Vrátiť preplatok
            BChs13ziadamPreplatok.Checked = True
            ' Any value other than Poštovou_poukážkou, including the enum default, selects the
            ' account option. For example, VratitPreplatok True with another payment method checks
            ' BChs13ziadamUcet.
            If CType(Me.EditObject, tDanovePriznanieVykaz).S13sposobPlatby = eDppoSposobPlatby.Poštovou_poukážkou Then 'Spôsob platby poukážkou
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

        '------------------------------------------------------------------------------
        InitPanels()
        '------------------------------------------------------------------------------

    End Sub

#End Region

#Region "DPPO"
    Private Sub DPPOstrana01()
        BindXpoDateEdit(BDateEditDatumDpOd, "DatumPriznaniaOd")
        BindXpoDateEdit(BDateEditDatumDpDo, "DatumPriznaniaDo")
        ' Reads the year from the application data, which must be an AplikaciaDataEcosun or the
        ' cast throws.
        Dim rok As String = CType(Me.AplikaciaData, AplikaciaDataEcosun).Rok
        ' Fills only empty dates, so a period already stored on the object is kept. For example,
        ' rok "2021" gives "01.01.2021" and "31.12.2021", assigned as strings to the date
        ' properties.
        If EditObjectDP.DatumPriznaniaOd.IsEmpty Then
            EditObjectDP.DatumPriznaniaOd() = "01.01." & rok
        End If
        If EditObjectDP.DatumPriznaniaDo.IsEmpty Then
            EditObjectDP.DatumPriznaniaDo() = "31.12." & rok
        End If

        ' Header fields of page 1 are plain text bindings with no display format.
        BindXpoTextEdit(BTextEditB01DIC, "S01r01DIC")
        BindXpoTextEdit(BTextEdit02ico, "S01r02ICO")
        BindXpoTextEdit(BTextEdit03forma1, "S01r03PravnaForma1")
        BindXpoTextEdit(BTextEdit03forma2, "S01r03PravnaForma2")
        BindXpoTextEdit(BTextEdit04sknace, "S01r04SkNaceStr")
        BindXpoTextEdit(BTs01r04cinnost, "S01r04HlavnaCinnost")
        BindXpoTextEdit(BTs01r05obchodneMeno, "S01r05ObchodneMeno")
        BindXpoTextEdit(BTs01r06ulica, "S01r06UlicaDanovnika")
        BindXpoTextEdit(BTs01R07supis, "S01r07SupisneCislo")
        BindXpoTextEdit(BTs01R08psc, "S01r08psc")
        BindXpoTextEdit(BTs01r09obec, "S01r09obecDanovnika")
        BindXpoTextEdit(BTs01r10stat, "S01r10stat")
        BindXpoTextEdit(BTs01r11telefon, "S01r11telefon")
        BindXpoTextEdit(BTs01r12email, "S01r12email")
        ' Each checkbox maps one flag on the object; the flags are not tied to each other here.
        BindXpoCheckEdit(BChs01_uplatnujemPar17, "S01_uplatnujemPar17")
        BindXpoCheckEdit(BChs01_ukoncujemPar17, "S01_ukoncujemUplatPar17")
        BindXpoCheckEdit(BChs01_obmedzenie, "S01_obmedzenie")
        BindXpoCheckEdit(BChs01_zapocitanieLicencie, "S01_zapocitaniePar46")
        BindXpoCheckEdit(BChs01_prepojenie, "S01_prepojenie")
        BindXpoCheckEdit(BChs01_somPlatitel, "S01_somPlatitel")
        BindXpoCheckEdit(BChs01_polLicencie, "S01_polLicencie")
        BindXpoCheckEdit(BChs01_uplatOslobodenia, "S01_uplatOslobodenie")
        BindXpoCheckEdit(BChs01_obrat500tis, "S01_rocnyObrat")

        ' Address of the establishment, kept apart from the taxpayer address bound above.
        BindXpoTextEdit(BTs01r13ulica, "S01r13UlicaPrevadzky")
        BindXpoTextEdit(BTs01R14supis, "S01r14supisneCislo")
        BindXpoTextEdit(BTs01r15psc, "S01r15psc")
        BindXpoTextEdit(BTs01R16obec, "S01r16obec")
        BindXpoTextEdit(BCs01R17pocet, "S01r17pocetPrevadzkarni")
        ' The establishment count is displayed with two decimals, like the amounts but without
        ' digit grouping.
        BCs01R17pocet.SetFormat("###0.00")
    End Sub

    Private Sub DPPOstrana02()
        ' Same S01r01DIC property as page 1, so every page header shows the one tax ID.
        BindXpoTextEdit(BTs02dic, "S01r01DIC")

        BindXpoTextEdit(BCS02r100, "S02r100")
        ' Amount rows all use the grouped two-decimal mask, and each editor gets its format right
        ' after its binding call.
        BCS02r100.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r110, "S02r110")
        BCs02r110.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r130, "S02r130")
        BCs02r130.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r140, "S02r140")
        BCs02r140.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r150, "S02r150")
        BCs02r150.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r170, "S02r170")
        BCs02r170.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r180, "S02r180")
        BCs02r180.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r200, "S02r200")
        BCs02r200.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r210, "S02r210")
        BCs02r210.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r220, "S02r220")
        BCs02r220.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r230, "S02r230")
        BCs02r230.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r240, "S02r240")
        BCs02r240.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r250, "S02r250")
        BCs02r250.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs02r260, "S02r260")
        BCs02r260.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r270, "S02r270")
        BCs02r270.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r280, "S02r280")
        BCs02r280.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r290, "S02r290")
        BCs02r290.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs02r300, "S02r300")
        BCs02r300.SetFormat("## ### ### ##0.00")

        ' Rows 301 to 304 are bound as separate amount fields right after row 300.
        BindXpoTextEdit(BCs02r301, "S02r301")
        BCs02r301.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r302, "S02r302")
        BCs02r302.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r303, "S02r303")
        BCs02r303.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs02r304, "S02r304")
        BCs02r304.SetFormat("## ### ### ##0.00")

    End Sub

    Private Sub DPPOstrana03()
        ' Page 3 repeats the DIC binding, then binds rows 305 to 1000.
        BindXpoTextEdit(BTs03dic, "S01r01DIC")
        BindXpoTextEdit(BCs03r305, "S03r305")
        BCs03r305.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r306, "S03r306")
        BCs03r306.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r307, "S03r307")
        BCs03r307.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r308, "S03r308")
        BCs03r308.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r310, "S03r310")
        BCs03r310.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r320, "S03r320")
        BCs03r320.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r330, "S03r330")
        BCs03r330.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r400, "S03r400")
        BCs03r400.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r410, "S03r410")
        BCs03r410.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs03r500, "S03r500")
        BCs03r500.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs03r501, "S03r501")
        BCs03r501.SetFormat("## ### ### ##0.00")

        BindXpoTextEdit(BCs03r510, "S03r510")
        BCs03r510.SetFormat("## ### ### ##0.00")

        ' Row 550 uses "#0", so it is shown as a whole number with no grouping, unlike the amounts
        ' around it.
        BindXpoTextEdit(BCs03r550, "S03r550")
        BCs03r550.SetFormat("#0")
        BindXpoTextEdit(BCs03r560, "S03r560")
        BCs03r560.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r600, "S03r600")
        BCs03r600.SetFormat("## ### ### ##0.00")
        ' Row 610 has two editors: a text field for S03r610ulavaNaDani and an amount field for
        ' S03r610.
        BindXpoTextEdit(BTs03r610text, "S03r610ulavaNaDani")
        BindXpoTextEdit(BCs03r610, "S03r610")
        BCs03r610.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r700, "S03r700")
        BCs03r700.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r710, "S03r710")
        BCs03r710.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r800, "S03r800")
        BCs03r800.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r900, "S03r900")
        ' Row 900 is shown as a grouped whole number without decimals.
        BCs03r900.SetFormat("# ##0")
        BindXpoTextEdit(BCs03r910, "S03r910")
        BCs03r910.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs03r920, "S03r920")
        BCs03r920.SetFormat("## ### ### ##0.00")
        ' Its format is set after the blank line that follows; the mask is the same two-decimal
        ' one.
        BindXpoTextEdit(BCs03r1000, "S03r1000")

        BCs03r1000.SetFormat("## ### ### ##0.00")
    End Sub
    Private Sub DPPOstrana04()
        ' Page 4 repeats the DIC binding, then binds rows 1010 to 1190 with the two-decimal mask.
        BindXpoTextEdit(BTs04DIC, "S01r01DIC")
        BindXpoTextEdit(BCs04r1010, "S04r1010")
        BCs04r1010.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1020, "S04r1020")
        BCs04r1020.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1030, "S04r1030")
        BCs04r1030.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1040, "S04r1040")
        BCs04r1040.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1050, "S04r1050")
        BCs04r1050.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1060, "S04r1060")
        BCs04r1060.SetFormat("## ### ### ##0.00")
        ' Rows 1061 and 1062 sit between 1060 and 1070 as separate bound amounts.
        BindXpoTextEdit(BCs04r1061, "S04r1061")
        BCs04r1061.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1062, "S04r1062")
        BCs04r1062.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1070, "S04r1070")
        BCs04r1070.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1080, "S04r1080")
        BCs04r1080.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1090, "S04r1090")
        BCs04r1090.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1100, "S04r1100")
        BCs04r1100.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1101, "S04r1101")
        BCs04r1101.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1110, "S04r1110")
        BCs04r1110.SetFormat("## ### ### ##0.00")

        ' The only date field on page 4; being a date edit, it gets no numeric format.
        BindXpoDateEdit(BDs04ddpDatum, "S04ddpDatum")

        ' Rows 1120 to 1190 follow the date field with the same amount mask.
        BindXpoTextEdit(BCs04r1120, "S04r1120")
        BCs04r1120.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1130, "S04r1130")
        BCs04r1130.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1140, "S04r1140")
        BCs04r1140.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1150, "S04r1150")
        BCs04r1150.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1160, "S04r1160")
        BCs04r1160.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1170, "S04r1170")
        BCs04r1170.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1180, "S04r1180")
        BCs04r1180.SetFormat("## ### ### ##0.00")
        BindXpoTextEdit(BCs04r1190, "S04r1190")
        BCs04r1190.SetFormat("## ### ### ##0.00")

    End Sub

#End Region

#End Region 'Dpp

End Class
End Namespace
