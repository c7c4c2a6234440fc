' Provides an edit form for one annual income record, a tPamRocneZDPrijmy object, on top of the
' shared detail-edit base form. At run time the constructor binds each editor to a property of the
' edited object. New records get a default year. Leaving certain amount fields recalculates two
' read-out totals.
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pam
Public Class EditRZDPrijmy2019
    Inherits _frmEditDetail

    Public Sub New()

        ' Toto volanie je nevyhnutné pre Návrhára formulárov systému Windows.
        InitializeComponent()

        ' Pridajte všetky inicializačné informácie do InitializeComponent().

    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Toto volanie je nevyhnutné pre Návrhára formulárov systému Windows.
        InitializeComponent()
        ' Bindings are set up only at run time, not when the designer hosts the form.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If

        ' Pridajte všetky inicializačné informácie do InitializeComponent().

    End Sub

    ''' <summary>
    ''' When the form first appears, the cursor starts in the employer field.
    ''' </summary>
    Private Sub EditRZDPrijmy_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        BTextEditZamestnavatel.Focus()
    End Sub

    ''' <summary>
    ''' Each string must match a property name on the edited object, because the base helpers bind
    ''' by that name.
    ''' </summary>
    Private Sub InitProperties()
        MyBase.BindXpoTextEdit(BTextEditRok, "Rok")
        MyBase.BindXpoTextEdit(BTextEditZamestnavatel, "Zamestnavatel")
        MyBase.BindXpoTextEdit(BCalcEditPrijem, "Prijem")
        MyBase.BindXpoTextEdit(BCalcEditPrijemDohody, "PrijemDohoda")
        MyBase.BindXpoTextEdit(BCalcEditPrijemZahranicie, "PrijemZahranicie")
        MyBase.BindXpoTextEdit(BCalcEditPrijem200, "Prijem02")
        MyBase.BindXpoTextEdit(BCalcEditPrijem2000, "Prijem03")
        MyBase.BindXpoTextEdit(BCalcEditPoistneSocialne, "Socialne")
        MyBase.BindXpoTextEdit(BCalcEditPoistneZdravotne, "Zdravotne")
        MyBase.BindXpoTextEdit(BCalcEditPoistneZahranicie, "PoistneZahranicie")
        MyBase.BindXpoTextEdit(BCalcEditUhrnPreddavkov, "PreddavokDan")
        MyBase.BindXpoTextEdit(BCalcEditSumaNCZD, "Nczd")
        MyBase.BindXpoTextEdit(BCalcEditPrispevkyDDS, "DoplnkoveDochSpor")
        MyBase.BindXpoTextEdit(BCalcEditDanovyBonus, "DanovyBonus")
        MyBase.BindXpoTextEdit(BCalcEditPocetDeti, "PocetDeti")

        MyBase.BindXpoTextEdit(BCalcEdit13Plat, "Prijem13Plat")
        MyBase.BindXpoTextEdit(BCalcEdit14Plat, "Prijem14Plat")
        MyBase.BindXpoTextEdit(BCalcEditPrijemDo500n, "PrijemDo500n")
        MyBase.BindXpoTextEdit(BCalcEditPrijemDo500o, "PrijemDo500o")
        MyBase.BindXpoTextEdit(BCalcEditPlnenieNaUbyt, "PlnenieNaUbytovanie")
        MyBase.BindXpoTextEdit(BTextEditMesiaceZuctovania, "MesiaceZuctovania")
        MyBase.BindXpoCheckEdit(BCheckEditVlastnaFirma, "MojaOrganizacia")
        ' A new record defaults to the year before the application year, so an application year of
        ' 2020 gives 2019.
        If EditMod = Fw.Win.EditMod.Novy Then
            DirectCast(EditObject, tPamRocneZDPrijmy).Rok = CInt(DirectCast(EditObject, tPamRocneZDPrijmy).oAplikaciaData.ROT.AppRok.Rok) - 1
        End If
    End Sub

    ''' <summary>
    ''' Total insurance is social plus foreign plus health, for example 100 + 20 + 30 = 150. The
    ''' partial tax base is income minus that total, so 1000 − 150 = 850.
    ''' </summary>
    Private Sub Prepocitaj(sender As Object, e As EventArgs) Handles BCalcEditPoistneZdravotne.Leave, BCalcEditPoistneSocialne.Leave, BCalcEditPrijem.Leave, BCalcEditPoistneZahranicie.Leave, BCalcEditPrijem200.Leave, BCalcEditPrijem2000.Leave
        BCalcEditPoistne.EditValue = CDec(BCalcEditPoistneSocialne.EditValue) + CDec(BCalcEditPoistneZahranicie.EditValue) + CDec(BCalcEditPoistneZdravotne.EditValue)
        BCalcEditCiastkovyZD.EditValue = CDec(BCalcEditPrijem.EditValue) - CDec(BCalcEditPoistne.EditValue)
        ' Both computed editors are repainted so the new values show at once.
        BCalcEditPoistne.Refresh()
        BCalcEditCiastkovyZD.Refresh()
    End Sub

End Class
End Namespace
