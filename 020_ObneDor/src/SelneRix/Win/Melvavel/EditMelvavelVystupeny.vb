' Edit form for a tMelvavelVystupeny record. The parameterised constructor runs InitProperties,
' which fills in a new record, binds the controls and then calls InitPanels. A single
' uPanelInfoParametre, built from the edit unit of work and the record's Oid, is shared by the
' info panels and the lookups. The three buttons each hand their work to a method on the edit
' object.
Imports DevExpress.XtraLayout

Namespace SelneRix.Win.Melvavel
Public Class EditMelvavelVystupeny
    Inherits Fw.Win._frmEditDetail

    Private lServerCollectionManzel As fw.data.XPServerCollectionSourceSun

    ''' <summary>
    ''' Casts EditObject, so the form expects a tMelvavelVystupeny as its edit object.
    ''' </summary>
    Public ReadOnly Property EditObjectEcmvystupeny() As tMelvavelVystupeny
        Get
            Return EditObject
        End Get
    End Property

    Private luPanelInfoParametre As uPanelInfoParametre

    ''' <summary>
    ''' Skips InitProperties, so no control is bound when this constructor is used.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As fw.win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' Osoba must be set here, before the read below dereferences it.
        If EditMod = Fw.Win.EditMod.Novy Then
            EditObjectEcmvystupeny.Osoba = parentObject
            EditObjectEcmvystupeny.ZapisPriNovom()
        End If

        BindXpoRtfPanel(Me.RtFpanelPoznamka, "Poznamka")
        BindXpoTextEdit(BTextEditIDCislo, "EvidencneCislo")

        ' Set once rather than bound, so it shows the birth date as it was when the form loaded.
        bTextEditDatumNarodenia.EditValue = EditObjectEcmvystupeny.osoba.DatumNarodenia.ToShortDateString

        BindXpoDateEdit(BDateEditDatumVystupenia, "DatumVystupenia")

        BindXpoTextEdit(BTextEditRok, "Rok")
        ' Several of these paths run through Osoba, so they need the person assigned above.
        BindXpoTextEdit(BTextEditMiestoNarodenia, "Osoba.MiestoNarodenia.NazovObce")
        BindXpoTextEdit(BTextEditEvidCisloOs, "Osoba.EVidCislo")
        BindXpoTextEdit(BTextEditDieta, "Osoba.CeleMeno")
        BindXpoTextEdit(BTextEditCeleMelvavelMeno, "Osoba.CeleMeno")


        ' Built after the new-record setup because it takes the record's Oid, and shared by every
        ' panel and lookup below.
        luPanelInfoParametre = New uPanelInfoParametre(EditUnitOfWork, EditObjectEcmvystupeny.Oid)

        ' Each info panel gets its own path prefix but the same parameter object.
        UPnaleInfoDieta.Nabinduj(Me, "OsobaInfo.", luPanelInfoParametre)
        UPnaleInfoAdresaOsobyTrvala.Nabinduj(Me, "OsobaInfo.AdrseaTrvalPobytu.", luPanelInfoParametre)
        UPnaleInfoAdresaOsobyPrechod.Nabinduj(Me, "OsobaInfo.AdrseaPrechPobytu.", luPanelInfoParametre)


        BindXpoDateEdit(BDateEditDatumzapisu, "DatumZapisu")
        UPanelInfoArchiv1.Nabinduj(Me, "", luPanelInfoParametre)


        ' Each array lists the columns shown in the lookup's dropdown.
        BindXpoLookup(bLookUpEditXpcCirkZbor, "Nazov", luPanelInfoParametre.lXPCollectionSunCirkZbor, "CirkZbor!", New String() {"Nazov", "Popis", "SpravcaCirkZboru.CeleMeno", "MestoCirkZborbu.NazovObce", "TypCirkZboru"})
        bindXpoLookup(bLookUpEditXpcVieroNove, "Nazov", luPanelInfoParametre.lXPCollectionSunVierovyznanie, "NoveVierovyznanie!", New String() {"Nazov"})


        BindSearchLookUpEdit(BSearchLookUpEditKnaz, "CeleMeno", luPanelInfoParametre.lServerCollectionKnazi, "Knaz!", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})
        BindSearchLookUpEdit(BSearchLookUpEditZapisal, "CeleMeno", luPanelInfoParametre.lServerCollectionZapisal, "Zapisal!", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})

        ' Shows the record's Prilohy collection in the attachment grid.
        UPanelGridFileSelneRix1.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)


        ' Runs last, after all bindings are in place.
        InitPanels()
    End Sub

    Public Overrides Sub InitPanels()
        MyBase.InitPanels()
    End Sub


    ''' <summary>
    ''' Each button handler does no work itself and only calls a method on the edit object.
    ''' </summary>
    Private Sub BSimpleButtonVyctSpisu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonVyctSpisu.Click
        EditObjectEcmvystupeny.ZapisOsobu()
    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton1.Click
        EditObjectEcmvystupeny.ZapisAdrseuTrvaluOsoby()
    End Sub

    Private Sub BSimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton2.Click
        EditObjectEcmvystupeny.ZapisAdrseuPrechodOsoby()
    End Sub


End Class
End Namespace
