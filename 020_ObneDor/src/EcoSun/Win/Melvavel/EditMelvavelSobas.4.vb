' Edits one record held in EditObjectMelvavelSobas, which has two principal persons (Zenich and
' Nevesta), their parents, two witnesses, places, dates and attachments. InitProperties runs the
' record's one-time ZapisPriNovom step and then binds each editor to a property path of the
' record. It also points the info panels at sub-objects through path prefixes and finishes with
' InitPanels. The lookups draw their lists from the shared luPanelInfoParametre, so the bindings
' that use it must come after it is created. The button and lookup handlers then call the record's
' Zapis methods, which copy a chosen person's or address's data into the matching info sub-object.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Melvavel
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors

Imports ObneDor.EcoSun.Win.Utils
Imports ObneDor.EcoSun.Win


Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelSobas
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Builds the whole editor wiring for the current EditObjectMelvavelSobas; it must run before
    ''' the user edits, because every editor gets its value only through the bindings set up here.
    ''' </summary>
    Private Sub InitProperties()

        ' NacitalUz is set before ZapisPriNovom is called, so ZapisPriNovom runs at most once per
        ' record, even if this method runs again for the same object.
        If Not EditObjectMelvavelSobas.NacitalUz Then
            EditObjectMelvavelSobas.NacitalUz = True
            EditObjectMelvavelSobas.ZapisPriNovom()

        End If


        ' Property names are plain strings. The name taken from tMelvavelSvatok only has to match a
        ' property that exists on the edited record.
        BindXpoRtfPanel(RtFpanelPoznamka, tMelvavelSvatok.Fields.Poznamka.PropertyName)

        BindXpoTextEdit(BTextEditIDCislo, tMelvavelSobas.Fields.EvidencneCislo.PropertyName)

        ' The two birth dates are copied in as text rather than bound, so the boxes keep the value
        ' read here and nothing in this form writes them back to Zenich or Nevesta.
        BTextEditDatumNarodeniaZenich.EditValue = EditObjectMelvavelSobas.Zenich.DatumNarodenia.ToShortDateString
        BTextEditDatumNarodeniaNevesta.EditValue = EditObjectMelvavelSobas.Nevesta.DatumNarodenia.ToShortDateString

        'DÁtum
        BindXpoDateEdit(BDateEditDatumKrstu, tMelvavelSobas.Fields.DatumSobasu.PropertyName)

        BindXpoTextEdit(BTextEditRok, tMelvavelSobas.Fields.Rok.PropertyName)
        BindXpoTextEdit(BTextEditChramSobasa, tMelvavelSobas.Fields.ChramKazualie.PropertyName)
        BindXpoTextEdit(BTextEditPoznamka2, tMelvavelSobas.Fields.Poznamka2.PropertyName)

        'Archivovanie
        UPanelInfoArchiv1.Nabinduj(Me, "", luPanelInfoParametre)

        ' The panel-parameter object is built from the form's unit of work and the record's Oid.
        ' Every lookup below reads its collection properties (Obce, Knazi, Zapisal, VolneOsoby,
        ' cirkevny zbor), so those bindings depend on this assignment coming first.
        luPanelInfoParametre = New uPanelInfoParametre(Me.EditUnitOfWork, EditObjectMelvavelSobas.Oid)

        'Krstny list zenicha
        BindXpoDateEdit(BDateEditDatKrstuZenicha, tMelvavelSobas.Fields.DatumKrstuZenicha.PropertyName)
        BindXpoDateEdit(BDateEditDatumStatnehoSobasa, tMelvavelSobas.Fields.DatumStatnehoSobasa.PropertyName)
        ' Search-lookup arguments are: the editor, the display member, the list source, the record
        ' property with a trailing "!", and then the columns to show. Because of the "!" suffix
        ' the editor value is the referenced object itself, which is why the witness handlers can
        ' assign EditValue straight to Svedok1 or Svedok2.
        BindSearchLookUpEdit(BSearchLookUpEditMestoStatnehoSobasa, tObce.Fields.NazovObce.PropertyName, luPanelInfoParametre.lServerCollectionObce, tMelvavelSobas.Fields.MiestoStatnehoSobasa.PropertyName & "!", tObce.Fields.NazovObce.PropertyName)
        BindXpoDateEdit(BDateEditDatumUdeleniaDispecuZenicha, tMelvavelSobas.Fields.DatumUdeleniaDispezuZenicha.PropertyName)
        BindXpoDateEdit(BDateEditDatumUdeleniaDispecuNevesty, tMelvavelSobas.Fields.DatumUdeleniaDispezuNevesty.PropertyName)

        ' All place lookups (state wedding, baptism, confirmation, wedding place) share the single
        ' lServerCollectionObce list, so a filter or reload on that collection affects all of them
        ' at once.
        BindSearchLookUpEdit(BSearchLookUpEditMestoKrstuZenicha, tObce.Fields.NazovObce.PropertyName, luPanelInfoParametre.lServerCollectionObce, tMelvavelSobas.Fields.MiestoKrstuZenicha.PropertyName & "!", tObce.Fields.NazovObce.PropertyName)
        BindXpoDateEdit(BDateEditDatumKonfirmZenicha, tMelvavelSobas.Fields.DatumKonfirmacieZenicha.PropertyName)
        BindSearchLookUpEdit(BSearchLookUpEditMiestoKonfirmZenicha, tObce.Fields.NazovObce.PropertyName, luPanelInfoParametre.lServerCollectionObce, tMelvavelSobas.Fields.MiestoKonfirmacieZenicha.PropertyName & "!", tObce.Fields.NazovObce.PropertyName)
        'Krstny list Nevesty
        BindXpoDateEdit(BDateEditDatKrstuNevesta, tMelvavelSobas.Fields.DatumKrstuNevesty.PropertyName)

        BindSearchLookUpEdit(BSearchLookUpEditMestoKrstuNevesta, tObce.Fields.NazovObce.PropertyName, luPanelInfoParametre.lServerCollectionObce, tMelvavelSobas.Fields.MiestoKrstuNevesty.PropertyName & "!", tObce.Fields.NazovObce.PropertyName)
        BindXpoDateEdit(BDateEditDatumKonfirmNevesta, tMelvavelSobas.Fields.DatumKonfirmacieNevesty.PropertyName)
        BindSearchLookUpEdit(BSearchLookUpEditMiestoKonfirmNevesta, tObce.Fields.NazovObce.PropertyName, luPanelInfoParametre.lServerCollectionObce, tMelvavelSobas.Fields.MiestoKonfirmacieNevesty.PropertyName & "!", tObce.Fields.NazovObce.PropertyName)

        'Info o zenichovi
        BindXpoTextEdit(BTextEditMiestoNarodeniaZenich, tMelvavelSobas.Fields.Zenich.MiestoNarodenia.NazovObce.PropertyName)
        BindXpoTextEdit(BTextEditEvidCisloOsZenich, tMelvavelSobas.Fields.Zenich.EVidCislo.PropertyName)
        ' BTextEditCeleMelvavelMenoZenich is bound to the same Zenich.CeleMeno path, so an edit in
        ' either editor appears in both.
        BindXpoTextEdit(BTextEditZenich, tMelvavelSobas.Fields.Zenich.CeleMeno.PropertyName)
        ' The prefix string chooses which sub-object of the record the panel shows. For example,
        ' "ZenichInfo." and "ZenichInfo.AdrseaTrvalPobytu." point the person panel and the
        ' permanent-address panel at the same info object and its address. The archive and plan
        ' panels use an empty prefix and so sit on the record itself.
        UPnaleInfoZenich.Nabinduj(Me, "ZenichInfo.", luPanelInfoParametre)
        UPnaleInfoAdresaTrvalaZenich.Nabinduj(Me, "ZenichInfo.AdrseaTrvalPobytu.", luPanelInfoParametre)
        UPnaleInfoAdresaPrechodZenich.Nabinduj(Me, "ZenichInfo.AdrseaPrechPobytu.", luPanelInfoParametre)

        'Info o otcovi 
        BindXpoTextEdit(BTextEditOtecZenicha, tMelvavelSobas.Fields.OtecZenicha.CeleMeno.PropertyName)
        ' The parent panels pass True with enumTypOsoby.Otec or Matka, while the witness panels
        ' pass False with enumTypOsoby.Svedok. The same control therefore serves each person role,
        ' and the arguments are the only thing that tells the roles apart.
        UPnaleInfoOtecZenich.Nabinduj(Me, "OtecZenichaInfo.", luPanelInfoParametre, True, enumTypOsoby.Otec)
        UPnaleInfoAdresaOtecTrvalaZenich.Nabinduj(Me, "OtecZenichaInfo.AdrseaTrvalPobytu.", luPanelInfoParametre)

        'Info o matke 
        BindXpoTextEdit(BTextEditMatkaZenicha, tMelvavelSobas.Fields.MatkaZenicha.CeleMeno.PropertyName)
        UPnaleInfoMatkaZenich.Nabinduj(Me, "MatkaZenichaInfo.", luPanelInfoParametre, True, enumTypOsoby.Matka)
        UPnaleInfoAdresaMatkaTrvalaZenich.Nabinduj(Me, "MatkaZenichaInfo.AdrseaTrvalPobytu.", luPanelInfoParametre)

        'Priezviskao zenicha
        BindXpoTextEdit(BTextEditCeleMelvavelMenoZenich, tMelvavelSobas.Fields.Zenich.CeleMeno.PropertyName)

        'Nove priezvisak
        BindXpoTextEdit(BTextEditNovePriezvZenicha, tMelvavelSobas.Fields.NovePriezviskoZenicha.PropertyName)
        BindXpoTextEdit(BTextEditNovePriezvNevesty, tMelvavelSobas.Fields.NovePriezviskoNevesty.PropertyName)

        'Informácie o pláne
        UPanelInfoPlan1.Nabinduj(Me, "", luPanelInfoParametre)

        'Info o nevestie 
        BindXpoTextEdit(BTextEditMiestoNarodenianevesta, tMelvavelSobas.Fields.Nevesta.MiestoNarodenia.NazovObce.PropertyName)
        BindXpoTextEdit(BTextEditEvidCisloOsNevesta, tMelvavelSobas.Fields.Nevesta.EVidCislo.PropertyName)
        ' BTextEditCeleMelvavelMenoNevesta shares this Nevesta.CeleMeno binding.
        BindXpoTextEdit(BTextEditNevesta, tMelvavelSobas.Fields.Nevesta.CeleMeno.PropertyName)
        UPnaleInfoNevesta.Nabinduj(Me, "NevestaInfo.", luPanelInfoParametre)
        UPnaleInfoAdresaTrvalaNevesta.Nabinduj(Me, "NevestaInfo.AdrseaTrvalPobytu.", luPanelInfoParametre)
        UPnaleInfoAdresaPrechodNevesta.Nabinduj(Me, "NevestaInfo.AdrseaPrechPobytu.", luPanelInfoParametre)

        'Info o otcovi nevesty
        BindXpoTextEdit(BTextEditOtecNevesty, tMelvavelSobas.Fields.OtecNevesty.CeleMeno.PropertyName)
        UPnaleInfoOtecNevesta.Nabinduj(Me, "OtecNevestyInfo.", luPanelInfoParametre, True, enumTypOsoby.Otec)
        UPnaleInfoAdresaOtecTrvalaNevesta.Nabinduj(Me, "OtecNevestyInfo.AdrseaTrvalPobytu.", luPanelInfoParametre)

        'Info o matke nevesty
        BindXpoTextEdit(BTextEditMatkaNevesty, tMelvavelSobas.Fields.MatkaNevesty.CeleMeno.PropertyName)
        UPnaleInfoMatkaNevesty.Nabinduj(Me, "MatkaNevestyInfo.", luPanelInfoParametre, True, enumTypOsoby.Matka)
        UPnaleInfoAdresaMatkaTrvalaNevesty.Nabinduj(Me, "MatkaNevestyInfo.AdrseaTrvalPobytu.", luPanelInfoParametre)

        'Priezvisko nevesty
        BindXpoTextEdit(BTextEditCeleMelvavelMenoNevesta, tMelvavelSobas.Fields.Nevesta.CeleMeno.PropertyName)

        'Poznanmka
        BindXpoTextEdit(MemoEdit1PoznamkaZenich, tMelvavelSobas.Fields.PoznamkaZenich.PropertyName)
        BindXpoTextEdit(MemoEditPoznamkaNevesta, tMelvavelSobas.Fields.PoznamkaNevesta.PropertyName)

        'DÁtum zápisu
        BindXpoDateEdit(BDateEditDatumzapisu, tMelvavelSobas.Fields.DatumZapisu.PropertyName)

        ' The DomSobasa property is bound through the EnumDomKrstu enum type, so the combo's items
        ' come from that enum's members.
        BindImageComboBoxEditEnum(BEnumGridLookUpEditDomSobasa, GetType(EnumDomKrstu), tMelvavelSobas.Fields.DomSobasa.PropertyName)

        'Miesto sobasa
        BindSearchLookUpEdit(BSearchLookUpEditMiestoSobasa, tObce.Fields.NazovObce.PropertyName, luPanelInfoParametre.lServerCollectionObce, tMelvavelSobas.Fields.MiestoSobasa.PropertyName & "!", tObce.Fields.NazovObce.PropertyName)

        'KNAZ   Cirkevný zbor
        BindXpoLookup(BLookUpEditXpcCirkZbor, tSunCirkevnyZbor.Fields.Nazov.PropertyName, luPanelInfoParametre.lXPCollectionSunCirkZbor, tMelvavelSobas.Fields.CirkZbor.PropertyName & "!", tSunCirkevnyZbor.Fields.Nazov.PropertyName, tSunCirkevnyZbor.Fields.Popis.PropertyName, tSunCirkevnyZbor.Fields.SpravcaCirkZboru.CeleMeno.PropertyName, tSunCirkevnyZbor.Fields.MestoCirkZborbu.NazovObce.PropertyName, "TypCirkZboru")
        ' The last column path "PostovaAdresa.CelaAdresa" is a literal string and not a Fields
        ' entry, so renaming that property will not be caught at compile time. The same holds for
        ' "TypCirkZboru" above.
        BindSearchLookUpEdit(BSearchLookUpEditKnaz, tCeoGlobGarant.Fields.CeleMeno.PropertyName, luPanelInfoParametre.lServerCollectionKnazi, tMelvavelSobas.Fields.Knaz.PropertyName & "!", tCeoGlobGarant.Fields.Priezvisko.PropertyName, tCeoGlobGarant.Fields.Meno.PropertyName, tCeoGlobGarant.Fields.DatumNarodenia.PropertyName, "PostovaAdresa.CelaAdresa")

        'Zapísal
        BindSearchLookUpEdit(BSearchLookUpEditZapisal, tCeoGlobGarant.Fields.CeleMeno.PropertyName, luPanelInfoParametre.lServerCollectionZapisal, tMelvavelSobas.Fields.Zapisal.PropertyName & "!", tCeoGlobGarant.Fields.Priezvisko.PropertyName, tCeoGlobGarant.Fields.Meno.PropertyName, tCeoGlobGarant.Fields.DatumNarodenia.PropertyName, "PostovaAdresa.CelaAdresa")

        'Informácie svedok 1
        BindSearchLookUpEdit(BSearchLookUpEditXnoSvedok1, tCeoGlobGarant.Fields.CeleMeno.PropertyName, luPanelInfoParametre.VolneOsoby, tMelvavelSobas.Fields.Svedok1.PropertyName & "!", tCeoGlobGarant.Fields.Priezvisko.PropertyName, tCeoGlobGarant.Fields.Meno.PropertyName, tCeoGlobGarant.Fields.DatumNarodenia.PropertyName, "PostovaAdresa.CelaAdresa")
        ' Both witness lookups take their list from VolneOsoby, not from the priest or writer
        ' collections, so witnesses and the priest are chosen from different sets.
        UPnaleInfoSvedok1.Nabinduj(Me, "Svedok1Info.", luPanelInfoParametre, False, enumTypOsoby.Svedok)
        UPnaleInfoAdresaSvedok1Trvala.Nabinduj(Me, "Svedok1Info.AdrseaTrvalPobytu.", luPanelInfoParametre)


        'Informácie svedok 2
        BindSearchLookUpEdit(BSearchLookUpEditXnoSvedok2, tCeoGlobGarant.Fields.CeleMeno.PropertyName, luPanelInfoParametre.VolneOsoby, tMelvavelSobas.Fields.Svedok2.PropertyName & "!", tCeoGlobGarant.Fields.Priezvisko.PropertyName, tCeoGlobGarant.Fields.Meno.PropertyName, tCeoGlobGarant.Fields.DatumNarodenia.PropertyName, "PostovaAdresa.CelaAdresa")
        UPnaleInfoSvedok2.Nabinduj(Me, "Svedok2Info.", luPanelInfoParametre, False, enumTypOsoby.Svedok)
        UPnaleInfoAdresaSvedok2Trvala.Nabinduj(Me, "Svedok2Info.AdrseaTrvalPobytu.", luPanelInfoParametre)

        'Dohoda o viere 
        BindXpoLookup(BLookUpEditXpcDohodVierovyzDeti, tDohodaOVierovyzDeti.Fields.Nazov.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(tDohodaOVierovyzDeti)), tMelvavelSvatok.Fields.DohodaOVierovyzDet.PropertyName & "!", tDohodaOVierovyzDeti.Fields.Nazov.PropertyName)

        'Dohoda o priezviskách 
        BindXpoLookup(BLookUpEditXpcDohodoPriezDeti, tDohodaOPriezviskachDeti.Fields.Nazov.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(tDohodaOPriezviskachDeti)), tMelvavelSvatok.Fields.DohodaOPriezviskachDeti.PropertyName & "!", tDohodaOPriezviskachDeti.Fields.Nazov.PropertyName)

        ' The attachments grid works as a child editor of EditObject over its Prilohy collection,
        ' so the attachments are edited together with the record.
        UPanelGridFileEcoSun1.InitAsChildEdit(Me.EditObject, tCeoGlobSObject.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, True, Nothing, True)



        ' InitPanels is called last, after every binding and panel prefix above is in place.
        InitPanels()


    End Sub


    ''' <summary>
    ''' Adds nothing to the base behaviour; any panel setup the form needs beyond the base class
    ''' would go after the MyBase call.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()
    End Sub


    ''' <summary>
    ''' Copies the groom's person data into the record's info sub-object; the address buttons below
    ''' copy the addresses separately.
    ''' </summary>
    Private Sub BSimpleButtonVyctSpisu_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonVyctSpisu.Click

        EditObjectMelvavelSobas.ZapisZenicha()

    End Sub

    ''' <summary>
    ''' Copies only the groom's permanent address, so the user can refresh it without touching the
    ''' person data already copied.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton1.Click


        EditObjectMelvavelSobas.ZapisAdrseuTrvaluZanicha()

    End Sub

    ''' <summary>
    ''' Same as the permanent-address button, but for the temporary address.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton2.Click
        EditObjectMelvavelSobas.ZapisAdrseuPrechodZanicha()
    End Sub

    ''' <summary>
    ''' Picks the groom's father before copying. If OtecZenicha is empty, it takes Zenich.Otec when
    ''' one exists. If both are set with different Oids, Zenich.Otec replaces it. If Zenich.Otec is
    ''' Nothing, the current OtecZenicha stays. ZapisOtcaZenicha runs in every case.
    ''' </summary>
    Private Sub BSimpleButton4_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton4.Click
        If EditObjectMelvavelSobas.OtecZenicha Is Nothing Then
            If EditObjectMelvavelSobas.Zenich.Otec IsNot Nothing Then
                EditObjectMelvavelSobas.OtecZenicha = EditObjectMelvavelSobas.Zenich.Otec
            End If
        Else
            ' Oids are compared as strings, so two references count as the same father when their
            ' Oid texts match, whatever the object instances are.
            If EditObjectMelvavelSobas.Zenich.Otec IsNot Nothing AndAlso (Not EditObjectMelvavelSobas.Zenich.Otec.Oid.ToString.Equals(EditObjectMelvavelSobas.OtecZenicha.Oid.ToString)) Then
                EditObjectMelvavelSobas.OtecZenicha = EditObjectMelvavelSobas.Zenich.Otec
            End If
        End If
        EditObjectMelvavelSobas.ZapisOtcaZenicha()
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton3.Click
        EditObjectMelvavelSobas.ZapisAdrseuOtcaZenicha()
    End Sub

    ''' <summary>
    ''' Same choice rule as for the father, applied to MatkaZenicha and Zenich.Matka, before
    ''' ZapisMatkuZenicha copies the data.
    ''' </summary>
    Private Sub BSimpleButton6_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton6.Click
        If EditObjectMelvavelSobas.MatkaZenicha Is Nothing Then
            If EditObjectMelvavelSobas.Zenich.Matka IsNot Nothing Then
                EditObjectMelvavelSobas.MatkaZenicha = EditObjectMelvavelSobas.Zenich.Matka
            End If
        Else
            If EditObjectMelvavelSobas.Zenich.Matka IsNot Nothing AndAlso (Not EditObjectMelvavelSobas.Zenich.Matka.Oid.ToString.Equals(EditObjectMelvavelSobas.MatkaZenicha.Oid.ToString)) Then
                EditObjectMelvavelSobas.MatkaZenicha = EditObjectMelvavelSobas.Zenich.Matka
            End If
        End If
        EditObjectMelvavelSobas.ZapisMatkuZenicha()

    End Sub

    Private Sub BSimpleButton5_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton5.Click
        EditObjectMelvavelSobas.ZapisAdrseuMatkuZenicha()
    End Sub

    ''' <summary>
    ''' Copies the first witness's person data on demand, whatever the witness lookup handler last
    ''' did.
    ''' </summary>
    Private Sub BSimpleButton8_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton8.Click
        EditObjectMelvavelSobas.ZapisSvedka1()
    End Sub

    Private Sub BSimpleButton7_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton7.Click
        EditObjectMelvavelSobas.ZapisAdrseuSvedka1()
    End Sub

    ''' <summary>
    ''' Copies the second witness's data on demand. The lookup handler below does this automatically
    ''' only when the chosen person changes.
    ''' </summary>
    Private Sub BSimpleButton10_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton10.Click

        EditObjectMelvavelSobas.ZapisSvedka2()
    End Sub

    Private Sub BSimpleButton9_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton9.Click

        EditObjectMelvavelSobas.ZapisAdrseuSvedka2()
    End Sub

    ''' <summary>
    ''' Handles the first-witness lookup. It stores the chosen object in Svedok1, then copies the
    ''' person and the permanent address only when the Oid differs from
    ''' Svedok1Info.OidMelvavelOsoby. For example, choosing again the person already recorded in
    ''' Svedok1Info copies nothing, so the data kept there is not overwritten. An empty selection
    ''' fails MaHodnotu and leaves Svedok1 unchanged.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoKrstnyRodic1_EditValueChanged(sender As Object, e As System.EventArgs) Handles BSearchLookUpEditXnoSvedok1.EditValueChanged

        If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoSvedok1.EditValue) Then
            EditObjectMelvavelSobas.Svedok1 = BSearchLookUpEditXnoSvedok1.EditValue
            If Not EditObjectMelvavelSobas.Svedok1.Oid.Equals(EditObjectMelvavelSobas.Svedok1Info.OidMelvavelOsoby) Then
                If EditObjectMelvavelSobas.Svedok1 IsNot Nothing Then
                    EditObjectMelvavelSobas.ZapisSvedka1()
                    EditObjectMelvavelSobas.ZapisAdrseuSvedka1()
                End If

            End If
        End If


    End Sub

    ''' <summary>
    ''' Same rule as for the first witness: the data is copied only when the Oid differs from
    ''' Svedok2Info.OidMelvavelOsoby, and an empty selection changes nothing.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoKrstnaMama_EditValueChanged(sender As Object, e As System.EventArgs) Handles BSearchLookUpEditXnoSvedok2.EditValueChanged
        If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoSvedok2.EditValue) Then
            ' Svedok2 is assigned even when the Oid check below skips the copy.
            EditObjectMelvavelSobas.Svedok2 = BSearchLookUpEditXnoSvedok2.EditValue
            If Not EditObjectMelvavelSobas.Svedok2.Oid.Equals(EditObjectMelvavelSobas.Svedok2Info.OidMelvavelOsoby) Then
                If EditObjectMelvavelSobas.Svedok2 IsNot Nothing Then
                    EditObjectMelvavelSobas.ZapisSvedka2()
                    EditObjectMelvavelSobas.ZapisAdrseuSvedka2()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the bride's person data, in the same way as the groom button does for Zenich.
    ''' </summary>
    Private Sub BSimpleButton13_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton13.Click
        EditObjectMelvavelSobas.ZapisNevestu()

    End Sub

    ''' <summary>
    ''' Copies only the bride's permanent address.
    ''' </summary>
    Private Sub BSimpleButton12_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton12.Click


        EditObjectMelvavelSobas.ZapisAdrseuTrvaluNevesty()
    End Sub

    ''' <summary>
    ''' Copies only the bride's temporary address.
    ''' </summary>
    Private Sub BSimpleButton11_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton11.Click
        EditObjectMelvavelSobas.ZapisAdrseuPrechodNevesty()
    End Sub

    ''' <summary>
    ''' Same father choice as for the groom, applied to OtecNevesty and Nevesta.Otec: fill it when
    ''' empty, replace it when the Oid texts differ, keep it when Nevesta.Otec is Nothing, then
    ''' always call ZapisOtcaNevesty.
    ''' </summary>
    Private Sub BSimpleButton14_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton14.Click
        If EditObjectMelvavelSobas.OtecNevesty Is Nothing Then
            If EditObjectMelvavelSobas.Nevesta.Otec IsNot Nothing Then
                EditObjectMelvavelSobas.OtecNevesty = EditObjectMelvavelSobas.Nevesta.Otec
            End If
        Else
            If EditObjectMelvavelSobas.Nevesta.Otec IsNot Nothing AndAlso (Not EditObjectMelvavelSobas.Nevesta.Otec.Oid.ToString.Equals(EditObjectMelvavelSobas.OtecNevesty.Oid.ToString)) Then
                EditObjectMelvavelSobas.OtecNevesty = EditObjectMelvavelSobas.Nevesta.Otec
            End If
        End If
        EditObjectMelvavelSobas.ZapisOtcaNevesty()
    End Sub

    Private Sub BSimpleButton17_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton17.Click
        EditObjectMelvavelSobas.ZapisAdrseuOtcaNevesty()
    End Sub

    ''' <summary>
    ''' Same choice rule for MatkaNevesty from Nevesta.Matka, followed by ZapisMatkuNevesty.
    ''' </summary>
    Private Sub BSimpleButton15_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton15.Click
        If EditObjectMelvavelSobas.MatkaNevesty Is Nothing Then
            If EditObjectMelvavelSobas.Nevesta.Matka IsNot Nothing Then
                EditObjectMelvavelSobas.MatkaNevesty = EditObjectMelvavelSobas.Nevesta.Matka
            End If
        Else
            If EditObjectMelvavelSobas.Nevesta.Matka IsNot Nothing AndAlso (Not EditObjectMelvavelSobas.Nevesta.Matka.Oid.ToString.Equals(EditObjectMelvavelSobas.MatkaNevesty.Oid.ToString)) Then
                EditObjectMelvavelSobas.MatkaNevesty = EditObjectMelvavelSobas.Nevesta.Matka
            End If
        End If
        EditObjectMelvavelSobas.ZapisMatkuNevesty()
    End Sub

    Private Sub BSimpleButton16_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton16.Click
        EditObjectMelvavelSobas.ZapisAdrseuMatkuNevesty()
    End Sub

    ''' <summary>
    ''' Passes the work entirely to UpravPriezviska on the record; this handler does no form
    ''' updating of its own.
    ''' </summary>
    Private Sub BSimpleButton18_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton18.Click


        EditObjectMelvavelSobas.UpravPriezviska()
    End Sub
End Class


End Namespace
