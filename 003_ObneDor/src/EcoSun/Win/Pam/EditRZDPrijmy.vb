' Edits one tPamRocneZDPrijmy record: InitProperties binds each editor to a property of the edited
' object and, for a new record, defaults Rok. Prepocitaj runs when focus leaves several amount
' editors and fills two editors that InitProperties does not bind.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid


Namespace EcoSun.Win.Pam
Public Class EditRZDPrijmy
    Inherits _frmEditDetail

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Does not call InitProperties, so no editor gets bound.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()
        ' Binding needs the editors that InitializeComponent creates, so it must come after that
        ' call.
        If Systemove.IsDesignMode = False Then InitProperties()

    End Sub
    Private Sub EditRZDPrijmy_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        BTextEditZamestnavatel.Focus()
    End Sub

#End Region
    Private Sub InitProperties()
        Call BindXpoTextEdit(BTextEditRok, "Rok")
        Call BindXpoTextEdit(BTextEditZamestnavatel, "Zamestnavatel")
        Call BindXpoTextEdit(BCalcEditPrijem, "Prijem")
        Call BindXpoTextEdit(BCalcEditPrijemDohody, "PrijemDohoda")
        Call BindXpoTextEdit(BCalcEditPrijemZahranicie, "PrijemZahranicie")
        Call BindXpoTextEdit(BCalcEditPrijem200, "Prijem02")
        Call BindXpoTextEdit(BCalcEditPrijem2000, "Prijem03")
        Call BindXpoTextEdit(BCalcEditPoistneSocialne, "Socialne")
        Call BindXpoTextEdit(BCalcEditPoistneZdravotne, "Zdravotne")
        Call BindXpoTextEdit(BCalcEditPoistneZahranicie, "PoistneZahranicie")
        Call BindXpoTextEdit(BCalcEditUhrnPreddavkov, "PreddavokDan")
        Call BindXpoTextEdit(BCalcEditSumaNCZD, "Nczd")
        Call BindXpoTextEdit(BCalcEditPrispevkySDS, "StarobneDochSpor")
        Call BindXpoTextEdit(BCalcEditPrispevkyDDS, "DoplnkoveDochSpor")
        Call BindXpoTextEdit(BCalcEditDanovyBonus, "DanovyBonus")
        Call BindXpoTextEdit(BCalcEditPocetDeti, "PocetDeti")
        Call BindXpoTextEdit(BTextEditMesiaceZuctovania, "MesiaceZuctovania")
        Call BindXpoCheckEdit(BCheckEditVlastnaFirma, "MojaOrganizacia")
        ' Only new records get a default year, for example an application year of 2024 gives Rok
        ' 2023; edited records keep their stored value.
        If EditMod = EditMod.ModProNovy Then
            CType(EditObject, tPamRocneZDPrijmy).Rok = CInt(EditObject.oAplikaciaData.ROT.AppRok.Rok) - 1
        End If

    End Sub

    ''' <summary>
    ''' BCalcEditPoistne and BCalcEditCiastkovyZD are not bound, so the values written here only
    ''' appear on screen and are worked out again on each Leave.
    ''' </summary>
    Private Sub Prepocitaj(sender As Object, e As EventArgs) Handles _
        BCalcEditPoistneSocialne.Leave,
        BCalcEditPoistneZahranicie.Leave,
        BCalcEditPoistneZdravotne.Leave,
        BCalcEditPrijem.Leave,
        BCalcEditPrijem200.Leave,
        BCalcEditPrijem2000.Leave
        BCalcEditPoistne.EditValue = CDec(BCalcEditPoistneSocialne.EditValue) + CDec(BCalcEditPoistneZahranicie.EditValue) + CDec(BCalcEditPoistneZdravotne.EditValue)
        ' Depends on the Poistne value set on the line above, for example 100 + 0 + 50 = 150, then
        ' 1000 − 150 = 850.
        BCalcEditCiastkovyZD.EditValue = CDec(BCalcEditPrijem.EditValue) - CDec(BCalcEditPoistne.EditValue)
        BCalcEditPoistne.Refresh()
        BCalcEditCiastkovyZD.Refresh()
    End Sub
End Class
End Namespace
