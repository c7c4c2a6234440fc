' Shows the edit form for one Data.tPamRocneZDPrijmy record, whose fields are bound to editor
' controls by name. The constructor taking EditDetailParametre sets up these bindings, and it does
' so only outside design mode. For a new record it also fills in the year. When the form is shown,
' the MojaOrganizacia flag decides whether the bonus and child-count editors can be edited. Layout
' upgrades go to the base reset.
Namespace EcoSun.Win.Pam
Partial Public Class EditRZDPrijmy2022
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Builds the form without any bindings, because only the constructor that takes
    ''' EditDetailParametre calls InitProperties.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' InitProperties reads EditObject and EditMod, so it is skipped while the form is open in
        ' the designer.
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    Private Sub EditRZDPrijmy_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        BTextEditZamestnavatel.Focus()
        ' The flag is read only once, when the form is shown, so changing BCheckEditVlastnaFirma
        ' later does not re-enable or disable these two editors here.
        If CType(Me.EditObject, Data.tPamRocneZDPrijmy).MojaOrganizacia Then
            BCalcEditDanovyBonus.Enabled = False
            BCalcEditPocetDeti.Enabled = False
        Else
            BCalcEditDanovyBonus.Enabled = True
            BCalcEditPocetDeti.Enabled = True
        End If

    End Sub

    Private Sub InitProperties()

        Me.BindXpoTextEdit(Me.BTextEditRok, "Rok")
        Me.BindXpoTextEdit(Me.BTextEditZamestnavatel, "Zamestnavatel")
        Me.BindXpoTextEdit(Me.BCalcEditPrijem, "Prijem")
        Me.BindXpoTextEdit(Me.BCalcEditPrijemDohody, "PrijemDohoda")
        Me.BindXpoTextEdit(Me.BCalcEditPrijemZahranicie, "PrijemZahranicie")
        Me.BindXpoTextEdit(Me.BCalcEditPrijemProdukt, "PrijemVlastneProdukty")

        Me.BindXpoTextEdit(Me.BCalcEditPoistne, "Poistne")
        Me.BindXpoTextEdit(Me.BCalcEditPoistneSocialne, "Socialne")
        Me.BindXpoTextEdit(Me.BCalcEditPoistneZdravotne, "Zdravotne")
        Me.BindXpoTextEdit(Me.BCalcEditPoistneZahranicie, "PoistneZahranicie")
        Me.BindXpoTextEdit(Me.BCalcEditCiastkovyZD, "CiastkovyZD")
        Me.BindXpoTextEdit(Me.BCalcEditUhrnPreddavkov, "PreddavokDan")
        Me.BindXpoTextEdit(Me.BCalcEditPrijem200, "Prijem02")
        Me.BindXpoTextEdit(Me.BCalcEditPrijem2000, "Prijem03")

        Me.BindXpoTextEdit(Me.BCalcEditRekreacia, "PrispevokNaRekreaciu")
        Me.BindXpoTextEdit(Me.BCalcEditRekreaciaMR, "PrispevokNaRekreaciuMinR")
        Me.BindXpoTextEdit(Me.BCalcEditSportovaCinnost, "PrispevokNaSportDieta")
        Me.BindXpoTextEdit(Me.BCalcEditPrijemDo500o, "PrijemDo500o")
        Me.BindXpoTextEdit(Me.BCalcEditSumaNCZD, "Nczd")
        Me.BindXpoTextEdit(Me.BCalcEditPrispevkyDDS, "DoplnkoveDochSpor")

        Me.BindXpoTextEdit(Me.BTextEditMesiaceZuctovania, "MesiaceZuctovania")


        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus, "DanovyBonus")
        ' Holds the bonus total from July on, while the six bindings below hold each month from
        ' July to December separately.
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus7_12, "DanovyBonusOD_072022")
        '--
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus07, "DbJul")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus08, "DbAugust")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus09, "DbSeptember")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus10, "DbOktober")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus11, "DbNovember")
        Me.BindXpoTextEdit(Me.BCalcEditDanovyBonus12, "DbDecember")
        Me.BindXpoCheckEdit(Me.BCheckEditVlastnaFirma, "MojaOrganizacia")
        Me.BindXpoTextEdit(Me.BCalcEditPocetDeti, "PocetDeti")

        Me.BindXpoTextEdit(Me.BCalcEdit13Plat, "Prijem13Plat")
        Me.BindXpoTextEdit(Me.BCalcEdit14Plat, "Prijem14Plat")

        Me.BindXpoTextEdit(Me.BCalcEditPrijemDo500n, "PrijemDo500n")
        Me.BindXpoTextEdit(Me.BCalcEditPlnenieNaUbyt, "PlnenieNaUbytovanie")

        Me.BindXpoCheckEdit(Me.BCheckEditOdoslanePotvrdenie, "OdoslanePotvrdenie")
        ' The year is filled in only for new records, and existing ones keep their stored Rok. For
        ' example, an application year of 2023 gives Rok 2022.
        If Me.EditMod = Fw.Win.EditMod.NewMod Then
            CType(Me.EditObject, Data.tPamRocneZDPrijmy).Rok = CInt(DirectCast(CType(Me.EditObject, Fw.Data.XPObjectBase).oAplikaciaData, Fw.Base.AplikaciaBase).ROT.AppRok.Rok) - 1
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Passes layout upgrades to the base reset.
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
