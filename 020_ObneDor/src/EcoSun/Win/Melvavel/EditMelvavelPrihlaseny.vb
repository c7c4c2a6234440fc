' Edit detail form for one tMelvavelPrihlaseny record, hosted by the framework's _frmEditDetail
' base. The parameterised constructor runs the base setup, then the designer layout, then
' InitProperties, which binds the editors to properties of the edited object. For a new record, it
' first makes the parent object the record's Osoba. It builds one uPanelInfoParametre that the
' info panels and the lookup editors share as their data source. Three buttons hand work to copy
' methods on the edited object.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelPrihlaseny
    Inherits ObneDor.Fw.Win._frmEditDetail


    ''' <summary>
    ''' Runs only the designer layout and binds nothing, so a form built this way has no edited
    ''' object wired to its controls.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

    End Sub


    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Must follow InitializeComponent, because the bindings need the designer controls to
        ' exist.
        Call InitProperties()
    End Sub

    Private Sub InitProperties()

        ' For a new record, Osoba is set and ZapisPriNovom is called before any binding, so
        ' bindings on "Osoba." paths read the parent person and not an empty reference.
        If Me.EditMod = Fw.Win.EditMod.EditNew Then
            Me.EditObjectMelvavelPrihlasenie.Osoba = ParentObject
            Me.EditObjectMelvavelPrihlasenie.ZapisPriNovom()
        End If

        Me.BindXpoRtfPanel(Me.RtFpanelPoznamka, tMelvavelPrihlaseny.Fields.Poznamka.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditIDCislo, tMelvavelPrihlaseny.Fields.EvidencneCislo.PropertyName)
        ' The birth date is copied once as short-date text rather than bound, so later changes to
        ' the person's birth date do not refresh this editor.
        Me.BTextEditDatumNarodenia.EditValue =
            CType(EditObjectMelvavelPrihlasenie.Osoba, tOsoba).DatumNarodenia.ToShortDateString
        Me.BindXpoDateEdit(Me.BDateEditDatumPrihlasenia, tMelvavelPrihlaseny.Fields.DatumPrihlasenia.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditRok, tMelvavelPrihlaseny.Fields.Rok.PropertyName)

        Me.BindXpoTextEdit(Me.BTextEditMiestoNarodenia, "Osoba.MiestoNarodenia.NazovObce")
        Me.BindXpoTextEdit(Me.BTextEditEvidCisloOs, "Osoba.EVidCislo")
        ' The same full-name path is bound to two editors, so both show the same name.
        Me.BindXpoTextEdit(Me.BTextEditDieta, tMelvavelPrihlaseny.Fields.Osoba.CeleMeno.FullName)
        Me.BindXpoTextEdit(Me.BTextEditCeleMelvavelMeno, tMelvavelPrihlaseny.Fields.Osoba.CeleMeno.FullName)

        ' Built from the form's unit of work and the record's Oid; every panel and lookup below
        ' reads its collections from it, so it must exist before they are bound.
        luPanelInfoParametre = New uPanelInfoParametre(Me.EditUnitOfWork, Me.EditObjectMelvavelPrihlasenie.Oid)

        ' Each info panel gets a prefix ending in a dot, which it presumably places before its own
        ' member names; the archive panel further down gets an empty prefix, so it would bind from
        ' the record itself.
        Me.UPnaleInfoDieta.Nabinduj(Me, "OsobaInfo.", Me.luPanelInfoParametre)
        Me.UPnaleInfoAdresaOsobyTrvala.Nabinduj(Me, "OsobaInfo.AdrseaTrvalPobytu.", Me.luPanelInfoParametre)
        Me.UPnaleInfoAdresaOsobyPrechod.Nabinduj(Me, "OsobaInfo.AdrseaPrechPobytu.", Me.luPanelInfoParametre)

        Me.BindXpoDateEdit(Me.BDateEditDatumzapisu, tMelvavelPrihlaseny.Fields.DatumZapisu.PropertyName)
        Me.BindImageComboBoxEditEnum(Me.BEnumGridLookUpEditStav, GetType(EnumStavOsoby), tMelvavelPrihlaseny.Fields.StavOsoby.PropertyName)
        Me.UPanelInfoArchiv1.Nabinduj(Me, "", luPanelInfoParametre)

        'konfirmácia
        Me.BindXpoDateEdit(Me.BDateEditDatumKonfirmacie, tMelvavelPrihlaseny.Fields.DatumKonfirmacie.PropertyName)
        ' The confirmation place and the baptism place draw on the same collection of
        ' municipalities and display the municipality name.
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditMiestoKonfirm, tObce.Fields.NazovObce.PropertyName, luPanelInfoParametre.lServerCollectionObce,
                                tMelvavelPrihlaseny.Fields.MiestoKonfirmacie.PropertyName + "!", {tObce.Fields.NazovObce.PropertyName})

        Me.BindXpoDateEdit(Me.BDateEditDatumKrstu, tMelvavelPrihlaseny.Fields.DatumKrstu.PropertyName)
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditMestoKrstu, tObce.Fields.NazovObce.PropertyName, luPanelInfoParametre.lServerCollectionObce,
                                tMelvavelPrihlaseny.Fields.MiestoKrstu.PropertyName + "!", {tObce.Fields.NazovObce.PropertyName})

        ' The current and the original church congregation share one collection and the same
        ' column set, so a change to one column list should be matched in the other.
        Me.BindXpoLookup(Me.BLookUpEditXpcCirkZbor, tsCirkevnyZbor.Fields.Nazov.PropertyName, luPanelInfoParametre.lXPCollectionSunCirkZbor,
                               tMelvavelPrihlaseny.Fields.CirkZbor.PropertyName + "!",
                                           {tsCirkevnyZbor.Fields.Nazov.PropertyName, tsCirkevnyZbor.Fields.Popis.PropertyName,
                                           "SpravcaCirkZboru.CeleMeno", "MestoCirkZborbu.NazovObce",
                                           tsCirkevnyZbor.Fields.TypCirkZboru.PropertyName})

        Me.BindXpoLookup(Me.BLookUpEditXpcPovodnaCirkZbor, tsCirkevnyZbor.Fields.Nazov.PropertyName, luPanelInfoParametre.lXPCollectionSunCirkZbor,
                               tMelvavelPrihlaseny.Fields.CirkZborPovodna.PropertyName + "!",
                                           {tsCirkevnyZbor.Fields.Nazov.PropertyName, tsCirkevnyZbor.Fields.Popis.PropertyName,
                                           "SpravcaCirkZboru.CeleMeno", "MestoCirkZborbu.NazovObce",
                                           tsCirkevnyZbor.Fields.TypCirkZboru.PropertyName})

        BindSearchLookUpEdit(BSearchLookUpEditKnaz, tOsoba.Fields.CeleMeno.PropertyName, luPanelInfoParametre.lServerCollectionKnazi,
                             tMelvavelPrihlaseny.Fields.Knaz.PropertyName + "!",
                             {tOsoba.Fields.Priezvisko.PropertyName, tOsoba.Fields.Meno.PropertyName,
                              tOsoba.Fields.DatumNarodenia.PropertyName, "PostovaAdresa.CelaAdresa"})

        BindSearchLookUpEdit(BSearchLookUpEditZapisal, tOsoba.Fields.CeleMeno.PropertyName, luPanelInfoParametre.lServerCollectionZapisal,
                             tMelvavelPrihlaseny.Fields.Zapisal.PropertyName + "!",
                             {tOsoba.Fields.Priezvisko.PropertyName, tOsoba.Fields.Meno.PropertyName,
                              tOsoba.Fields.DatumNarodenia.PropertyName, "PostovaAdresa.CelaAdresa"})

        ' The attachments grid edits the record's Prilohy collection as a child of this record.
        Me.UPanelGridFileEcoSun1.InitAsChildEdit(Me.EditObject, tMelvavelPrihlaseny.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)
        ' Runs after all bindings are in place.
        Call InitPanels()
    End Sub


    ''' <summary>
    ''' Adds nothing to the base panel setup yet, but gives a place for form-specific panel
    ''' initialisation.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()

    End Sub

    ''' <summary>
    ''' Each button simply delegates to a copy method on the edited record.
    ''' </summary>
    Private Sub BSimpleButtonVyctSpisu_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVyctSpisu.Click
        EditObjectMelvavelPrihlasenie.ZapisOsobu()
    End Sub
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        EditObjectMelvavelPrihlasenie.ZapisAdrseuTrvaluOsoby()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        EditObjectMelvavelPrihlasenie.ZapisAdrseuPrechodOsoby()
    End Sub

    ''' <summary>
    ''' Every use of the edited object in this form assumes it is a tMelvavelPrihlaseny.
    ''' </summary>
    Public ReadOnly Property EditObjectMelvavelPrihlasenie As tMelvavelPrihlaseny
        Get
            ' The base EditObject is converted implicitly to the typed record, so any other object
            ' type fails here with an invalid cast.
            Return Me.EditObject
        End Get
    End Property
End Class
End Namespace
