' An edit form for a tMelvavelOdhlaseny record. The parameterized constructor runs InitProperties,
' which first sets up a new record and then binds editors to property paths on the edit object,
' many of them reaching through Osoba into related records. One uPanelInfoParametre, built from
' the unit of work and the record's Oid, is shared by the info panels and supplies the lookup
' collections. The buttons call copy methods on the edit object, and bound editors then show the
' copied values.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data.Melvavel
Imports DevExpress.Data.Linq
#If SilverlightApi = 0 Then
Imports ObneDor.Fw.Win
#End If
Namespace EcoSun.Win.Melvavel
Public Class EditMelvavelOdhlaseny


#Region "Items"
    Private lServerCollectionManzel As Fw.Data.XPServerCollectionSourceSun
    Private luPanelInfoParametre As uPanelInfoParametre


    ''' <summary>
    ''' Converts EditObject to tMelvavelOdhlaseny implicitly, so this form only works when the base form
    ''' edits a tMelvavelOdhlaseny.
    ''' </summary>
    Public ReadOnly Property EditObjectMelvavelOdhlaseny() As tMelvavelOdhlaseny
        Get
            Return Me.EditObject
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The designer constructor skips InitProperties, so no bindings exist when this overload is
    ''' used.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub
    Private Sub InitProperties()

        ' Only new records get the parent object as Osoba and the ZapisPriNovom defaults. This
        ' runs before any binding, so the editors show the filled values.
        If Me.EditMod = Fw.Win.EditMod.eNew Then

            Me.EditObjectMelvavelOdhlaseny.Osoba = Me.ParentObject
            Me.EditObjectMelvavelOdhlaseny.ZapisPriNovom()
        End If

        BindXpoRtfPanel(RtFpanelPoznamka, "Poznamka")

        BindXpoTextEdit(BTextEditIDCislo, "EvidencneCislo")

        BTextEditDatumNarodenia.EditValue = DirectCast(Me.EditObjectMelvavelOdhlaseny.Osoba, Data.tOsoba).DatumNarodenia.ToShortDateString



        BindXpoDateEdit(BDateEditDatumOdhlasenia, "DatumOdhlasenia")
        BindXpoTextEdit(BTextEditRok, tMelvavelOdhlaseny.Fields.Rok.PropertyName)


        ' Dotted paths follow references: Osoba, then MiestoNarodenia, then NazovObce.
        BindXpoTextEdit(BTextEditMiestoNarodenia, tMelvavelOdhlaseny.Fields.Osoba.PropertyName & "." & tOsoba.Fields.MiestoNarodenia.PropertyName & "." & tRiesitelskyObvod.Fields.NazovObce.PropertyName)

        BindXpoTextEdit(BTextEditEvidCisloOs, tMelvavelOdhlaseny.Fields.Osoba.PropertyName & "." & tOsoba.Fields.EVidCislo.PropertyName)
        ' Both text edits bind the same Osoba.CeleMeno path, so they always show the same name.
        BindXpoTextEdit(BTextEditDieta, tMelvavelOdhlaseny.Fields.Osoba.PropertyName & "." & tOsoba.Fields.CeleMeno.PropertyName)
        BindXpoTextEdit(BTextEditCeleMelvavelMeno, tMelvavelOdhlaseny.Fields.Osoba.PropertyName & "." & tOsoba.Fields.CeleMeno.PropertyName)


        ' The parameter object has to exist before the panels and lookups below use it, because
        ' they read its collections.
        luPanelInfoParametre = New uPanelInfoParametre(Me.EditUnitOfWork, EditObjectMelvavelOdhlaseny.Oid)
        UPnaleInfoDieta.Nabinduj(Me, tMelvavelOdhlaseny.Fields.OsobaInfo.PropertyName & ".", luPanelInfoParametre)
        ' Each panel gets a path prefix ending in a dot, and it appends its own field names under
        ' OsobaInfo.
        UPnaleInfoAdresaOsobyTrvala.Nabinduj(Me, tMelvavelOdhlaseny.Fields.OsobaInfo.PropertyName & ".AdrseaTrvalPobytu.", luPanelInfoParametre)
        UPnaleInfoAdresaOsobyPrechod.Nabinduj(Me, tMelvavelOdhlaseny.Fields.OsobaInfo.PropertyName & ".AdrseaPrechPobytu.", luPanelInfoParametre)


        BindXpoDateEdit(BDateEditDatumzapisu, tMelvavelOdhlaseny.Fields.DatumZapisu.PropertyName)

        ' An empty prefix binds this panel to fields directly on the edit object.
        UPanelInfoArchiv1.Nabinduj(Me, "", luPanelInfoParametre)

        BindXpoLookup(BLookUpEditXpcCirkZbor, "Nazov", luPanelInfoParametre.lXPCollectionSunCirkZbor, tMelvavelOdhlaseny.Fields.CirkZbor.PropertyName & "!", tCirkZbor.Fields.Nazov.PropertyName, tCirkZbor.Fields.Popis.PropertyName, tCirkZbor.Fields.SpravcaCirkZboru.PropertyName & "." & tOsoba.Fields.CeleMeno.PropertyName, tCirkZbor.Fields.MestoCirkZborbu.PropertyName & "." & tRiesitelskyObvod.Fields.NazovObce.PropertyName, tCirkZbor.Fields.TypCirkZboru.PropertyName)
        ' Both lookups draw from the same lXPCollectionSunCirkZbor collection but write to
        ' different properties, CirkZbor and CirkZborNova.
        BindXpoLookup(BLookUpEditXpcFialkaNova, "Nazov", luPanelInfoParametre.lXPCollectionSunCirkZbor, tMelvavelOdhlaseny.Fields.CirkZborNova.PropertyName & "!", tCirkZbor.Fields.Nazov.PropertyName, tCirkZbor.Fields.Popis.PropertyName, tCirkZbor.Fields.SpravcaCirkZboru.PropertyName & "." & tOsoba.Fields.CeleMeno.PropertyName, tCirkZbor.Fields.MestoCirkZborbu.PropertyName & "." & tRiesitelskyObvod.Fields.NazovObce.PropertyName, tCirkZbor.Fields.TypCirkZboru.PropertyName)


        ' The Knaz and Zapisal pickers use separate server collections from the parameter object
        ' but show the same person columns.
        BindSearchLookUpEdit(BSearchLookUpEditKnaz, "CeleMeno", luPanelInfoParametre.lServerCollectionKnazi, tMelvavelOdhlaseny.Fields.Knaz.PropertyName & "!", tOsoba.Fields.Priezvisko.PropertyName, tOsoba.Fields.Meno.PropertyName, tOsoba.Fields.DatumNarodenia.PropertyName, tOsoba.Fields.PostovaAdresa.PropertyName & "." & tAdresa.Fields.CelaAdresa.PropertyName)
        BindSearchLookUpEdit(BSearchLookUpEditZapisal, "CeleMeno", luPanelInfoParametre.lServerCollectionZapisal, tMelvavelOdhlaseny.Fields.Zapisal.PropertyName & "!", tOsoba.Fields.Priezvisko.PropertyName, tOsoba.Fields.Meno.PropertyName, tOsoba.Fields.DatumNarodenia.PropertyName, tOsoba.Fields.PostovaAdresa.PropertyName & "." & tAdresa.Fields.CelaAdresa.PropertyName)

        ' The attachment grid edits the Prilohy collection of the same EditObject, so its changes
        ' go through the form's object.
        UPanelGridFileEcoSun1.InitAsChildEdit(Me.EditObject, tMelvavelOdhlaseny.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        ' Panels are set up only after every binding above is in place.
        InitPanels()


    End Sub

    Public Overrides Sub InitPanels()
        MyBase.InitPanels()
    End Sub
    Private Sub BSimpleButtonVyctSpisu_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVyctSpisu.Click
        ' The edit object copies the person data itself, and the bound editors then reflect the
        ' result.
        EditObjectMelvavelOdhlaseny.ZapisOsobu()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        EditObjectMelvavelOdhlaseny.ZapisAdrseuTrvaluOsoby()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        EditObjectMelvavelOdhlaseny.ZapisAdrseuPrechodOsoby()
    End Sub
End Class
End Namespace
