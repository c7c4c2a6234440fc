' A detail edit form for a payment record tied to a person. The parameter constructor builds the
' controls and then calls InitProperties. For a new record, InitProperties attaches the parent
' object as the person and calls ZapisPriNovom, then binds the controls to payment fields and the
' person's nested fields. The info panels share one uPanelInfoParametre, built from the edit unit
' of work and the record's Oid, which also supplies the lookup collections. Three buttons hand off
' directly to methods on the edited payment.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.Melvavel
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelPlatby : Inherits _frmEditDetail

    ''' <summary>
    ''' Typed view of EditObject. The conversion is implicit, so it fails at first access if the
    ''' edit object is not a tMelvavelPlatba.
    ''' </summary>
    Public ReadOnly Property EditObjectMelvavelPlatba As tMelvavelPlatba
        Get
            Return Me.EditObject
        End Get
    End Property

    ''' <summary>
    ''' Builds the controls only; no bindings, lookups or panels are set up on this path.
    ''' </summary>
    Sub New()
        InitializeComponent()
    End Sub

    Sub New(EDP As EditDetailParametre)
        ' The base constructor takes the parameters first, since InitProperties then reads base
        ' members such as EditMod, EditObject and ParentObject.
        MyBase.New(EDP)
        'Init Components
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' The person is set before ZapisPriNovom and before any binding, so the bound Osoba fields
        ' show the new person.
        If EditMod = EditMod.CreateNew Then
            Me.EditObjectMelvavelPlatba.Osoba = Me.ParentObject
            Me.EditObjectMelvavelPlatba.ZapisPriNovom()
        End If

        Me.BindXpoRtfPanel(Me.RtFpanelPoznamka, "Poznamka")
        Me.BindXpoTextEdit(Me.BTextEditIDCislo, "EvidencneCislo")
        Me.BindXpoDateEdit(Me.bDateEditDatVytvPlatby, "DatumVytvoreniaCP")
        Me.BindXpoDateEdit(Me.BDateEditDatPovinnZaplat, "DatumPovinnostiZaplateniaCP")
        Me.BindXpoCheckEdit(Me.BCheckEditPovinnaPLatba, "PovinnaPLatba")
        Me.BindXpoCheckEdit(Me.BCheckEditZaplatene, "Zaplatene")
        Me.BindXpoTextEdit(Me.BTextEditNazov, "Nazov")
        Me.BindXpoTextEdit(Me.BTextEditPopis, "Popis")
        Me.BindXpoTextEdit(Me.BCalcEditVyskaPlatby, "NavrhHodnota")
        Me.BindXpoTextEdit(Me.BCalcEditZaplatenaSuma, "ZaplatenaHodnota")

        ' Copied once as text rather than bound, so it does not refresh if the person changes, and
        ' it throws if Osoba is Nothing.
        Me.BTextEditDatumNarodenia.EditValue = Me.EditObjectMelvavelPlatba.Osoba.DatumNarodenia.ToShortDateString
        Me.BindXpoDateEdit(Me.BDateEditDatumZaplatenia, "DatumZaplateniaCP")

        Me.BindXpoTextEdit(Me.BTextEditRok, "Rok")
        Me.BindXpoTextEdit(Me.BTextEditZaRok, "ZaRok")
        Me.BindXpoTextEdit(Me.BTextEditMiestoNarodenia, "Osoba.MiestoNarodenia.NazovObce")
        Me.BindXpoTextEdit(Me.BTextEditEvidCisloOs, "Osoba.EVidCislo")
        Me.BindXpoTextEdit(Me.BTextEditDieta, "Osoba.CeleMeno")
        Me.BindXpoTextEdit(Me.BTextEditCeleMelvavelMeno, "Osoba.CeleMeno")


        ' The shared parameter object must exist before the panels and the lookups below that read
        ' its collections.
        Me.luPanelInfoParametre = New uPanelInfoParametre(Me.EditUnitOfWork, Me.EditObjectMelvavelPlatba.Oid)
        ' Each prefix is the property path under which that panel binds its fields; an empty
        ' prefix binds at the root.
        Me.UPnaleInfoDieta.Nabinduj(Me, "OsobaInfo.", luPanelInfoParametre)
        Me.UPanelInfoArchiv1.Nabinduj(Me, "", luPanelInfoParametre)
        Me.UPnaleInfoAdresaOsobyTrvala.Nabinduj(Me, "OsobaInfo.AdrseaTrvalPobytu.", luPanelInfoParametre)
        Me.UPnaleInfoAdresaOsobyPrechod.Nabinduj(Me, "OsobaInfo.AdrseaPrechPobytu.", luPanelInfoParametre)


        Me.BindXpoDateEdit(Me.BDateEditDatumzapisu, "DatumZapisu")
        Me.BindImageComboBoxEditEnum(Me.BEnumGridLookUpEditTypPLatby, GetType(EnumTypPlatby), "TypPlatby")
        Me.BindXpoLookup(Me.BLookUpEditXpcCirkZbor, "Nazov", Me.luPanelInfoParametre.lXPCollectionSunCirkZbor, "CirkZbor!", {"Nazov", "Popis", "SpravcaCirkZboru.CeleMeno", "MestoCirkZborbu.NazovObce", "TypCirkZboru"})

        ' A new server collection over all tMelvavelZbierky in the edit unit of work is built each time
        ' the form opens. It is not filtered by person or year.
        Dim rtt As New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tMelvavelZbierky))
        Me.BindSearchLookUpEdit(Me.BLookUpEditXpcZbierka, "Nazov", rtt, "Zbierka!", {"Nazov", "Popis", "TypPlatby", "ZaRok", "DatumPovinnostiZaplateniaCP", "NavrhHodnota"})

        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditKnaz, "CeleMeno", Me.luPanelInfoParametre.lServerCollectionKnazi, "Knaz!", {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditZapisal, "CeleMeno", Me.luPanelInfoParametre.lServerCollectionZapisal, "Zapisal!", {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})

        ' Attachments are edited as a child collection of the payment's Prilohy property.
        Me.UPanelGridFileSelneRix1.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, Me.AplikaciaWin, True)
        ' Runs last, after every binding is in place.
        Me.InitPanels()
    End Sub

    Public Overloads Overrides Sub InitPanels()
        MyBase.InitPanels()
    End Sub

    ''' <summary>
    ''' Like the two handlers below, this only calls the payment method; nothing is saved here.
    ''' </summary>
    Private Sub BSimpleButtonVyctSpisu_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVyctSpisu.Click
        Me.EditObjectMelvavelPlatba.ZapisOsobu()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Me.EditObjectMelvavelPlatba.ZapisAdrseuTrvaluOsoby()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Me.EditObjectMelvavelPlatba.ZapisAdrseuPrechodOsoby()
    End Sub


    Private Sub UPnaleInfoDieta_Load(sender As Object, e As EventArgs) Handles UPnaleInfoDieta.Load

    End Sub
End Class
End Namespace
