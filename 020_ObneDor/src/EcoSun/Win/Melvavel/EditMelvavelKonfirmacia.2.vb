' Provides the detail edit form for a tMelvavelKonfirmacia object, on top of the _frmEditDetail
' base form. The parameterized constructor runs InitProperties, which binds the form's editors to
' properties of the edit object, mostly by string property paths. In New mode it first links the
' object to the parent tMelvavelOsoba. A shared uPanelInfoParametre supplies the lookup
' collections used by the info panels and lookups. Each button hands one copy step to a Zapis
' method on the edit object.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Xml
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.Services
Imports DevExpress.Utils
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo

Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelKonfirmacia
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Typed view of EditObject. CType throws InvalidCastException if the edit object is not a
    ''' tMelvavelKonfirmacia.
    ''' </summary>
    Public ReadOnly Property EditObjectMelvavelKonfirmacia As tMelvavelKonfirmacia
        Get
            Return CType(EditObject, tMelvavelKonfirmacia)
        End Get
    End Property

    ''' <summary>
    ''' Runs only InitializeComponent and does not call InitProperties, so a form built this way has
    ''' no editors bound to any object.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' The base constructor runs first, then InitializeComponent. InitProperties comes last because
    ''' it uses the controls created there.
    ''' </summary>
    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Call InitProperties()

    End Sub
    Private Sub InitProperties()
        If (EditMod = Fw.Win.EditMod.New) Then
            ' Osoba is set before ZapisPriNovom runs. CType throws if ParentObject is not a
            ' tMelvavelOsoba.
            EditObjectMelvavelKonfirmacia.Osoba = CType(ParentObject, tMelvavelOsoba)
            Call EditObjectMelvavelKonfirmacia.ZapisPriNovom()
        End If

        ' Built from the form's unit of work and the object's Oid. Every Nabinduj call and lookup
        ' below reads its collections from this one instance, so it has to exist before them.
        luPanelInfoParametre = New uPanelInfoParametre(Me.EditUnitOfWork, EditObjectMelvavelKonfirmacia.Oid)

        BindXpoRtfPanel(Me.RtFpanelPoznamka, "Poznamka")
        BindXpoRtfPanel(Me.RtFpanelKonfirmVers, "KonfirmVers")


        BindXpoTextEdit(BTextEditIDCislo, "EvidencneCislo")

        ' Filled once as a short date string rather than bound, so later changes to Osoba are not
        ' shown on the form.
        Me.BTextEditDatumNarodenia.EditValue = Me.EditObjectMelvavelKonfirmacia.Osoba.DatumNarodenia.ToShortDateString

        BindXpoDateEdit(BDateEditDatumKonfirm, "DatumKonfirmacie")

        BindXpoTextEdit(BTextEditChramKonfirmacie, "ChramKazualie")
        BindXpoTextEdit(BTextEditPoznamka2, "Poznamka2")
        BindXpoTextEdit(BTextEditRok, "Rok")


        ' Dotted paths bind through Osoba's navigation properties to the related object's field.
        BindXpoTextEdit(BTextEditMiestoNarodenia, "Osoba.MiestoNarodenia.NazovObce")

        BindXpoTextEdit(BTextEditEvidCisloOs, "Osoba.EVidCislo")

        BindXpoTextEdit(BTextEditDieta, "Osoba.CeleMeno")

        ' Each prefix ends with a dot so the panel can append its own property names to form full
        ' paths.
        UPnaleInfoDieta.Nabinduj(Me, "OsobaInfo.", luPanelInfoParametre)

        UPnaleInfoAdresaOsobyTrvala.Nabinduj(Me, "OsobaInfo.AdrseaTrvalPobytu.", luPanelInfoParametre)

        UPnaleInfoAdresaOsobyPrechod.Nabinduj(Me, "OsobaInfo.AdrseaPrechPobytu.", luPanelInfoParametre)


        BindXpoTextEdit(BTextEditOtec, "Otec.CeleMeno")

        ' Only the Otec and Matka panels get the extra True flag and an enumTypOsoby value.
        UPnaleInfoOtec.Nabinduj(Me, "OtecInfo.", luPanelInfoParametre, True, enumTypOsoby.Otec)

        UPnaleInfoAdresaOtecTrvala.Nabinduj(Me, "OtecInfo.AdrseaTrvalPobytu.", luPanelInfoParametre)


        BindXpoTextEdit(BTextEditCeleMelvavelMeno, "Osoba.CeleMeno")

        BindXpoTextEdit(BTextEditMatka, "Matka.CeleMeno")

        UPnaleInfoMatka.Nabinduj(Me, "MatkaInfo.", luPanelInfoParametre, True, enumTypOsoby.Matka)

        UPnaleInfoAdresaMatkaTrvala.Nabinduj(Me, "MatkaInfo.AdrseaTrvalPobytu.", luPanelInfoParametre)


        UPanelInfoArchiv1.Nabinduj(Me, "", luPanelInfoParametre)

        BindXpoDateEdit(BDateEditDatumzapisu, "DatumZapisu")

        BindImageComboBoxEditEnum(BEnumGridLookUpEditDomKrstu, GetType(EnumDomKrstu), "DomKonfirmacie")

        ' MiestoKonfirmacie and MiestoKrstu both pick from the same lServerCollectionObce. Rows
        ' are shown and searched by NazovObce.
        BindSearchLookUpEdit(BSearchLookUpEditMiestoKrstu, tObce.Fields.NazovObce.PropertyName, luPanelInfoParametre.lServerCollectionObce, "MiestoKonfirmacie!", {tObce.Fields.NazovObce.PropertyName})


        BindXpoDateEdit(BDateEditDatumKrstu, "DatumKrstu")

        BindSearchLookUpEdit(BSearchLookUpEditMestoKrstu, tObce.Fields.NazovObce.PropertyName, luPanelInfoParametre.lServerCollectionObce, "MiestoKrstu!", {tObce.Fields.NazovObce.PropertyName})


        UPanelInfoPlan1.Nabinduj(Me, "", luPanelInfoParametre)

        BindXpoLookup(BLookUpEditXpcCirkZbor, "Nazov", luPanelInfoParametre.lXPCollectionSunCirkZbor, "CirkZbor!", {"Nazov", "Popis", "SpravcaCirkZboru.CeleMeno", "MestoCirkZborbu.NazovObce", "TypCirkZboru"})

        ' Knaz and Zapisal show the same columns but read from separate collections.
        BindSearchLookUpEdit(BSearchLookUpEditKnaz, "CeleMeno", luPanelInfoParametre.lServerCollectionKnazi, "Knaz!", {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})
        BindSearchLookUpEdit(BSearchLookUpEditZapisal, "CeleMeno", luPanelInfoParametre.lServerCollectionZapisal, "Zapisal!", {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})


        ' Binds the attachments grid as a child editor of the edit object's Prilohy collection.
        UPanelGridFileEcoSun1.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)

        ' Runs after every binding so that panel setup sees the fully bound form.
        Call InitPanels()


    End Sub

    ''' <summary>
    ''' Only calls the base implementation, so panel setup here is the same as in _frmEditDetail.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()

    End Sub

    ''' <summary>
    ''' Each button handler calls a single Zapis method on the edit object. Nothing is checked or
    ''' refreshed on the form afterwards.
    ''' </summary>
    Private Sub BSimpleButtonVyctSpisu_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonVyctSpisu.Click
        Me.EditObjectMelvavelKonfirmacia.ZapisOsobu()
    End Sub

    Private Sub BSimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton1.Click
        Me.EditObjectMelvavelKonfirmacia.ZapisAdrseuTrvaluOsoby()
    End Sub

    Private Sub BSimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton2.Click
        Me.EditObjectMelvavelKonfirmacia.ZapisAdrseuPrechodOsoby()
    End Sub

    Private Sub BSimpleButton4_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton4.Click
        Me.EditObjectMelvavelKonfirmacia.ZapisOtca()
    End Sub

    Private Sub BSimpleButton3_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton3.Click
        Me.EditObjectMelvavelKonfirmacia.ZapisAdrseuOtca()
    End Sub

    Private Sub BSimpleButton6_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton6.Click
        Me.EditObjectMelvavelKonfirmacia.ZapisMatku()
    End Sub

    Private Sub BSimpleButton5_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton5.Click
        Me.EditObjectMelvavelKonfirmacia.ZapisAdrseuMatku()

    End Sub
End Class
End Namespace
