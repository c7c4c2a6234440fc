' Edits one yearly record of employment income, insurance, tax advances and related amounts by
' binding each editor control to a property of the edited tPamRocneZDPrijmy object. The
' parameterized constructor lays out the controls and then binds them through InitProperties,
' which also gives a new record a default year. When focus leaves any of six amount editors,
' Prepocitaj recomputes total insurance and the partial tax base shown in two derived fields.
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Namespace SelneRix.Win.Pam
Public Class EditRZDPrijmy2018
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Binding runs only at run time; in design mode the controls stay unbound.
        If (Not ObneDor.Fw.Base.Systemove.IsDesignMode) Then
            InitProperties()
        End If
    End Sub

    Private Sub EditRZDPrijmy_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Input starts at the employer field rather than the year, which is usually prefilled.
        BTextEditZamestnavatel.Focus()
    End Sub

    Private Sub InitProperties()
        '
        'bindovanie Riadky RZD
        '
        BindXpoTextEdit(BTextEditRok, "Rok")
        BindXpoTextEdit(BTextEditZamestnavatel, "Zamestnavatel")
        BindXpoTextEdit(BCalcEditPrijem, "Prijem")
        BindXpoTextEdit(BCalcEditPrijemDohody, "PrijemDohoda")
        BindXpoTextEdit(BCalcEditPrijemZahranicie, "PrijemZahranicie")
        BindXpoTextEdit(BCalcEditPrijem200, "Prijem02")
        BindXpoTextEdit(BCalcEditPrijem2000, "Prijem03")
        BindXpoTextEdit(BCalcEditPoistneSocialne, "Socialne")
        BindXpoTextEdit(BCalcEditPoistneZdravotne, "Zdravotne")
        BindXpoTextEdit(BCalcEditPoistneZahranicie, "PoistneZahranicie")
        BindXpoTextEdit(BCalcEditUhrnPreddavkov, "PreddavokDan")
        BindXpoTextEdit(BCalcEditSumaNCZD, "Nczd")
        BindXpoTextEdit(BCalcEditPrispevkySDS, "StarobneDochSpor")
        BindXpoTextEdit(BCalcEditPrispevkyDDS, "DoplnkoveDochSpor")
        BindXpoTextEdit(BCalcEditDanovyBonus, "DanovyBonus")
        BindXpoTextEdit(BCalcEditPocetDeti, "PocetDeti")
        BindXpoTextEdit(BCalcEdit13Plat, "Prijem13Plat")
        BindXpoTextEdit(BCalcEdit14Plat, "Prijem14Plat")
        BindXpoTextEdit(BCalcEditPrijemDo500n, "PrijemDo500n")
        BindXpoTextEdit(BCalcEditPrijemDo500o, "PrijemDo500o")
        BindXpoTextEdit(BCalcEditPlnenieNaUbyt, "PlnenieNaUbytovanie")
        BindXpoTextEdit(BTextEditMesiaceZuctovania, "MesiaceZuctovania")
        BindXpoCheckEdit(BCheckEditVlastnaFirma, "MojaOrganizacia")

        ' A new record's year defaults to one before the application's current year, so 2019 gives
        ' 2018; existing records keep their stored year.
        If EditMod = EditMod.Novy Then
            CType(EditObject, tPamRocneZDPrijmy).Rok = CInt(CType(EditObject, tPamRocneZDPrijmy).oAplikaciaData.ROT.AppRok.Rok) - 1
        End If

    End Sub

    Private Sub Prepocitaj(ByVal sender As Object, ByVal e As EventArgs) Handles BCalcEditPrijem200.Leave, BCalcEditPrijem2000.Leave, BCalcEditPrijem.Leave, BCalcEditPoistneZdravotne.Leave, BCalcEditPoistneSocialne.Leave, BCalcEditPoistneZahranicie.Leave
        ' Total insurance must be set first because the partial base subtracts it: social 100,
        ' foreign 20 and health 30 give 150, and income 1000 then gives 850.
        BCalcEditPoistne.EditValue = CDec(BCalcEditPoistneSocialne.EditValue) + CDec(BCalcEditPoistneZahranicie.EditValue) + CDec(BCalcEditPoistneZdravotne.EditValue)
        BCalcEditCiastkovyZD.EditValue = CDec(BCalcEditPrijem.EditValue) - CDec(BCalcEditPoistne.EditValue)
        BCalcEditPoistne.Refresh()
        BCalcEditCiastkovyZD.Refresh()

    End Sub

End Class
End Namespace
