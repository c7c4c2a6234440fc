' Sets up the edit form for one person record. InitProperties first fills in an evidence number
' and an organization when they are missing, then binds each editor to a property of the edited
' object, and ends by calling InitPanels. InitPanels attaches the child grids and gives the mail,
' phone and mobile lookups their filtered data sources. The event handlers keep dependent state in
' step with user input: a gender change rebuilds the spouse candidate collection held in
' lServerCollectionManzel. Leaving the birth-number field can fill the birth date, a changed
' communication number is added to its lookup, and marking the father unknown disables the father
' lookup.
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelOsoba
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' The order is fixed: defaults on the edited object first, then editor bindings, then
    ''' InitPanels, which also wires the communication lookups that the bindings above leave without
    ''' a data source.
    ''' </summary>
    Private Sub InitProperties()

        If String.IsNullOrEmpty(EditObjectMelvavelOsoba.EVidCislo) Then
            ' Runs only when the evidence number is empty, so an existing number is never
            ' replaced; the validator derives the new number from the application data.
            EditObjectMelvavelOsoba.EVidCislo = Data.Melvavel.tMelvavelOsobaValidator.GetEVidCislo(AplikaciaData)
        End If

        'ak nie je osobe priradena organizacia osoby
        If EditObjectMelvavelOsoba.Organizacia Is Nothing Then
            ' Falls back to the application's own organization from the settings, resolved through
            ' EditUnitOfWork so the assigned object comes from the same unit of work as the edited
            ' person.
            EditObjectMelvavelOsoba.Organizacia = DirectCast(EditUnitOfWork.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(EditUnitOfWork)
        End If

        'pokial ani teraz nie je nastaveny organizacia osoby
        If EditObjectMelvavelOsoba.Organizacia Is Nothing Then
            ' This is only a warning; the form still opens and the person stays without an
            ' organization.
            Fw.Win.Info.Vystraha("Nastavte si vlastnú organizáciu")
        End If


        BindXpoTextEdit(BTextEditEvidCislo, "EVidCislo")
        BindXpoTextEdit(BTextEditMeno, "Meno")
        BindXpoTextEdit(BTextEditMeno2, "Meno2")
        BindXpoLookup(BLookUpEditXpcLoginUzivatel, "LoginMeno", Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork), "LoginUzivatel!", {"LoginMeno"})
        BindXpoTextEdit(BTextEditPriezvisko, "Priezvisko")
        BindXpoTextEdit(BTextEditRodnePriezvisko, "RodnePriezvisko")
        BindXpoTextEdit(BTextEditRodneCislo, "RodneCislo")
        BindXpoTextEdit(BTextEditObcianskyPreukaz, "COP")
        BindXpoDateEdit(BDateEditDatumNarodenia, "DatumNarodenia")
        BindXpoDateEdit(BDateEditDatumZavedenia, "DatumZavedenia")
        BindXpoDateEdit(BDateEditDatumKrstu, "DatumKrstu")
        ' A single server collection limited to persons whose TypOsoby is Kňaz serves both the
        ' baptism priest lookup and the confirmation priest lookup below.
        Dim lKnaziXpCol As New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.Melvavel.tMelvavelOsoba), CriteriaOperator.Parse("TypOsoby = ?", Data.Melvavel.tMelvavelOsoba.EnumKnaz.Kňaz))
        BindSearchLookUpEdit(BSearchLookUpEditKnazPriKrste, "CeleMeno", lKnaziXpCol, "KnazKrstu!", {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})
        BindSearchLookUpEdit(BSearchLookUpEditXno1, "CeleMeno", lKnaziXpCol, "KnazKonfirmacie!", {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})
        BindXpoDateEdit(BDateEditDatumKonfirm, "DatumKonfirmacie")
        BindXpoDateEdit(BDateEditDatumPohrebu, "DatumPohrebu")
        BindXpoDateEdit(BDateEditDatumUmrtia, "DatumUmrtia")
        BindXpoDateEdit(BDateEditDatumPrihlasenia, "DatumPrihlasenia")
        BindXpoDateEdit(BDateEditDatumOdhlasenia, "DatumOdhlasenia")
        BindXpoDateEdit(BDateEditDatumVstupenia, "DatumVstupenia")
        BindXpoDateEdit(BDateEditDatumVystupenia, "DatumVystupenia")
        BindXpoDateEdit(BDateEditSobasu, "DatumSobasu")
        BindImageComboBoxEditEnum(BEnumGridLookUpEditStav, GetType(Data.Melvavel.EnumStavOsoby), "StavOsoby")
        BindXpoTextEdit(BTextEditFunkcia, "Funkcia")
        BindXpoLookup(BLookUpFunkcia, "Funkcia", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tZaradenieOsoby)), "Zaradenie!", {"Funkcia"})
        BindXpoLookup(BLookUpEditTitul, Data.tTitul.Fields.Titul.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tTitul)), "Titul!", {Data.tTitul.Fields.Titul.PropertyName})
        BindXpoLookup(BLookUpEditTitulZa, Data.tTitulZa.Fields.TitulZa.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tTitulZa)), "TitulZa!", {Data.tTitulZa.Fields.TitulZa.PropertyName})
        BindXpoLookup(BLookUpEditRodinnyStav, Data.tRodinnyStav.Fields.RodinnyStav.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tRodinnyStav)), "RodinnyStav!", {Data.tRodinnyStav.Fields.RodinnyStav.PropertyName})
        BindXpoLookup(BLookUpEditXpcCirkZbor, "Nazov", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.Melvavel.tCirkevnyZbor)), "CirkZbor!", {"Nazov", "Popis", "SpravcaCirkZboru.CeleMeno", "MestoCirkZborbu.NazovObce", "TypCirkZboru"})
        BindXpoLookup(BLookUpEditNarodnost, Data.tNarodnost.Fields.Narodnost.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tNarodnost)), "Narodnost!", {Data.tNarodnost.Fields.NarodnostKod.PropertyName, Data.tNarodnost.Fields.Narodnost.PropertyName})
        BindXpoLookup(BLookUpEditStatnaPrislusnost, Data.tStat.Fields.Stat.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tStat)), "StatObcianstvo!", {Data.tStat.Fields.Stat.PropertyName})
        ' A single municipality collection is shared by the birth, confirmation, baptism and
        ' burial place lookups.
        Dim lMiestaXpCol As New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Fw.Data.tObce))
        BindSearchLookUpEdit(BGridLookUpEditMiestoNarodenia, Fw.Data.tObce.Fields.NazovObce.PropertyName, lMiestaXpCol, "MiestoNarodenia!", {Fw.Data.tObce.Fields.NazovObce.PropertyName})
        ' The mail lookup is bound here with no data source; InitPanels later assigns a collection
        ' filtered to this person's mail numbers.
        BindXpoLookup(BLookUpEditXnoMail, "Cislo", Nothing, "Mail!", {"Cislo", "Popis"})
        BindSearchLookUpEdit(BSearchLookUpEditMiestoKonfirm, Fw.Data.tObce.Fields.NazovObce.PropertyName, lMiestaXpCol, "MiestoKonfirmacie!", {Fw.Data.tObce.Fields.NazovObce.PropertyName})
        BindSearchLookUpEdit(BSearchLookUpEditMestoKrstu, Fw.Data.tObce.Fields.NazovObce.PropertyName, lMiestaXpCol, "MiestoKrstu!", {Fw.Data.tObce.Fields.NazovObce.PropertyName})
        BindSearchLookUpEdit(BSearchLookUpEditMiestoPohreu, Fw.Data.tObce.Fields.NazovObce.PropertyName, lMiestaXpCol, "MiestoPohrebu!", {Fw.Data.tObce.Fields.NazovObce.PropertyName})
        BindXpoCheckEdit(BCheckEditZosnuly, "Zosnuly")
        BindXpoCheckEdit(BCheckEditClen, "ClenCirkvi")
        BindXpoCheckEdit(BCheckEditOtecNeznamy, "OtecNeznamy")
        BindXpoCheckEdit(BCheckEditMatkaNeznama, "MatkaNeznama")

        BindImageComboBoxEditEnum(BEnumGridLookUpEditKnazNe, GetType(Data.Melvavel.tMelvavelOsoba.EnumKnaz), "TypOsoby")

        ' Links the lookup to UPanelCisla and to the edited object's KomunikacnyZoznam, so the
        ' lookup works together with the communication numbers child panel.
        InitLookUpCol(BLookUpEditXnoMail, "KomunikacnyZoznam")

        BindImageComboBoxEditEnum(BEnumGridLookUpEditPohlavie, GetType(Data.enumPohlavie), "Pohlavie")

        BindXpoRtfPanel(RtFpanelPoznamka, "Poznamka")
        BindXpoLookup(BLookUpEditXnoTelefon, "Cislo", Nothing, "Telefon!", {"Cislo", "Popis"})
        InitLookUpCol(BLookUpEditXnoTelefon, "KomunikacnyZoznam")
        BindXpoLookup(BLookUpEditXnoMobil, "Cislo", Nothing, "Mobil!", {"Cislo", "Popis"})
        InitLookUpCol(BLookUpEditXnoMobil, "KomunikacnyZoznam")
        ' Adresa - Aktuálna poštová a prechodná
        BindXpoLookup(BLookUpEditXnoAdresa, "CelaAdresa", DirectCast(EditObject, Data.tOsoba).Adresy, "PostovaAdresa!", {"Ulica", "PSC", "Mesto", "Stat"})
        ' Both address lookups draw from the person's own Adresy collection, so postal and
        ' temporary addresses can only be picked from addresses already attached to this person.
        BindXpoLookup(BLookUpEditXnoPrechPobyt, "CelaAdresa", DirectCast(EditObject, Data.tOsoba).Adresy, "PrechodnaAdresa!", {"Ulica", "PSC", "Mesto", "Stat"})
        InitLookUpCol(BLookUpEditXnoAdresa, Data.tOsoba.Fields.Adresy.PropertyName)
        InitLookUpCol(BLookUpEditXnoPrechPobyt, Data.tOsoba.Fields.Adresy.PropertyName)
        ' Kategórie
        BindXpoLookup(BLookUpKategoria1, "Nazov", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tKategoriaOsoby1)), "Kategoria1!", {"Nazov"})
        BindXpoLookup(BLookUpKategoria2, "Nazov", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tKategoriaOsoby2)), "Kategoria2!", {"Nazov"})
        BindXpoLookup(BLookUpKategoria3, "Nazov", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tKategoriaOsoby3)), "Kategoria3!", {"Nazov"})
        BindXpoLookup(BLookUpEditXpcPovodVierovyz, "Nazov", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.Melvavel.tVierovyznanie)), "VierovyznaniePovod!", {"Nazov"})
        BindXpoLookup(BLookUpEditXpcVierovyz, "Nazov", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.Melvavel.tVierovyznanie)), "Vierovyznanie!", {"Nazov"})
        BindXpoLookup(BLookUpStav, "Stav", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tStavOsoby)), "Stav!", {"Stav"})
        BindXpoLookup(BLookUpDolezitost, "Dolezitost", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tDolezitostOsoby)), "Dolezitost!", {"Dolezitost"})
        BindXpoLookup(BLookUpZdroj, "Zdroj", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tZdrojOsoby)), "ZdrojKontaktu!", {"Zdroj"})
        ' Zamestanie
        BindSearchLookUpEdit(BSearchLookUpZamestnanie, Data.tSKISCO08.Fields.Popis.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tSKISCO08)), "Zamestnanie!", {Data.tSKISCO08.Fields.Kod.PropertyName, Data.tSKISCO08.Fields.Popis.PropertyName})
        ' matka/otec

        Dim lOtciXnCol As New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.Melvavel.tMelvavelOsoba), CriteriaOperator.Parse("Oid <> ? and Pohlavie = ?", (EditObjectMelvavelOsoba).Oid, Data.enumPohlavie.Muž))
        ' Parent candidates exclude the person being edited (Oid <> own Oid) and are split by
        ' gender: the father list holds only men and the mother list only women.
        Dim lMatkyXnCol As New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.Melvavel.tMelvavelOsoba), CriteriaOperator.Parse("Oid <> ? and Pohlavie = ?", (EditObjectMelvavelOsoba).Oid, Data.enumPohlavie.Žena))
        ' Must run before the spouse binding below, because that binding reads
        ' lServerCollectionManzel, which this call creates.
        SetLServerCollectionManzel()
        BindSearchLookUpEdit(BSearchLookUpEditXnoOtec, "CeleMeno", lOtciXnCol, "Otec!", {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})
        BindSearchLookUpEdit(BSearchLookUpEditXnoMatka, "CeleMeno", lMatkyXnCol, "Matka!", {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})
        BindSearchLookUpEdit(BSearchLookUpEditXnoManzel_k, "CeleMeno", lServerCollectionManzel, "Manzel!", {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})
        ' zamestnavatel
        Dim lZamestnavateliaColXps As New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.Melvavel.tZamestnavatelia))
        BindSearchLookUpEdit(BSearchLookUpEditXnoZamestnavatel, "Nazov", lZamestnavateliaColXps, "ZamestnavatelX!", {"Nazov", "Popis"})
        InitPanels()
    End Sub

    Private Sub SetLServerCollectionManzel()
        ' The spouse list excludes the person and shows the opposite gender. For example, Pohlavie
        ' = Žena filters for Muž, while any other value, including Muž, filters for Žena.
        lServerCollectionManzel = New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.Melvavel.tMelvavelOsoba), CriteriaOperator.Parse("Oid <> ? and Pohlavie = ?", (EditObjectMelvavelOsoba).Oid, IIf(EditObjectMelvavelOsoba.Pohlavie = Data.enumPohlavie.Žena, Data.enumPohlavie.Muž, Data.enumPohlavie.Žena)))
    End Sub


    ''' <summary>
    ''' Uses the birth number to prefill the birth date when the user leaves the field.
    ''' </summary>
    Private Sub BTextEditRodneCislo_LostFocus(sender As Object, e As EventArgs) Handles BTextEditRodneCislo.LostFocus
        ' An empty editor exits at once, so nothing is parsed and the date is left as it is.
        If BTextEditRodneCislo.EditValue Is Nothing Then Exit Sub

        Dim lRodneCislo As String = BTextEditRodneCislo.EditValue.ToString.Trim

        Dim lDatumNarodenia As Date = Fw.Data.PomocneFunkcie.DatumNarodeniaZRodnehoCisla(lRodneCislo)

        ' A result equal to the default Date (Nothing) is treated as no usable date, and the birth
        ' date is left alone.
        If lDatumNarodenia <> Nothing Then
            ' The birth date is filled only while the object has none, so a date that was already
            ' entered is never overwritten; the value is set on the editor, not directly on the
            ' object.
            If DirectCast(EditObject, Data.Melvavel.tMelvavelOsoba).DatumNarodenia = Nothing Then
                BDateEditDatumNarodenia.EditValue = lDatumNarodenia
            End If
        End If
    End Sub

    Public Overrides Sub InitPanels()
        MyBase.InitPanels()
        ' Each child grid edits one collection of the edited object: addresses (edited with
        ' EditAdresa), attachments, communication numbers and children (picked with
        ' EditVyberDieta).
        Me.UPanelGridAdresaZamestnanca.InitAsChildEdit(EditObject, "Adresy", GetType(EditAdresa), AplikaciaWin, True, , True)
        Me.UPanelGridFilePrilohy.InitAsChildEdit(EditObject, "Prilohy", , AplikaciaWin, True, , True)
        Me.UPanelCisla.InitAsChildEdit(EditObject, "KomunikacnyZoznam", , AplikaciaWin, True, , True)
        Me.UPanelGridDeti.InitAsChildEdit(EditObject, "Deti", GetType(EditVyberDieta), AplikaciaWin, True, , True)
        ' Each of the three lookups gets its own collection of tKomunikacneCislo, filtered by
        ' number type and owner. For example, the mail lookup lists only numbers whose
        ' TypCisla.TypID is Mail and whose Osoba is this person's Oid.
        Me.BLookUpEditXnoMail.Properties.DataSource = New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(Data.tKomunikacneCislo), CriteriaOperator.Parse("[TypCisla.TypID]=? AND Osoba=?", Data.eTypCisla.Mail, DirectCast(Me.EditObject, Data.Melvavel.tMelvavelOsoba).Oid))
        Me.BLookUpEditXnoTelefon.Properties.DataSource = New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(Data.tKomunikacneCislo), CriteriaOperator.Parse("[TypCisla.TypID]=? AND Osoba=?", Data.eTypCisla.Telefón, DirectCast(Me.EditObject, Data.Melvavel.tMelvavelOsoba).Oid))
        Me.BLookUpEditXnoMobil.Properties.DataSource = New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(Data.tKomunikacneCislo), CriteriaOperator.Parse("[TypCisla.TypID]=? AND Osoba=?", Data.eTypCisla.Mobil, DirectCast(Me.EditObject, Data.Melvavel.tMelvavelOsoba).Oid))
    End Sub


    ''' <summary>
    ''' Maps a detail member name to its child panel: KomunikacnyZoznam goes to UPanelCisla and
    ''' Adresy to the address grid. Any other name leaves ChildPanel unchanged but still sets the
    ''' parent object and the detail member.
    ''' </summary>
    Private Sub InitLookUpCol(ByRef bLookUp As Fw.Win.bLookUpEditXno, ByVal lPoleTabulky As String)

        Select Case lPoleTabulky

            Case "KomunikacnyZoznam"
                bLookUp.ChildPanel = Me.UPanelCisla

            Case "Adresy"
                bLookUp.ChildPanel = Me.UPanelGridAdresaZamestnanca

        End Select

        bLookUp.ParentObject = Me.EditObject
        bLookUp.DetailMember = lPoleTabulky
    End Sub

    ''' <summary>
    ''' When Mail, Telefon or Mobil changes on the object, the new value is added to that lookup's
    ''' collection, so it can be shown even if it was not loaded by the filter. The null checks skip
    ''' lookups that have no data source yet.
    ''' </summary>
    Private Sub EditObject_PoZmeneHodnotyEditObject(sender As Fw.Data.XPObjectObneDor, ByVal propertyName As String, oldValue As Object, newValue As Object) Handles EditObject.PoZmeneHodnotyEditObject

        Select Case propertyName

            Case "Mail"
                If BLookUpEditXnoMail.Properties.DataSource IsNot Nothing Then
                    DirectCast(BLookUpEditXnoMail.Properties.DataSource, DevExpress.Xpo.XPCollection).Add(newValue)
                End If

            Case "Telefon"
                If BLookUpEditXnoTelefon.Properties.DataSource IsNot Nothing Then
                    DirectCast(BLookUpEditXnoTelefon.Properties.DataSource, DevExpress.Xpo.XPCollection).Add(newValue)
                End If

            Case "Mobil"
                If BLookUpEditXnoMobil.Properties.DataSource IsNot Nothing Then
                    DirectCast(BLookUpEditXnoMobil.Properties.DataSource, DevExpress.Xpo.XPCollection).Add(newValue)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' An empty selection is ignored, so the stored gender and the spouse list are kept as they
    ''' were.
    ''' </summary>
    Private Sub BEnumGridLookUpEditPohlavie_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditPohlavie.EditValueChanged
        If Fw.Data.DataSpolFun.MaHodnotu(Me.BEnumGridLookUpEditPohlavie.EditValue) Then

            ' The gender is written to the object before the rebuild, because
            ' SetLServerCollectionManzel reads EditObjectMelvavelOsoba.Pohlavie; in the reverse
            ' order the spouse list would be filtered by the old gender.
            EditObjectMelvavelOsoba.Pohlavie = CInt(Me.BEnumGridLookUpEditPohlavie.EditValue)

            SetLServerCollectionManzel()
            ' The editor still holds the old collection instance, so the rebuilt one has to be
            ' assigned explicitly.
            BSearchLookUpEditXnoManzel_k.Properties.DataSource = lServerCollectionManzel
        End If

    End Sub

    Private Sub BCheckEditOtecNeznamy_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditOtecNeznamy.CheckedChanged
        EditObjectMelvavelOsoba.OtecNeznamy = CBool(BCheckEditOtecNeznamy.EditValue)

        ' Checking the box clears and locks the father lookup. Unchecking it only unlocks the
        ' lookup; the previously chosen father is not restored.
        If EditObjectMelvavelOsoba.OtecNeznamy Then
            BSearchLookUpEditXnoOtec.Enabled = False
            BSearchLookUpEditXnoOtec.EditValue = Nothing
        Else
            BSearchLookUpEditXnoOtec.Enabled = True
        End If
    End Sub

End Class
End Namespace
