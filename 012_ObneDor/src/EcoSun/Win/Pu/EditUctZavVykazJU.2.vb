' Edits one tUctZavVykazJU record in a detail form built on _frmEditDetail. The constructor that
' takes EditDetailParametre calls InitProperties. That method binds text, date and check controls
' to named properties of the edited object, page by page, through UctZavStrana01, 02 and 03. It
' then reflects the stored DruhUctovnejZavierky in three check boxes and finally calls InitPanels.
' UctZavStrana01 also writes default period and date values into zero or empty fields, based on
' the application's current accounting year.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditUctZavVykazJU
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Typed view of the base class EditObject that every binding and default below goes through;
    ''' DirectCast throws InvalidCastException if the edited object is of another type.
    ''' </summary>
    Public ReadOnly Property EditObjectDP() As ObneDor.EcoSun.Data.tUctZavVykazJU
        Get
            Return DirectCast(EditObject, ObneDor.EcoSun.Data.tUctZavVykazJU)
        End Get
    End Property

    ''' <summary>
    ''' Only creates the controls, so no bindings, defaults or check box states are applied when
    ''' this constructor is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Runs after the base constructor and InitializeComponent because it reads EditObjectDP
        ' and binds to the controls those calls set up.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ErrorProviderDisabled = True

        'BindXpo
        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoTextEdit(ButtonEditCestaNaUlozenieXML, "CestaNaUlozenieXML")
        BindXpoCheckEdit(BCheckEditZamknuty, "Zamknute")

        'Ulozene nastavenia
        UctZavStrana01()
        UctZavStrana02()
        UctZavStrana03()
        ' Exactly one of the three check boxes is ticked for PUuz01, PUuz02 or PUuz03; any other
        ' value leaves all three cleared.
        If EditObjectDP.DruhUctovnejZavierky = ObneDor.EcoSun.Data.eUZFOdruh.PUuz01 Then


            BCheckEditDruhDP1.Checked = True
            BCheckEditDruhDPopr.Checked = False
            BCheckEditDruhDPdod.Checked = False
        ElseIf EditObjectDP.DruhUctovnejZavierky = ObneDor.EcoSun.Data.eUZFOdruh.PUuz02 Then

            BCheckEditDruhDP1.Checked = False
            BCheckEditDruhDPopr.Checked = True
            BCheckEditDruhDPdod.Checked = False
        ElseIf EditObjectDP.DruhUctovnejZavierky = ObneDor.EcoSun.Data.eUZFOdruh.PUuz03 Then

            BCheckEditDruhDP1.Checked = False
            BCheckEditDruhDPopr.Checked = False
            BCheckEditDruhDPdod.Checked = True
        Else
            BCheckEditDruhDP1.Checked = False
            BCheckEditDruhDPopr.Checked = False
            BCheckEditDruhDPdod.Checked = False
        End If

        InitPanels()
    End Sub

    Private Sub UctZavStrana01()
        BindXpoTextEdit(BTextEditRokPriznania, "RokUZ")
        BindXpoDateEdit(BDateEditDatumPriznaniaDodat, "DatumUctZav")
        BindXpoTextEdit(BTMesOD, "MesOD")
        BindXpoTextEdit(BTrokOD, "RokOD")
        BindXpoTextEdit(BTmesDO, "MesDO")
        BindXpoTextEdit(BTrokDO, "RokDO")
        BindXpoTextEdit(BTmesODp, "MesODp")
        BindXpoTextEdit(BTrokODp, "RokODp")
        BindXpoTextEdit(BTmesDOp, "MesDOp")
        BindXpoTextEdit(BTrokDOp, "RokDOp")


        Dim rokDat As String

        ' Defaults go only into fields still at 0 or empty, so values already saved on the record
        ' are kept when the form is reopened.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            rokDat = AplikaciaData.Rok

            ' For a calendar year Y, the current period becomes month 1 to 12 of Y and the
            ' previous period month 1 to 12 of Y minus 1.
            If EditObjectDP.MesOD = 0 Then EditObjectDP.MesOD = 1
            If EditObjectDP.MesDO = 0 Then EditObjectDP.MesDO = 12
            If EditObjectDP.RokOD = 0 Then EditObjectDP.RokOD = CInt(rokDat)
            If EditObjectDP.RokDO = 0 Then EditObjectDP.RokDO = CInt(rokDat)

            If EditObjectDP.MesODp = 0 Then EditObjectDP.MesODp = 1
            If EditObjectDP.MesDOp = 0 Then EditObjectDP.MesDOp = 12
            If EditObjectDP.RokODp = 0 Then EditObjectDP.RokODp = CInt(rokDat) - 1
            If EditObjectDP.RokDOp = 0 Then EditObjectDP.RokDOp = CInt(rokDat) - 1

            If EditObjectDP.RokUZ = 0 Then EditObjectDP.RokUZ = CInt(rokDat)

            If Fw.Base.ExtensionsDate.IsEmpty(EditObjectDP.DatumUctZav) = True Then
                ' CDate parses with the current culture, so this relies on that culture reading
                ' day.month.year to give the last day of December.
                EditObjectDP.DatumUctZav = CDate("31.12." & rokDat)
            End If
        Else


            ' For a non-calendar year the period comes from the start and end of the application
            ' year; a year running July to June gives MesOD 7 with the start year and MesDO 6 with
            ' the end year.
            Dim appRok = AplikaciaData.ROT.AppRok
            Dim predosly = AplikaciaData.ROTDict.PredoslyRok(appRok)
            If EditObjectDP.MesOD = 0 Then EditObjectDP.MesOD = appRok.RokuZaciatok.Month()
            If EditObjectDP.MesDO = 0 Then EditObjectDP.MesDO = appRok.RokuKoniec.Month()
            If EditObjectDP.RokOD = 0 Then EditObjectDP.RokOD = appRok.RokuZaciatok.Year()
            If EditObjectDP.RokDO = 0 Then EditObjectDP.RokDO = appRok.RokuKoniec.Year()

            ' When ROTDict has no preceding year, the previous-period fields stay at 0.
            If Not predosly Is Nothing Then
                If EditObjectDP.MesODp = 0 Then EditObjectDP.MesODp = predosly.RokuZaciatok.Month()
                If EditObjectDP.MesDOp = 0 Then EditObjectDP.MesDOp = predosly.RokuKoniec.Month()
                If EditObjectDP.RokODp = 0 Then EditObjectDP.RokODp = predosly.RokuZaciatok.Year()
                If EditObjectDP.RokDOp = 0 Then EditObjectDP.RokDOp = predosly.RokuKoniec.Year()
            End If

            ' The statement year and date follow the end of the accounting year, not its start.
            If EditObjectDP.RokUZ = 0 Then EditObjectDP.RokUZ = appRok.RokuKoniec.Year()

            If Fw.Base.ExtensionsDate.IsEmpty(EditObjectDP.DatumUctZav) = True Then
                EditObjectDP.DatumUctZav = appRok.RokuKoniec
            End If
        End If

        BindXpoTextEdit(BTextEditS01R01DIC, "S01DIC")
        BindXpoTextEdit(BTS01ico, "S01ICO")
        BindXpoTextEdit(BTextEditS01R03SkNaceStr, "S01SkNaceStr")
        BindXpoTextEdit(BTs01Nazov, "S01nazov")
        BindXpoTextEdit(BTs01r07ulica, "S01Ulica")
        BindXpoTextEdit(BTs01R08supisneCislo, "S01SupisneCislo")
        BindXpoTextEdit(BTs01R09psc, "S01psc")
        BindXpoTextEdit(BTs01r10obecDanovnika, "S01obec")

        BindXpoTextEdit(BTs01r27telefon, "S01telefon")
        BindXpoTextEdit(BTs01r28email, "S01email")
        BindXpoDateEdit(BDs01DatumZostavena, "DatumZostavena")

    End Sub

    Private Sub UctZavStrana02()
        ' Binds the same S01DIC and S01ICO properties as page one, so both pages show and edit one
        ' shared value.
        BindXpoTextEdit(BTs02dic, "S01DIC")
        BindXpoTextEdit(BTs02ICO, "S01ICO")

        BindXpoTextEdit(BCs02r01predajTovaru, "S02r01PredajTovaru")
        ' The spaces in this custom format are literal, so digits are grouped in threes with no
        ' decimals; 1234567 displays as 1 234 567.
        BCs02r01predajTovaru.SetFormat("## ### ### ##0")
        BindXpoTextEdit(BCs02r02predajVyrobkov, "S02r02PredajVyrobkov")
        BCs02r02predajVyrobkov.SetFormat("## ### ### ##0")
        BindXpoTextEdit(BCs02r03ostatnePrijmy, "S02r03ostatnePrijmy")
        BCs02r03ostatnePrijmy.SetFormat("## ### ### ##0")
        BindXpoTextEdit(BCs02r04prijmyCelkom, "S02r04prijmyCelkom")
        BCs02r04prijmyCelkom.SetFormat("## ### ### ##0")
        BindXpoTextEdit(BCs02r05zasoby, "S02r05zasoby")
        BCs02r05zasoby.SetFormat("## ### ### ##0")
        BindXpoTextEdit(BCs02r06sluzby, "S02r06sluzby")
        BCs02r06sluzby.SetFormat("## ### ### ##0")
        BindXpoTextEdit(BCs02r07mzdy, "S02r07mzdy")
        BCs02r07mzdy.SetFormat("## ### ### ##0")
        BindXpoTextEdit(BCs02r08poistne, "S02r08poistne")
        BCs02r08poistne.SetFormat("## ### ### ##0")
        BindXpoTextEdit(BCs02r09socFond, "S02r09socFond")
        BCs02r09socFond.SetFormat("## ### ### ##0")
        BindXpoTextEdit(BCs02r10vydavky, "S02r10vydavky")
        BCs02r10vydavky.SetFormat("## ### ### ##0")
        BindXpoTextEdit(BCs02r11vydavkyCelkom, "S02r11vydavkyCelkom")
        BCs02r11vydavkyCelkom.SetFormat("## ### ### ##0")
        BindXpoTextEdit(BCs02r12rozdielPV, "S02r12rozdielPV")
        BCs02r12rozdielPV.SetFormat("## ### ### ##0")

    End Sub


End Class
End Namespace
