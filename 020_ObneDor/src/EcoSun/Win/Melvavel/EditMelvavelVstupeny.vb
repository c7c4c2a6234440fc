' Edit form for a tMelvavelVstupeny record that belongs to a parent tMelvavelOsoba. The
' constructor taking EditDetailParametre runs InitProperties after InitializeComponent, so the
' controls exist before they are bound. InitProperties binds controls to the edit object and its
' Osoba, then builds one uPanelInfoParametre that the info panels and lookup editors share. The
' buttons hand their work to methods on the edit object.
Option Explicit On
Option Strict On
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.uPanelInfoParametre
Imports ObneDor.EcoSun.Data.Melvavel
Namespace EcoSun.Win.Melvavel
Public Class EditMelvavelVstupeny

    Private lServerCollectionManzel As XPServerCollectionSourceSun
    Private luPanelInfoParametre As uPanelInfoParametre

    Public ReadOnly Property EditObjectMelvavelVstupenia() As ObneDor.EcoSun.Data.Melvavel.tMelvavelVstupeny
        Get
            ' Throws if the edit object is not a tMelvavelVstupeny.
            Return CType(Me.EditObject, tMelvavelVstupeny)
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only this constructor calls InitProperties, so a form built with the parameterless
    ''' constructor has no bindings.
    ''' </summary>
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        If Me.EditMod = EditMod.NovyZaznam Then
            EditObjectMelvavelVstupenia.Osoba = CType(Me.ParentObject, tMelvavelOsoba)
            EditObjectMelvavelVstupenia.ZapisPriNovom()
        End If
        Me.BindXpoRtfPanel(Me.RtFpanelPoznamka, "Poznamka")
        Me.BindXpoTextEdit(Me.BTextEditIDCislo, "EvidencneCislo")
        ' This is a one-time copy, not a binding, formatted with the current culture's short date
        ' pattern. Later changes to the birth date do not update this field.
        Me.BTextEditDatumNarodenia.EditValue = EditObjectMelvavelVstupenia.Osoba.DatumNarodenia.ToShortDateString
        Me.BindXpoDateEdit(Me.BDateEditDatumVstupenia, "DatumVstupenia")
        Me.BindXpoTextEdit(Me.BTextEditRok, "Rok")
        Me.BindXpoTextEdit(Me.BTextEditMiestoNarodenia, "Osoba.MiestoNarodenia.NazovObce")
        Me.BindXpoTextEdit(Me.BTextEditEvidCisloOs, "Osoba.EVidCislo")
        Me.BindXpoTextEdit(Me.BTextEditDieta, "Osoba.CeleMeno")
        Me.BindXpoTextEdit(Me.BTextEditCeleMelvavelMeno, "Osoba.CeleMeno")

        ' One parameter object, built from the form's unit of work and this record's Oid, is
        ' shared by the three info panels, the archive panel and the lookup collections below. It
        ' must exist before any of them are bound.
        luPanelInfoParametre = New uPanelInfoParametre(CType(EditUnitOfWork, UnitOfWorkEcoSun), EditObjectMelvavelVstupenia.Oid)
        ' Each panel gets a property-path prefix ending in a dot, placing its fields under
        ' OsobaInfo.
        UPnaleInfoDieta.Nabinduj(Me, "OsobaInfo.", luPanelInfoParametre)
        UPnaleInfoAdresaOsobyTrvala.Nabinduj(Me, "OsobaInfo.AdrseaTrvalPobytu.", luPanelInfoParametre)
        UPnaleInfoAdresaOsobyPrechod.Nabinduj(Me, "OsobaInfo.AdrseaPrechPobytu.", luPanelInfoParametre)

        Me.BindXpoDateEdit(Me.BDateEditDatumzapisu, "DatumZapisu")
        Me.BindImageComboBoxEditEnum(Me.BEnumGridLookUpEditStav, GetType(EnumStavOsoby), "StavOsoby")
        UPanelInfoArchiv1.Nabinduj(Me, "", luPanelInfoParametre)

        Me.BindXpoDateEdit(Me.BDateEditDatumKrstu, "DatumKrstu")
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditMestoKrstu, tObce.Fields.NazovObce.PropertyName, luPanelInfoParametre.lServerCollectionObce, "MiestoKrstu!", New String() {tObce.Fields.NazovObce.PropertyName})

        Me.BindXpoLookup(Me.BLookUpEditXpcPovodVierovyz, "Nazov", luPanelInfoParametre.lXPCollectionSunVierovyznanie, "VierovyznaniePovod!", New String() {"Nazov"})
        Me.BindXpoLookup(Me.BLookUpEditXpcCirkZbor, "Nazov", luPanelInfoParametre.lXPCollectionSunCirkZbor, "CirkZbor!", New String() {"Nazov", "Popis", "SpravcaCirkZboru.CeleMeno", "MestoCirkZborbu.NazovObce", "TypCirkZboru"})

        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditKnaz, "CeleMeno", luPanelInfoParametre.lServerCollectionKnazi, "Knaz!", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditZapisal, "CeleMeno", luPanelInfoParametre.lServerCollectionZapisal, "Zapisal!", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})
        ' Binds the file grid to the edit object's Prilohy collection.
        Me.UPanelGridFileEcoSun1.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
        ' Runs last, after every binding is in place.
        InitPanels()
    End Sub

    Public Overrides Sub InitPanels()
        MyBase.InitPanels()
    End Sub

    ''' <summary>
    ''' Jednotlivé tlačidiel na editplých formách
    ''' </summary>
    Private Sub BSimpleButtonVyctSpisu_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVyctSpisu.Click
        ' The button only calls the edit object's method; nothing here refreshes the controls
        ' afterward.
        EditObjectMelvavelVstupenia.ZapisOsobu()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        EditObjectMelvavelVstupenia.ZapisAdrseuTrvaluOsoby()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        EditObjectMelvavelVstupenia.ZapisAdrseuPrechodOsoby()
    End Sub
End Class
End Namespace
