' An edit form for a yearly employer income record: the detail-parameter constructor binds each
' editor to a record property, a new record defaults its year to one before the application year,
' and leaving income or insurance editors recomputes two derived totals.
Namespace SelneRix.Win.Pam
Public Class EditRZDPrijmy2021

#Region "Edit"
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Only this constructor binds the editors, and it skips binding in design mode; the
    ''' parameterless constructor leaves them unbound.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    Private Sub EditRZDPrijmy_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Input starts at the employer field rather than the year, which a new record already has
        ' filled.
        BTextEditZamestnavatel.Focus()
    End Sub

    Private Sub InitProperties()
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

        If EditMod = Fw.Win.EditMod.Novy Then
            ' A new record starts at the year before the application year; records opened for
            ' editing keep their stored year.
            CType(EditObject, ObneDor.EcoSun.Data.tPamRocneZDPrijmy).Rok = CInt(EditObject.oAplikaciaData.ROT.AppRok.Rok) - 1
        End If
    End Sub

    ''' <summary>
    ''' Only Prijem and the three insurance editors are read below; leaving the 200 and 2000 income
    ''' editors re-runs the same totals without changing their inputs.
    ''' </summary>
    Private Sub Prepocitaj(sender As Object, e As EventArgs) Handles BCalcEditPrijem.Leave, BCalcEditPrijem200.Leave, BCalcEditPrijem2000.Leave,
                                                                    BCalcEditPoistneSocialne.Leave, BCalcEditPoistneZdravotne.Leave, BCalcEditPoistneZahranicie.Leave
        ' Total insurance is social plus foreign plus health, and the partial base is income minus
        ' that total; for example, income 1000 with insurance 100, 0 and 50 gives 150 and 850.
        BCalcEditPoistne.EditValue = CDec(BCalcEditPoistneSocialne.EditValue) + CDec(BCalcEditPoistneZahranicie.EditValue) + CDec(BCalcEditPoistneZdravotne.EditValue)
        BCalcEditCiastkovyZD.EditValue = CDec(BCalcEditPrijem.EditValue) - CDec(BCalcEditPoistne.EditValue)
        BCalcEditPoistne.Refresh()
        BCalcEditCiastkovyZD.Refresh()
    End Sub
#End Region

End Class
End Namespace
