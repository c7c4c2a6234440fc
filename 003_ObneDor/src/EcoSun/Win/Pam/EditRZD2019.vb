' Edit form for a tPamRocneZD record. On construction it binds each editor to a named property of
' the edited object, and for new records it defaults the year. The recalculate button queues
' Vypocet, which takes the pending editor values, runs VypocetRZD over the record, sets its
' execution date, commits the unit of work and redraws the form.
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports ObneDor.Fw.Win
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2019
    Inherits Fw.Win._frmEditDetail

#Region ".ctors"

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' InitProperties is skipped in design mode, so the designer never builds bindings or touches
    ''' EditUnitOfWork and application data.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()
    End Sub

#End Region


    ''' <summary>
    ''' Each Bind call links a control to the property named by the string, so renaming a property
    ''' means changing the matching string here. The employee lookup reads tPamKmen from the form's
    ''' own EditUnitOfWork, so the chosen object belongs to the same unit as the edited record.
    ''' </summary>
    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditRok, "Rok")
        BindXpoLookup(BLookUpEditXpcZamestnanec, "CeleMenoBezFunkcie", _
            New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tPamKmen)), _
            "Zamestnanec!", New String() {"CeleMenoBezFunkcie", "RodneCislo"})
        BindXpoCheckEdit(BCheckEditZiadostRZD, "ZiadostNaRZD")
        BindXpoCheckEdit(BCheckEditVykonaneRZD, "VykonatRZD")
        BindXpoCheckEdit(BCheckEditUzamkniNCZD, "UzamkniNaDanovnika")
        BindXpoDateEdit(BDateEditDatumRZD, "DatumVykonaniaRZD")

        ' Calc editors use the same BindXpoTextEdit helper as plain text editors.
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
        BindXpoTextEdit(BCalcEditPrijemManzelky, "PrijemNaManzelku")
        BindXpoTextEdit(BCalcEditPocetMesManzel, "PocetMesManzelOdpoc")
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
        BindXpoTextEdit(BCalcEditKupelnaStarost, "KupelnaStarostlivost")
        BindXpoTextEdit(BCalcEditKupeleRodina, "KupelnaStarostRodina")
        BindXpoTextEdit(BCalcEditDanZnizODanBonus, "DanZnizenaODanBonus")
        BindXpoTextEdit(BCalcEditNarokNaBonusNaUroky, "NarokNaBonusNaUroky")
        BindXpoTextEdit(BCalcEditBonusNaZaplUroky, "BonusNaZaplUroky")
        BindXpoTextEdit(BCalcEditDanZnizenaOBonusy, "DanZnizOBonusy")
        BindXpoTextEdit(BCalcEditNedoplatokDane, "NedoplatokDane")
        BindXpoTextEdit(BCalcEditPreplatokDane, "PreplatokDane")
        BindXpoTextEdit(BCalcEditDanNaUhradu, "DanNaUhradu")
        BindXpoTextEdit(BCalcEditDanovyPreplatok, "DanovyPreplatok")

        BindXpoTextEdit(BCalcEditZamtelVyberie, "ZamtelVyberieSumu")
        BindXpoTextEdit(BCalcEditZamtelVyplati, "ZamtelVyplatiSumu")

        ' A new record defaults to the year before the application year. For example, an
        ' application year of 2020 gives 2019. The value is written to both the editor and the
        ' object, so the two agree even before any binding update.
        If EditMod = Fw.Win.EditMod.AddNew Then
            BTextEditRok.EditValue = CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1
            DirectCast(EditObject, tPamRocneZD).Rok = CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1
        End If

    End Sub

    ''' <summary>
    ''' BeginInvoke queues Vypocet on the UI thread, so it runs only after the click handler has
    ''' returned.
    ''' </summary>
    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonPrepocitaj.Click

        Me.BeginInvoke(New InvokeDelegate(AddressOf Vypocet))

    End Sub

    Private Sub Vypocet()

        ' EndCurrentEdit pushes values still held in editors into the object. Without it, the
        ' calculation would read stale values.
        BindingContext(EditCollection).EndCurrentEdit()

        'vypocet danoveho preplatku/nedoplatku

        Dim rzd As tPamRocneZD = DirectCast(EditObject, tPamRocneZD)
        Dim rozhranieVypoctu As New VypocetRZD
        ' The year passed is the application year minus one, not rzd.Rok, so a record whose Rok
        ' was changed by hand is still calculated for that fixed year.
        rozhranieVypoctu.VypocitajRZD(CType(EditUnitOfWork, UnitOfWorkEcoSun), rzd, CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1)
        ' The date is set to Now when it is empty or when its year is earlier than the calculation
        ' year. For example, with 2019, a date in 2018 is replaced, while dates in 2019 or 2020
        ' are kept.
        If IsNothing(rzd.DatumVykonaniaRZD) OrElse IsDBNull(rzd.DatumVykonaniaRZD) Then
            rzd.DatumVykonaniaRZD = Now
        Else
            If rzd.DatumVykonaniaRZD.Year < CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1 Then
                rzd.DatumVykonaniaRZD = Now
            End If
        End If

        ' The results are committed at once, so a recalculation is saved without a separate save
        ' step. Refresh then redraws the bound editors.
        EditUnitOfWork.CommitChanges()
        Me.Refresh()

    End Sub

End Class
End Namespace
