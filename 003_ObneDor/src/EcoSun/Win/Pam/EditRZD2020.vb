' Provides an edit form for a tPamRocneZD record whose editor controls are bound one by one to
' properties of the edited object through the base form's Bind helpers. When a new record is
' added, its year defaults to one less than the application year. The recalculate button queues a
' calculation that first pushes pending control edits into the object, then runs VypocetRZD on it
' for that same previous year, adjusts DatumVykonaniaRZD, and commits the shared unit of work. The
' form, the calculation and the commit all work on the one EditUnitOfWork and EditObject supplied
' by the base form.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2020
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Builds only the designer components; unlike the parameterized constructor, it sets up no
    ''' bindings and no year default.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' The edit parameters go to the base form before InitializeComponent, and bindings are made
    ''' only outside design mode, since InitProperties reads EditUnitOfWork and EditObject.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        If Fw.Base.Systemove.IsDesignMode = False Then
            Call InitProperties()
        End If
    End Sub

    Private Sub InitProperties()

        ' Each property name string must match a property of the edited object exactly, or that
        ' control will not bind.
        Call BindXpoTextEdit(BTextEditRok, "Rok")

        ' The lookup's rows are tPamKmen objects loaded from the same unit of work as the edited
        ' record, and CeleMenoBezFunkcie and RodneCislo are shown as its columns.
        Call BindXpoLookup(BLookUpEditXpcZamestnanec, "CeleMenoBezFunkcie", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tPamKmen)), "Zamestnanec!", New String() {"CeleMenoBezFunkcie", "RodneCislo"})
        Call BindXpoCheckEdit(BCheckEditZiadostRZD, "ZiadostNaRZD")
        Call BindXpoCheckEdit(BCheckEditVykonaneRZD, "VykonatRZD")
        Call BindXpoCheckEdit(BCheckEditUzamkniNCZD, "UzamkniNaDanovnika")
        Call BindXpoDateEdit(BDateEditDatumRZD, "DatumVykonaniaRZD")
        Call BindXpoDateEdit(BDateEditDatumDoruceniaRZD, "DatumDoruceniaRZD")
        Call BindXpoTextEdit(BCalcEditUhrnPrijmov, "UhrnPrijmov")
        Call BindXpoTextEdit(BCalcEditUhrnDohody, "PrijemDohoda")
        Call BindXpoTextEdit(BCalcEditPoistne, "Poistne")
        Call BindXpoTextEdit(BCalcEditSocialne, "Socialne")
        Call BindXpoTextEdit(BCalcEditZdravotne, "Zdravotne")
        Call BindXpoTextEdit(BCalcEditZakladDane01, "ZakladDane01")
        Call BindXpoTextEdit(BCalcEditSumaZdravPracovnika, "SumaNaZdravotnika")
        Call BindXpoTextEdit(BCalcEditZakladDane, "ZakladDane")
        Call BindXpoTextEdit(BCalcEditNaDanovnika, "ZnizenieNaDanovnika")
        Call BindXpoTextEdit(BCalcEditNaManzelku, "ZnizenieNaManzelku")
        Call BindXpoTextEdit(BCalcEditPrijemManzelky, "PrijemNaManzelku")
        Call BindXpoTextEdit(BCalcEditPocetMesManzel, "PocetMesManzelOdpoc")
        Call BindXpoTextEdit(BCalcEditPrispevkySDS, "StarobneDochSpor")
        Call BindXpoTextEdit(BCalcEditPrispevkyDDS, "DoplnkoveDochSpor")
        Call BindXpoTextEdit(BCalcEditZnizenieSpolu, "ZnizenieDaneSpolu")
        Call BindXpoTextEdit(BCalcEditZdanitelneMzda, "ZdanitelnaMzda")
        Call BindXpoTextEdit(BCalcEditDan, "Dan")
        Call BindXpoTextEdit(BCalcEditZDNaZamesPremiu, "ZakladDanePreZamPremiu")
        Call BindXpoTextEdit(BCalcEditPocetMesPreZamPremiu, "PocetMesPreZamPremiu")
        Call BindXpoTextEdit(BCalcEditZamestnaneckaPremia, "ZamestnaneckaPremia")
        Call BindXpoTextEdit(BCalcEditSumaNesprVyplZamPremie, "ZamPremiaNesprVyplatena")

        Call BindXpoTextEdit(BCalcEditNarokNaDB, "NarokNaDBonus")
        Call BindXpoTextEdit(BCalcEditDBVyplateny, "DBonusVyplateny")
        Call BindXpoTextEdit(BCalcEditDBNaVyplatenie, "DBonusNaVyplatenie")
        Call BindXpoTextEdit(BCalcEditDBNaVyplZnizODan, "DBonusNaVyplZnizODan")
        Call BindXpoTextEdit(BCalcEditDBNaVybratie, "DBonusNaVybratie")
        Call BindXpoTextEdit(BCalcEditUhrnPreddavkov, "UhrnPreddavkovNaDan")
        Call BindXpoTextEdit(BCalcEditKupelnaStarost, "KupelnaStarostlivost")
        Call BindXpoTextEdit(BCalcEditKupeleRodina, "KupelnaStarostRodina")
        Call BindXpoTextEdit(BCalcEditDanZnizODanBonus, "DanZnizenaODanBonus")
        Call BindXpoTextEdit(BCalcEditNarokNaBonusNaUroky, "NarokNaBonusNaUroky")
        Call BindXpoTextEdit(BCalcEditBonusNaZaplUroky, "BonusNaZaplUroky")
        Call BindXpoTextEdit(BCalcEditDanZnizenaOBonusy, "DanZnizOBonusy")
        Call BindXpoTextEdit(BCalcEditNedoplatokDane, "NedoplatokDane")
        Call BindXpoTextEdit(BCalcEditPreplatokDane, "PreplatokDane")
        Call BindXpoTextEdit(BCalcEditDanNaUhradu, "DanNaUhradu")
        Call BindXpoTextEdit(BCalcEditDanovyPreplatok, "DanovyPreplatok")
        Call BindXpoTextEdit(BCalcEditZamtelVyberie, "ZamtelVyberieSumu")
        Call BindXpoTextEdit(BCalcEditZamtelVyplati, "ZamtelVyplatiSumu")

        ' When adding, the year is set on both the control and the object, so the object holds it
        ' even before any edit is ended; an application year of 2021 gives 2020.
        If EditMod = Fw.Win.EditMod.pridavam Then
            BTextEditRok.EditValue = CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1
            DirectCast(EditObject, tPamRocneZD).Rok = CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1

        End If

    End Sub

    ''' <summary>
    ''' BeginInvoke queues the calculation on the UI thread, so it runs after the click handler has
    ''' returned.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrepocitaj.Click
        Me.BeginInvoke(New InvokeDelegate(AddressOf Vypocet))
    End Sub

    Private Sub Vypocet()

        ' Without EndCurrentEdit, values still being typed would not reach the object, and the
        ' calculation would use stale data.
        BindingContext(EditCollection).EndCurrentEdit()
        Dim _rzd As tPamRocneZD = DirectCast(EditObject, tPamRocneZD)

        Dim vypocet As New VypocetRZD
        vypocet.VypocitajRZD(DirectCast(EditUnitOfWork, UnitOfWorkEcoSun), _rzd, EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok - 1)


        ' The date becomes Now if it is empty or earlier than the calculated year; with an
        ' application year of 2021, a date in 2019 is replaced, while one in 2020 is kept.
        If IsNothing(_rzd.DatumVykonaniaRZD) OrElse IsDBNull(_rzd.DatumVykonaniaRZD) Then
            _rzd.DatumVykonaniaRZD = Now
        Else
            If _rzd.DatumVykonaniaRZD.Year < EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok - 1 Then
                _rzd.DatumVykonaniaRZD = Now
            End If
        End If

        ' The commit saves the calculated values and the date together, and Refresh then redraws
        ' the form with them.
        EditUnitOfWork.CommitChanges()
        Me.Refresh()

    End Sub
End Class
End Namespace
