' Edits one tPamRocneZD record through the base detail form: InitProperties binds the year, the
' employee lookup, three flags, a date and many numeric fields to controls, all within
' EditUnitOfWork. Choosing an employee rebuilds the employment lookup for that employee and, if
' none is set yet, picks a default tPamPracovnyPomer. The recalculate button queues Vypocet, which
' pushes pending control edits into the object, runs VypocetRZD on it, adjusts DatumVykonaniaRZD
' and commits the unit of work.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Namespace EcoSun.Win.Pam
Partial Public Class EditRZD
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' InitProperties must follow InitializeComponent because it binds the controls created there,
    ''' and it is skipped in design mode.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditRok, "Rok")
        ' The employee list is an XPCollectionSun over EditUnitOfWork, so the chosen tPamKmen
        ' belongs to the same session as the edited object, and it shows the CeleMenoBezFunkcie
        ' and RodneCislo columns.
        BindXpoLookup(BLookUpEditXpcZamestnanec, "CeleMenoBezFunkcie", _
                   New XPCollectionSun(EditUnitOfWork, GetType(tPamKmen)), _
                   "Zamestnanec!", New String() {"CeleMenoBezFunkcie", "RodneCislo"})
        BindXpoCheckEdit(BCheckEditZiadostRZD, "ZiadostNaRZD")
        BindXpoCheckEdit(BCheckEditVykonaneRZD, "VykonatRZD")
        BindXpoCheckEdit(BCheckEditUzamkniNCZD, "UzamkniNaDanovnika")
        BindXpoDateEdit(BDateEditDatumRZD, "DatumVykonaniaRZD")

        ' The calculated amounts are bound with the same text-edit binding as Rok.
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

        ' On insert the year defaults to the application year minus one, so app year N gives N-1;
        ' it is written to both the control and the object so they agree before any edit.
        If EditMod = EditMod.Insert Then
            BTextEditRok.EditValue = CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1
            DirectCast(EditObject, tPamRocneZD).Rok = CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1
        End If

    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonPrepocitaj.Click
        ' BeginInvoke queues Vypocet on the form's message loop, so it runs after the click
        ' handler has returned.
        BeginInvoke(New InvokeDelegate(AddressOf Vypocet))
    End Sub

    Private Sub Vypocet()
        ' Ends any pending control edit so VypocitajRZD reads the values currently typed, not the
        ' last committed ones.
        BindingContext(EditCollection).EndCurrentEdit()

        Dim tOB As tPamRocneZD = EditObject
        Dim RZD As New VypocetRZD
        RZD.VypocitajRZD(CType(EditUnitOfWork, UnitOfWorkEcoSun), tOB)

        ' The date becomes Now when empty, or when its year is before the application year minus
        ' one; with app year N, a date in N-3 is replaced while one in N-1 is kept.
        If IsNothing(tOB.DatumVykonaniaRZD) OrElse IsDBNull(tOB.DatumVykonaniaRZD) Then
            tOB.DatumVykonaniaRZD = Now
        Else
            If tOB.DatumVykonaniaRZD.Year < CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1 Then
                tOB.DatumVykonaniaRZD = Now
            End If
        End If

        ' Saves the calculated fields and the date together, then redraws the form.
        EditUnitOfWork.CommitChanges()
        Refresh()

    End Sub

    Private Sub BLookUpEditXpcZamestnanec_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLookUpEditXpcZamestnanec.EditValueChanged
        If Not CType(EditObject, tPamRocneZD).Zamestnanec Is Nothing Then
            ' Rebuilds the employment lookup filtered on the chosen employee's Oid, showing Cislo,
            ' Zaciatok and Koniec.
            BindXpoLookup(BLookUpEditXpcPracPomer, "Cislo", _
               New XPCollectionSun(EditUnitOfWork, GetType(tPamPracovnyPomer), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Zamestnanec", "Oid"), CType(EditObject, tPamRocneZD).Zamestnanec.Oid), New SortProperty() {}), "VyrovnatDanNaPP!", New String() {"Cislo", "Zaciatok", "Koniec"})
        End If

        If Not CType(EditObject, tPamRocneZD).Zamestnanec Is Nothing Then
            ' Fills VyrovnatDanNaPP only when it is still empty, so an existing choice is never
            ' overwritten.
            If CType(EditObject, tPamRocneZD).VyrovnatDanNaPP Is Nothing Then
                If CType(EditObject, tPamRocneZD).Zamestnanec.PracovnePomery.Count = 1 Then
                    CType(EditObject, tPamRocneZD).VyrovnatDanNaPP = CType(CType(EditObject, tPamRocneZD).Zamestnanec.PracovnePomery(0), tPamPracovnyPomer)
                Else
                    ' With zero or several relations, it first tries an open relation (Koniec
                    ' null) whose Parametre.DruhRLFO.TypZamestnancaSP is "ZEC", then any open
                    ' relation; if neither matches, VyrovnatDanNaPP stays Nothing.
                    Dim PP As tPamPracovnyPomer
                    PP = CType(CType(EditObject, tPamRocneZD).Session.FindObject(GetType(tPamPracovnyPomer), _
                                                         DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}.{3}.{4}=? And {5} IS NULL", "Zamestnanec", "Oid", "Parametre", "DruhRLFO", "TypZamestnancaSP", "Koniec"), CType(EditObject, tPamRocneZD).Zamestnanec.Oid, "ZEC")), tPamPracovnyPomer)
                    If PP Is Nothing Then
                        PP = CType(CType(EditObject, tPamRocneZD).Session.FindObject(GetType(tPamPracovnyPomer), _
                                     DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2} IS NULL", "Zamestnanec", "Oid", "Koniec"), CType(EditObject, tPamRocneZD).Zamestnanec.Oid)), tPamPracovnyPomer)
                    End If
                    CType(EditObject, tPamRocneZD).VyrovnatDanNaPP = PP
                End If
            End If
        End If

    End Sub

    Private Sub EditRZD_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' New records start with the cursor in the employee lookup.
        If EditMod = EditMod.Insert Then
            BLookUpEditXpcZamestnanec.Focus()
        End If
    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
    ''' <summary>
    ''' Signature that BeginInvoke uses to call Vypocet.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

End Class
End Namespace
