' Provides the edit form for one tPamRocneZD record, binding each editor to a property of that
' object within the form's EditUnitOfWork. On a new record, Rok defaults to the application year
' minus one. The recalculate button queues Vypocet. Vypocet pushes pending editor values into the
' object, runs VypocetRZD, adjusts DatumVykonaniaRZD and commits the unit of work. Choosing an
' employee rebuilds the employment lookup for that employee and may preselect VyrovnatDanNaPP.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.PomocneMetody

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2017
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New()

        ' Pridajte kód konštruktora
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód za volanie InitializeComponent().


    End Sub

    ''' <summary>
    ''' Binding is skipped in design mode, where no unit of work or edit object is set up.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)

        ' Pridajte kód konštruktora
        MyBase.New(EDP)
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód za volanie InitializeComponent().
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditRok, "Rok")
        ' The lookup lists tPamKmen objects loaded through EditUnitOfWork, displays
        ' CeleMenoBezFunkcie and offers CeleMenoBezFunkcie and RodneCislo as columns.
        BindXpoLookup(BLookUpEditXpcZamestnanec, "CeleMenoBezFunkcie", New XPCollectionSun(EditUnitOfWork, GetType(tPamKmen)), "Zamestnanec!", {"CeleMenoBezFunkcie", "RodneCislo"})
        BindXpoCheckEdit(BCheckEditZiadostRZD, "ZiadostNaRZD")
        BindXpoCheckEdit(BCheckEditVykonaneRZD, "VykonatRZD")
        BindXpoCheckEdit(BCheckEditUzamkniNCZD, "UzamkniNaDanovnika")
        BindXpoDateEdit(BDateEditDatumRZD, "DatumVykonaniaRZD")

        BindXpoTextEdit(BCalcEditUhrnPrijmov, "UhrnPrijmov")
        BindXpoTextEdit(BCalcEditUhrnDohody, "PrijemDohoda")
        BindXpoTextEdit(BCalcEditPoistne, "Poistne")
        BindXpoTextEdit(BCalcEditSocialne, "Socialne")
        BindXpoTextEdit(BCalcEditZdravotne, "Zdravotne")
        BindXpoTextEdit(BCalcEditZakladDane01, "ZakladDane01")
        BindXpoTextEdit(BCalcEditSumaZdravPracovnika, "SumaNaZdravotnika")
        BindXpoTextEdit(BCalcEditZakladDane, "ZakladDane")
        BindXpoTextEdit(BCalcEditNaDanovnika, "ZnizenieNaDanovnika")
        BindXpoTextEdit(BCalcEditNaManzelku, "ZnizenieNaManzelku")
        BindXpoTextEdit(BCalcEditPrispevkySDS, "StarobneDochSpor")
        BindXpoTextEdit(BCalcEditPrispevkyDDS, "DoplnkoveDochSpor")
        BindXpoTextEdit(BCalcEditZnizenieSpolu, "ZnizenieDaneSpolu")
        BindXpoTextEdit(BCalcEditZdanitelneMzda, "ZdanitelnaMzda")
        BindXpoTextEdit(BCalcEditDan, "Dan")
        BindXpoTextEdit(BCalcEditZDNaZamesPremiu, "ZakladDanePreZamPremiu")
        BindXpoTextEdit(BCalcEditPocetMesPreZamPremiu, "PocetMesPreZamPremiu")
        BindXpoTextEdit(BCalcEditZamestnaneckaPremia, "ZamestnaneckaPremia")
        BindXpoTextEdit(BCalcEditSumaNesprVyplZamPremie, "ZamPremiaNesprVyplatena")
        BindXpoTextEdit(BCalcEditNarokNaDB, "NarokNaDBonus")
        BindXpoTextEdit(BCalcEditDBVyplateny, "DBonusVyplateny")
        BindXpoTextEdit(BCalcEditDBNaVyplatenie, "DBonusNaVyplatenie")
        BindXpoTextEdit(BCalcEditDBNaVyplZnizODan, "DBonusNaVyplZnizODan")
        BindXpoTextEdit(BCalcEditDBNaVybratie, "DBonusNaVybratie")
        BindXpoTextEdit(BCalcEditUhrnPreddavkov, "UhrnPreddavkovNaDan")
        BindXpoTextEdit(BCalcEditNedoplatokDane, "NedoplatokDane")
        BindXpoTextEdit(BCalcEditPreplatokDane, "PreplatokDane")
        BindXpoTextEdit(BCalcEditDanNaUhradu, "DanNaUhradu")
        BindXpoTextEdit(BCalcEditDanovyPreplatok, "DanovyPreplatok")
        BindXpoTextEdit(BCalcEditZamtelVyberie, "ZamtelVyberieSumu")
        BindXpoTextEdit(BCalcEditZamtelVyplati, "ZamtelVyplatiSumu")


        ' Both the editor and the object get the value so that what is shown matches what is
        ' stored. For example, an application year of 2018 gives a Rok of 2017.
        If EditMod = ObneDor.Fw.Win.EditMod.emNew Then
            BTextEditRok.EditValue = CInt(CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1
            CType(EditObject, tPamRocneZD).Rok = CInt(CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1
        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonPrepocitaj.Click

        ' BeginInvoke puts Vypocet on the UI message queue, so it runs after the click handler has
        ' returned.
        Me.BeginInvoke(New InvokeDelegate(AddressOf Vypocet))

    End Sub

    Private Sub Vypocet()

        ' Without EndCurrentEdit, a value still being typed in an editor would not yet be in the
        ' object and would be left out of the calculation.
        Me.BindingContext.Item(EditCollection).EndCurrentEdit()

        Dim RZD As tPamRocneZD = CType(EditObject, tPamRocneZD)
        Dim VypRZD As New VypocetRZD
        ' The cast throws if EditUnitOfWork is not a UnitOfWorkEcoSun.
        VypRZD.VypocitajRZD(CType(EditUnitOfWork, UnitOfWorkEcoSun), RZD)

        ' An empty date becomes Now. A date whose year is before the application year minus one is
        ' also replaced. With an application year of 2018, a 2016 date is reset, while a 2017 date
        ' is kept.
        If IsNothing(RZD.DatumVykonaniaRZD) OrElse IsDBNull(RZD.DatumVykonaniaRZD) Then
            RZD.DatumVykonaniaRZD = Now
        Else
            If RZD.DatumVykonaniaRZD.Year < (CInt(CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1) Then RZD.DatumVykonaniaRZD = Now
        End If

        ' The commit saves every pending change in the unit of work, not only the results of the
        ' calculation.
        Me.EditUnitOfWork.CommitChanges()

        Me.Refresh()

    End Sub

    Private Sub BLookUpEditXpcZamestnanec_EditValueChanged(sender As Object, e As System.EventArgs) Handles BLookUpEditXpcZamestnanec.EditValueChanged

        If CType(EditObject, tPamRocneZD).Zamestnanec IsNot Nothing Then
            ' The lookup is rebuilt on every change of employee and lists only employments whose
            ' Zamestnanec.Oid matches the selected employee.
            BindXpoLookup(BLookUpEditXpcPracPomer, "Cislo", New XPCollectionSun(EditUnitOfWork, GetType(tPamPracovnyPomer), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Zamestnanec", "Oid"), CType(EditObject, tPamRocneZD).Zamestnanec.Oid)), "VyrovnatDanNaPP!", {"Cislo", "Zaciatok", "Koniec"})
        End If
        ' The default is applied only when no employment has been chosen yet, so a choice made by
        ' the user is not overwritten.
        If CType(EditObject, tPamRocneZD).Zamestnanec IsNot Nothing AndAlso CType(EditObject, tPamRocneZD).VyrovnatDanNaPP Is Nothing Then
            If CType(EditObject, tPamRocneZD).Zamestnanec.PracovnePomery.Count = 1 Then
                CType(EditObject, tPamRocneZD).VyrovnatDanNaPP = CType(CType(EditObject, tPamRocneZD).Zamestnanec.PracovnePomery(0), tPamPracovnyPomer)
            Else

                ' The first choice is an open employment (Koniec IS NULL) whose
                ' Parametre.DruhRLFO.TypZamestnancaSP equals "ZEC". The fallback is any open
                ' employment. If neither exists, VyrovnatDanNaPP stays Nothing. When several
                ' employments match, the criteria do not decide which one FindObject returns.
                Dim PP As tPamPracovnyPomer = CType(CType(EditObject, PersistentBase).Session.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}.{3}.{4}=? And {5} IS NULL", "Zamestnanec", "Oid", "Parametre", "DruhRLFO", "TypZamestnancaSP", "Koniec"), CType(EditObject, tPamRocneZD).Zamestnanec.Oid, "ZEC")), tPamPracovnyPomer)
                If PP Is Nothing Then PP = CType(CType(EditObject, PersistentBase).Session.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2} IS NULL", "Zamestnanec", "Oid", "Koniec"), CType(EditObject, tPamRocneZD).Zamestnanec.Oid)), tPamPracovnyPomer)
                CType(EditObject, tPamRocneZD).VyrovnatDanNaPP = PP
            End If
        End If


    End Sub

    Private Sub EditRZD_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        ' The focus is placed on the employee lookup because selecting an employee is what fills
        ' the employment lookup.
        If EditMod = ObneDor.Fw.Win.EditMod.emNew Then
            Me.BLookUpEditXpcZamestnanec.Focus()
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' The delegate takes no parameters, matching Vypocet so it can be passed to BeginInvoke.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

End Class
End Namespace
