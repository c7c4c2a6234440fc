' Edits one tMelvavelPohreb record on top of the base detail-edit form. The parameterized
' constructor hands the edit parameters to the base and builds the controls. InitProperties then
' links a new record to its parent person and binds the editors to record properties by path. It
' also wires the info panels for the person, the parents and the spouse through one shared
' uPanelInfoParametre, and ends with InitPanels. The buttons and the spouse lookup copy person or
' address data into the record through its Zapis methods.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelPohreb

    Inherits _frmEditDetail

    Public ReadOnly Property EditObjectMelvavelPohreb() As tMelvavelPohreb
        Get
            ' The edit object is converted to tMelvavelPohreb on each read, so this form works only
            ' with records of that type.
            Return Me.EditObject
        End Get
    End Property

    ''' <summary>
    ''' Builds the controls but skips InitProperties, so this form has no bound editors and no
    ''' linked record.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Sub New(ByVal EDP As EditDetailParametre)

        ' The base constructor receives the edit parameters first, because InitProperties then
        ' reads EditMod, ParentObject, EditObject and EditUnitOfWork.
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub

    Private Sub InitProperties()

        ' Only a new record is linked to its parent. The cast to tMelvavelOsoba throws if the
        ' parent is another type, and a Nothing parent leaves Osoba empty, which skips
        ' ZapisPriNovom.
        If Me.EditMod = ObneDor.Fw.Win.EditMod.Novy_zaznam Then
            Me.EditObjectMelvavelPohreb.Osoba = CType(Me.ParentObject, tMelvavelOsoba)
            If Me.EditObjectMelvavelPohreb.Osoba IsNot Nothing Then
                Me.EditObjectMelvavelPohreb.ZapisPriNovom()
            End If
        End If

        ' Bindings name record properties by string, so renaming a property of tMelvavelPohreb or of
        ' its related objects breaks only at run time.
        Me.BindXpoRtfPanel(Me.RtFpanelPoznamka, "Poznamka")

        Me.BindXpoTextEdit(Me.BTextEditIDCislo, "EvidencneCislo")

        ' DatumNarodenia is copied once as a short date string instead of being bound, so it is
        ' neither refreshed nor written back. Osoba must not be Nothing here, because it is
        ' dereferenced without a check.
        Me.BTextEditDatumNarodenia.EditValue = CType(EditObjectMelvavelPohreb.Osoba, tOsoba).DatumNarodenia.ToShortDateString
        Me.BindXpoTextEdit(Me.BTextEditRok, "Rok")
        ' A dotted path such as Osoba.MiestoNarodenia.NazovObce reaches through related objects of
        ' the record.
        Me.BindXpoTextEdit(Me.BTextEditMiestoNarodenia, "Osoba.MiestoNarodenia.NazovObce")
        Me.BindXpoTextEdit(Me.BTextEditEvidCisloOs, "Osoba.EVidCislo")
        Me.BindXpoTextEdit(Me.BTextEditDiagnoza, "Diagnoza")
        Me.BindXpoDateEdit(Me.BDateEditDatumPohrebu, "DatumPohrebu")
        Me.BindXpoDateEdit(Me.BDateEditDatumUmrtia, "DatumUmrtia")
        Me.BindXpoTextEdit(Me.BTextEditChramPohrebu, "ChramKazualie")
        Me.BindXpoTextEdit(Me.BTextEditPoznamka2, "Poznamka2")

        Me.UPanelInfoPlan2.Nabinduj(Me, "", Me.luPanelInfoParametre)
        Me.BindXpoTextEdit(Me.BTextEditDieta, "Osoba.CeleMeno")


        Me.UPanelInfoArchiv1.Nabinduj(Me, "", Me.luPanelInfoParametre)
        ' The parameter object is built from the form's unit of work and the record's Oid. The
        ' panels bound after this point and every lookup collection below read from this instance.
        Me.luPanelInfoParametre = New uPanelInfoParametre(Me.EditUnitOfWork, Me.EditObjectMelvavelPohreb.Oid)



        ' rodicov a manzelka
        Me.UPnaleInfoDieta.Nabinduj(Me, "OsobaInfo.", Me.luPanelInfoParametre)
        ' The prefix strings end in a dot and name nested objects of the record, such as
        ' OsobaInfo.AdrseaTrvalPobytu., so each panel covers one part of the record.
        Me.UPnaleInfoAdresaOsobyTrvala.Nabinduj(Me, "OsobaInfo.AdrseaTrvalPobytu.", Me.luPanelInfoParametre)
        Me.UPnaleInfoAdresaOsobyPrechod.Nabinduj(Me, "OsobaInfo.AdrseaPrechPobytu.", Me.luPanelInfoParametre)

        Me.BindXpoTextEdit(Me.BTextEditOtec, "Otec.CeleMeno")
        ' The parent panels pass two extra arguments, True and a person type, which the address
        ' panels do not.
        Me.UPnaleInfoOtec.Nabinduj(Me, "OtecInfo.", Me.luPanelInfoParametre, True, enumTypOsoby.Otec)
        Me.UPnaleInfoAdresaOtecTrvala.Nabinduj(Me, "OtecInfo.AdrseaTrvalPobytu.", Me.luPanelInfoParametre)

        Me.BindXpoTextEdit(Me.BTextEditMatka, "Matka.CeleMeno")
        Me.UPnaleInfoMatka.Nabinduj(Me, "MatkaInfo.", Me.luPanelInfoParametre, True, enumTypOsoby.Matka)
        Me.UPnaleInfoAdresaMatkaTrvala.Nabinduj(Me, "MatkaInfo.AdrseaTrvalPobytu.", Me.luPanelInfoParametre)

        ' posmrtky
        Me.BindXpoTextEdit(BTextEditCeleMelvavelMeno, "Osoba.CeleMeno")
        Me.BindXpoTextEdit(Me.BTextEditCintorinUlozurny, "CintorinUrny")
        Me.BindXpoTextEdit(Me.BTextEditCintrorin, "Cintorin")
        Me.BindXpoDateEdit(Me.BDateEditDatumzapisu, "DatumZapisu")
        Me.BindXpoDateEdit(Me.BDateEditDatumUlozUrny, "DatumUlozeniaUrny")
        ' Each GetType names the enum behind its combo box. The record property named in the last
        ' argument holds a value of that enum.
        Me.BindImageComboBoxEditEnum(Me.BEnumGridLookUpManzelpochovanyDo, GetType(EnumPochovanieDo), "PochovanieDo")
        Me.BindImageComboBoxEditEnum(Me.BEnumGridLookUpEditDomPohrebu, GetType(EnumDomPohrebu), "DomPohrebu")
        Me.BindImageComboBoxEditEnum(Me.BEnumGridLookUpEditTypPohrebu, GetType(EnumTypPohrebu), "TypPohrebu")
        ' A trailing ! in the binding path is the XPO syntax for binding to the referenced object
        ' itself rather than to its key. Here the editor shows NazovObce and takes its rows from
        ' lServerCollectionObce.
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditMiestoPohreu, tObce.Fields.NazovObce.PropertyName, Me.luPanelInfoParametre.lServerCollectionObce, "MiestoPohrebu!", New String() {tObce.Fields.NazovObce.PropertyName})
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditMiestoUlozurny, tObce.Fields.NazovObce.PropertyName, Me.luPanelInfoParametre.lServerCollectionObce, "MiestoUlozUrny!", New String() {tObce.Fields.NazovObce.PropertyName})

        Me.BindXpoDateEdit(Me.BDateEditDatumKrstu, "DatumKrstu")
        ' The baptism and confirmation places use the same place collection as the burial places,
        ' so all four lookups offer the same list.
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditMestoKrstu, tObce.Fields.NazovObce.PropertyName, Me.luPanelInfoParametre.lServerCollectionObce, "MiestoKrstu!", New String() {tObce.Fields.NazovObce.PropertyName})
        Me.BindXpoDateEdit(Me.BDateEditDatumKonfirm, "DatumKonfirmacie")
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditMiestoKonfirm, tObce.Fields.NazovObce.PropertyName, Me.luPanelInfoParametre.lServerCollectionObce, "MiestoKonfirmacie!", New String() {tObce.Fields.NazovObce.PropertyName})
        ' The church lookup reads from an XPCollection instead of a server collection and lists
        ' five properties, including paths through related objects.
        Me.BindXpoLookup(Me.BLookUpEditXpcCirkZbor, "Nazov", Me.luPanelInfoParametre.lXPCollectionSunCirkZbor, "CirkZbor!", {"Nazov", "Popis", "SpravcaCirkZboru.CeleMeno", "MestoCirkZborbu.NazovObce", "TypCirkZboru"})

        ' Knaz and KnazPriUrne share lServerCollectionKnazi, while Zapisal takes its rows from its
        ' own collection.
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditKnaz, "CeleMeno", Me.luPanelInfoParametre.lServerCollectionKnazi, "Knaz!", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditXnoKnazPriUrne, "CeleMeno", Me.luPanelInfoParametre.lServerCollectionKnazi, "KnazPriUrne!", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditZapisal, "CeleMeno", Me.luPanelInfoParametre.lServerCollectionZapisal, "Zapisal!", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})

        ' oddiel manzel
        Me.BindSearchLookUpEdit(Me.BSearchLookUpEditXnoKrstnyRodic1, "CeleMeno", Me.luPanelInfoParametre.VolneOsoby, "Manzel!", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})

        ' The spouse is picked from VolneOsoby in the lookup above. Its EditValueChanged handler
        ' below fills ManzelInfo, which this panel and the address panel show.
        Me.UPnaleInfoManzel.Nabinduj(Me, "ManzelInfo.", Me.luPanelInfoParametre, True, enumTypOsoby.Matka)
        Me.UPnaleInfoAdresaManzelTrvala.Nabinduj(Me, "ManzelInfo.AdrseaTrvalPobytu.", Me.luPanelInfoParametre)


        ' Binds the attachment grid to the record's Prilohy collection, so attachments are edited
        ' as children of this record.
        Me.UPanelGridFileEcoSun1.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, Me.AplikaciaWin, True, Nothing, True)


        ' Runs after every binding and panel is set up.
        InitPanels()

    End Sub

    ''' <summary>
    ''' Only defers to the base, and keeps the override point for panel setup specific to this form.
    ''' </summary>
    Public Overrides Sub InitPanels()

        MyBase.InitPanels()

    End Sub


    ''' <summary>
    ''' Each button handler below calls one Zapis method on the record and does no checks of its
    ''' own. The copying logic lives in tMelvavelPohreb.
    ''' </summary>
    Private Sub BSimpleButtonVyctSpisu_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVyctSpisu.Click
        Me.EditObjectMelvavelPohreb.ZapisOsobu()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Me.EditObjectMelvavelPohreb.ZapisAdrseuTrvaluOsoby()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Me.EditObjectMelvavelPohreb.ZapisAdrseuPrechodOsoby()
    End Sub

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BSimpleButton4.Click
        Me.EditObjectMelvavelPohreb.ZapisOtca()
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        Me.EditObjectMelvavelPohreb.ZapisAdrseuOtca()
    End Sub

    Private Sub BSimpleButton6_Click(sender As Object, e As EventArgs) Handles BSimpleButton6.Click
        Me.EditObjectMelvavelPohreb.ZapisMatku()
    End Sub

    Private Sub BSimpleButton5_Click(sender As Object, e As EventArgs) Handles BSimpleButton5.Click
        Me.EditObjectMelvavelPohreb.ZapisAdrseuMatku()
    End Sub

    Private Sub BSimpleButton8_Click(sender As Object, e As EventArgs) Handles BSimpleButton8.Click
        Me.EditObjectMelvavelPohreb.ZapisManzel()
    End Sub

    Private Sub BSimpleButton7_Click(sender As Object, e As EventArgs) Handles BSimpleButton7.Click
        Me.EditObjectMelvavelPohreb.ZapisAdrseuManzel()
    End Sub


    Private Sub BSearchLookUpEditXnoKrstnyRodic1_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoKrstnyRodic1.EditValueChanged
        ' MaHodnotu filters out an empty lookup value, so clearing the spouse lookup leaves Manzel
        ' and ManzelInfo unchanged.
        If DataSpolFun.MaHodnotu(Me.BSearchLookUpEditXnoKrstnyRodic1.EditValue) Then
            ' EditValue is assigned as returned by the lookup. The binding path Manzel! makes it
            ' the selected person object.
            Me.EditObjectMelvavelPohreb.Manzel = Me.BSearchLookUpEditXnoKrstnyRodic1.EditValue
            ' ZapisManzel and ZapisAdrseuManzel run only when the chosen spouse differs from the
            ' person ManzelInfo holds by OidMelvavelOsoby, so selecting the same spouse again keeps any
            ' hand edits in the spouse and address panels.
            If Not Me.EditObjectMelvavelPohreb.Manzel.Oid.Equals(Me.EditObjectMelvavelPohreb.ManzelInfo.OidMelvavelOsoby) Then

                If Me.EditObjectMelvavelPohreb.Manzel IsNot Nothing Then
                    Me.EditObjectMelvavelPohreb.ZapisManzel()
                    Me.EditObjectMelvavelPohreb.ZapisAdrseuManzel()
                End If
            End If
        End If
    End Sub
End Class
End Namespace
