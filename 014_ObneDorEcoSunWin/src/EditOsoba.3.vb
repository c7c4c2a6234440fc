' Sets up the detail form for editing a person record (tOsoba), binding each editor to a property
' of EditObject through the base form's Bind helpers. InitProperties first gives a new record a
' default organization, then binds text, date, check and lookup editors, with lookup lists loaded
' as collections in EditUnitOfWork. It then calls SetGridPanels, which fills the address and
' contact-number lookups and attaches the child grid panels. Last, it applies read-only and
' visibility rules that depend on access checks. Option Compare Text makes string comparisons here
' case-insensitive, including the Select Case in InitLookUpCol.
Option Compare Text

Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class EditOsoba
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Runs the whole binding setup. Organization defaulting and the trained flag are set on
    ''' EditObject before their editors are bound, so the editors show those values from the start.
    ''' </summary>
    Private Sub InitProperties()
        ' Only a new record with no organization yet gets the application's own organization. The
        ' object is loaded by Oid through EditObject.Session, so the reference belongs to the same
        ' session as the edited person.
        If EditMod = EditMod.eNew Then
            If CType(EditObject, tOsoba).Organizacia Is Nothing Then
                CType(EditObject, tOsoba).Organizacia = EditObject.Session.GetObjectByKey(Of tOrganizacia)(DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)
            End If
        End If

        ' When opened under a parent, an organization that is already filled in is locked so the
        ' person stays tied to it.
        If ParentObject IsNot Nothing Then
            If CType(EditObject, tOsoba).Organizacia IsNot Nothing Then
                BGridLookUpEditOrganizacia.Enabled = False
            End If

            If CType(EditObject, tOsoba).Prevadzka IsNot Nothing And TypeOf ParentObject Is tPrevadzka Then

            End If
        End If

        BindXpoGridLookup(BGridLookUpEditOrganizacia, NameOf(tOrganizacia.Nazov), New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), NameOf(tOsoba.Organizacia) & "!", New String() {NameOf(tOrganizacia.IdOrganizacie), NameOf(tOrganizacia.Nazov)}, 0)
        ' Visibility of the establishment lookup comes from the application setting
        ' "CrmModulyPrevadzky".
        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        ' The establishment list is filtered by the person's organization as it is when this line
        ' runs. The criterion holds that value, so a later change of Organizacia does not
        ' re-filter this source.
        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka), DevExpress.Data.Filtering.CriteriaOperator.Parse(NameOf(tOsoba.Organizacia) & "=?", CType(EditObject, tOsoba).Organizacia), False), tOsoba.Fields.Prevadzka.PropertyName & "!", New String() {tPrevadzka.Fields.IdPrevadzky.PropertyName, tPrevadzka.Fields.Nazov.PropertyName}, 0)

        ' The login user lookup and BLookUpZodpovedny below both take their lists from
        ' DataSpolFun.XpColPlatniUzivatelia with a Nothing second argument.
        BindXpoLookup(BLookUpEditXpcLoginUzivatel, NameOf(tUzivatel.LoginMeno), ObneDor.Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), NameOf(tOsoba.LoginUzivatel) & "!", New String() {NameOf(tUzivatel.LoginMeno)})

        BindXpoTextEdit(BTextEditMeno, NameOf(tOsoba.Meno))
        BindXpoTextEdit(BTextEditPriezvisko, NameOf(tOsoba.Priezvisko))
        BindXpoTextEdit(BTextEditPriezzSlo, NameOf(tOsoba.RodnePriezvisko))
        BindXpoTextEdit(BTextEditMenozSlo, NameOf(tOsoba.MenoZaSlobodna))
        BindXpoTextEdit(BTextEditRodneCislo, NameOf(tOsoba.RodneCislo))
        BindXpoTextEdit(BTextEditCOP, NameOf(tOsoba.COP))
        BindXpoTextEdit(BTextEditFunkcia, NameOf(tOsoba.Funkcia))
        BindXpoDateEdit(BDateEditDatumNarodenia, NameOf(tOsoba.DatumNarodenia))

        BindXpoTextEdit(BTextEditTag1, tOsoba.Fields.Tag1.PropertyName)


        BindXpoLookup(BLookUpOslovenie, NameOf(tOslovenie.Oslovenie), New XPCollectionSun(EditUnitOfWork, GetType(tOslovenie)), NameOf(tOsoba.Oslovenie) & "!", New String() {NameOf(tOslovenie.Oslovenie)})
        BindXpoLookup(BLookUpTitul, NameOf(tTitul.Titul), New XPCollectionSun(EditUnitOfWork, GetType(tTitul)), NameOf(tOsoba.Titul) & "!", New String() {NameOf(tTitul.Titul)})

        BindXpoLookup(BLookUpEditXpcStatObcianstvo, tStat.Fields.Stat.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStat)), tOsoba.Fields.StatObcianstvo.PropertyName & "!", New String() {tStat.Fields.Stat.PropertyName})

        BindXpoLookup(BLookUpTitulZa, NameOf(tTitulZa.TitulZa), New XPCollectionSun(EditUnitOfWork, GetType(tTitulZa)), NameOf(tOsoba.TitulZa) & "!", New String() {NameOf(tTitulZa.TitulZa)})

        ' The job-title lookup lists tZaradenieOsoby rows and is bound to the member name
        ' "Zaradenie!", not to a NameOf expression like the other lookups.
        BindXpoLookup(BLookUpFunkcia, NameOf(tOsoba.Funkcia), New XPCollectionSun(EditUnitOfWork, GetType(tZaradenieOsoby)), "Zaradenie!", New String() {NameOf(tOsoba.Funkcia)})

        ' The postal, temporary and business address lookups all list the person's own Adresy
        ' collection, so an address added in UPanelAdresy can be chosen in any of them.
        BindXpoLookup(BLookUpEditXnoAdresa, tAdresa.Fields.CelaAdresa.PropertyName, CType(EditObject, tOsoba).Adresy, NameOf(tOsoba.PostovaAdresa) & "!", New String() {NameOf(tAdresa.Ulica), NameOf(tAdresa.PSC), NameOf(tAdresa.Mesto), NameOf(tAdresa.Stat)})
        BindXpoLookup(BLookUpEditXnoPrechPobyt, tAdresa.Fields.CelaAdresa.PropertyName, CType(EditObject, tOsoba).Adresy, NameOf(tOsoba.PrechodnaAdresa) & "!", New String() {NameOf(tAdresa.Ulica), NameOf(tAdresa.PSC), NameOf(tAdresa.Mesto), NameOf(tAdresa.Stat)})
        BindXpoLookup(BLookUpEditXnoMiestoPodnikania, tAdresa.Fields.CelaAdresa.PropertyName, CType(EditObject, tOsoba).Adresy, NameOf(tOsoba.MiestoPodnikania) & "!", New String() {NameOf(tAdresa.Ulica), NameOf(tAdresa.PSC), NameOf(tAdresa.Mesto), NameOf(tAdresa.Stat)})
        ' Links each address lookup to UPanelAdresy and to EditObject with Adresy as its detail
        ' member.
        InitLookUpCol(BLookUpEditXnoAdresa, tOsoba.Fields.Adresy.PropertyName)
        InitLookUpCol(BLookUpEditXnoPrechPobyt, tOsoba.Fields.Adresy.PropertyName)
        InitLookUpCol(BLookUpEditXnoMiestoPodnikania, tOsoba.Fields.Adresy.PropertyName)

        BLookUpEditXnoTelefon.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyKontaktneCisla")
        ' The data source is Nothing here. SetGridPanels later gives each contact lookup its own
        ' collection filtered by number type, so it must run after these bindings.
        BindXpoLookup(BLookUpEditXnoTelefon, tKomunikacneCislo.Fields.Cislo.PropertyName, Nothing, NameOf(tOsoba.Telefon) & "!", New String() {NameOf(tKomunikacneCislo.Cislo), NameOf(tKomunikacneCislo.Popis)})
        InitLookUpCol(BLookUpEditXnoTelefon, tOsoba.Fields.KomunikacnyZoznam.PropertyName)

        BLookUpEditXnoMobil.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyKontaktneCisla")
        BindXpoLookup(BLookUpEditXnoMobil, tKomunikacneCislo.Fields.Cislo.PropertyName, Nothing, NameOf(tOsoba.Mobil) & "!", New String() {NameOf(tKomunikacneCislo.Cislo), NameOf(tKomunikacneCislo.Popis)})
        InitLookUpCol(BLookUpEditXnoMobil, tOsoba.Fields.KomunikacnyZoznam.PropertyName)

        BLookUpEditXnoMail.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyKontaktneCisla")
        BindXpoLookup(BLookUpEditXnoMail, tKomunikacneCislo.Fields.Cislo.PropertyName, Nothing, NameOf(tOsoba.Mail) & "!", New String() {NameOf(tKomunikacneCislo.Cislo), NameOf(tKomunikacneCislo.Popis)})
        InitLookUpCol(BLookUpEditXnoMail, tOsoba.Fields.KomunikacnyZoznam.PropertyName)

        BLookUpEditXnoFax.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyKontaktneCisla")
        BindXpoLookup(BLookUpEditXnoFax, tKomunikacneCislo.Fields.Cislo.PropertyName, Nothing, NameOf(tOsoba.Fax) & "!", New String() {NameOf(tKomunikacneCislo.Cislo), NameOf(tKomunikacneCislo.Popis)})
        InitLookUpCol(BLookUpEditXnoFax, tOsoba.Fields.KomunikacnyZoznam.PropertyName)

        BindXpoLookup(BLookUpStav, NameOf(tStavOsoby.Stav), New XPCollectionSun(EditUnitOfWork, GetType(tStavOsoby)), NameOf(tOsoba.Stav) & "!", New String() {NameOf(tStavOsoby.Stav)})
        BindXpoLookup(BLookUpDolezitost, NameOf(tDolezitostOsoby.Dolezitost), New XPCollectionSun(EditUnitOfWork, GetType(tDolezitostOsoby)), NameOf(tOsoba.Dolezitost) & "!", New String() {NameOf(tDolezitostOsoby.Dolezitost)})
        BindXpoLookup(BLookUpZdroj, NameOf(tZdrojOsoby.Zdroj), New XPCollectionSun(EditUnitOfWork, GetType(tZdrojOsoby)), NameOf(tOsoba.ZdrojKontaktu) & "!", New String() {NameOf(tZdrojOsoby.Zdroj)})

        'Kategorie 
        BindXpoLookup(BLookUpKategoria1, tKategoriaOsoby1.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaOsoby1)), NameOf(tOsoba.Kategoria1) & "!", New String() {NameOf(tKategoriaOsoby1.Nazov)})
        BindXpoLookup(BLookUpKategoria2, tKategoriaOsoby2.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaOsoby2)), NameOf(tOsoba.Kategoria2) & "!", New String() {NameOf(tKategoriaOsoby2.Nazov)})
        BindXpoLookup(BLookUpKategoria3, tKategoriaOsoby3.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaOsoby3)), NameOf(tOsoba.Kategoria3) & "!", New String() {NameOf(tKategoriaOsoby3.Nazov)})

        BindXpoLookup(BLookUpZodpovedny, NameOf(tUzivatel.LoginMeno), ObneDor.Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), NameOf(tOsoba.Priradeny) & "!", New String() {NameOf(tUzivatel.LoginMeno)})
        BindXpoLookup(BLookUpEditXpcProfesia, NameOf(tProfesia.Nazov), New XPCollectionSun(EditUnitOfWork, GetType(tProfesia)), NameOf(tOsoba.Profesia) & "!", New String() {NameOf(tProfesia.Nazov)})

        ' Opening from a trained-persons grid marks the person as trained.
        ' BCheckEditOsobaJeSkolena is bound afterwards and shows it checked.
        If ParentPanel IsNot Nothing Then
            If TypeOf ParentPanel Is uPanelGridSkolenaOsoba Then
                CType(EditObject, tOsoba).OsobaJeSkolena = True
            End If
        End If

        ' The code field is bound only when the Bukna flag is set. It is read-only there but stays
        ' in the tab order.
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Bukna Then
            BTextEditKod.Properties.ReadOnly = True
            BTextEditKod.TabStop = True
            BindXpoTextEdit(BTextEditKod, NameOf(tOsoba.Kod))
        End If

        BindXpoCheckEdit(BCheckEditOsobaJeSkolena, tOsoba.Fields.OsobaJeSkolena.PropertyName)

        'Os osc
        BindXpoLookup(BLookUpEditHS, NameOf(tHS.Cislo), New XPCollectionSun(EditUnitOfWork, GetType(tHS)), NameOf(tOsoba.HS) & "!", New String() {NameOf(tHS.Cislo), NameOf(tHS.Nazov)})
        ' BDateEditDatumNastupu and BDateEditDatumNastup are both bound to DatumNastupu, so an
        ' edit in either one updates the same property.
        BindXpoDateEdit(BDateEditDatumNastupu, NameOf(tOsoba.DatumNastupu))
        BindXpoDateEdit(BDateEditDatumNastup, tOsoba.Fields.DatumNastupu.PropertyName)
        BindXpoDateEdit(BDateEditDatumVystup, NameOf(tOsoba.DatumVystupu))
        BindXpoDateEdit(BDateEditPlatnostIK, NameOf(tOsoba.PlatnostIK))

        BindXpoTextEdit(BCalcEditOSC, NameOf(tOsoba.OSC))

        BindXpoRtfPanel(RtFpanelPoznamka, NameOf(tOsoba.Poznamka))

        ' SetGridPanels needs the bindings above. It also sets the window title and calls
        ' NastavTlacitka.
        SetLookupReloadOnPopup()
        SetGridPanels()
        NastavTreeBarItems(My.Resources.Strom_osoby)

        ' When EditOsobaN.JePamNemaPristup reports no access for this person, the personal,
        ' identity, employment and address editors become read-only. The address panel switches to
        ' view-only, so addresses cannot be changed through it either.
        If EditOsobaN.JePamNemaPristup(EditObjectOsoba) Then
            BTextEditMeno.ReadOnly = True
            BTextEditPriezvisko.ReadOnly = True
            BTextEditMenozSlo.ReadOnly = True
            BTextEditPriezzSlo.ReadOnly = True
            BTextEditRodneCislo.ReadOnly = True
            BDateEditDatumNarodenia.ReadOnly = True
            BTextEditCOP.ReadOnly = True
            BDateEditDatumNastupu.ReadOnly = True
            BDateEditDatumVystup.ReadOnly = True
            BLookUpTitul.ReadOnly = True
            BLookUpTitulZa.ReadOnly = True
            BLookUpEditXpcStatObcianstvo.ReadOnly = True
            BLookUpEditHS.ReadOnly = True
            BCalcEditOSC.ReadOnly = True
            BGridLookUpEditOrganizacia.ReadOnly = True
            BLookUpEditXnoAdresa.ReadOnly = True
            BLookUpEditXnoPrechPobyt.ReadOnly = True

            UPanelAdresy.ZapniLenPrezeranie()
        End If

        ' A user whose "PristupOsobneUdaje" access is Odoprieť gets LayoutControlGroup10 set to
        ' always visible.
        If AplikaciaData.AktualnyUzivatel.Pristup("PristupOsobneUdaje") = ePristup.Odoprieť Then
            LayoutControlGroup10.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

    End Sub

    ''' <summary>
    ''' Reads a property by name without failing on a bad name. It returns Nothing when the object
    ''' is Nothing or when its ClassInfo has no member of that name; otherwise it returns XPO's
    ''' GetMemberValue.
    ''' </summary>
    Private Function GetMemberSun(ByVal XpObject As Fw.Data.XPObjectObneDor, ByVal PropertyName As String) As Object
        If XpObject Is Nothing Then Return Nothing
        Dim lValue As Object = Nothing
        If XpObject.ClassInfo.GetMember(PropertyName) IsNot Nothing Then
            lValue = XpObject.GetMemberValue(PropertyName)
        End If
        Return lValue
    End Function


    ''' <summary>
    ''' Opens the object tree for the edited person through the main MDI form, passing this form's
    ''' parent panel and application context.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        frmMDIEcoSunMain.ZobrazStromObjektu(ParentPanel, AplikaciaWin, EditObject, False)
    End Sub


    ''' <summary>
    ''' Sets which child panel each lookup opens, plus its ParentObject and DetailMember, so that
    ''' records added from the lookup land in the person's collection. A field name matched by
    ''' neither Case leaves ChildPanel unchanged, but ParentObject and DetailMember are still set.
    ''' </summary>
    Private Sub InitLookUpCol(ByRef bLookUp As Fw.Win.bLookUpEditXno, ByVal lPoleTabulky As String)
        'urcuje panely ktore sa maju zobrazit; dalej nastavuje ParentObject; Tym sa zabezpeci spravna funkcnost lookupu
        Select Case lPoleTabulky
            Case tOsoba.Fields.KomunikacnyZoznam.PropertyName : bLookUp.ChildPanel = UPanelCisla
            Case tOsoba.Fields.Adresy.PropertyName : bLookUp.ChildPanel = UPanelAdresy
        End Select

        bLookUp.ParentObject = EditObject
        bLookUp.DetailMember = lPoleTabulky
    End Sub

    Private Sub SetLookupReloadOnPopup()

    End Sub


    Private Sub NastavTlacitka()

    End Sub


    ''' <summary>
    ''' Assigns the lookup data sources and initialises the child grids against the current
    ''' EditObject. It is Friend, so other code in the project can call it again to rebind them.
    ''' </summary>
    Friend Sub SetGridPanels()
        BLookUpEditXnoAdresa.Properties.DataSource = CType(EditObject, tOsoba).Adresy
        BLookUpEditXnoPrechPobyt.Properties.DataSource = CType(EditObject, tOsoba).Adresy
        BLookUpEditXnoMiestoPodnikania.Properties.DataSource = CType(EditObject, tOsoba).Adresy

        ' Each contact lookup gets a new collection holding only this person's numbers of one
        ' type. For example, the phone lookup lists tKomunikacneCislo rows whose TypCisla.TypID
        ' equals eTypCisla.Telefón and whose Osoba equals EditObject's Oid. A repeat call replaces
        ' the earlier collections.
        BLookUpEditXnoTelefon.Properties.DataSource = New XPCollectionSun(EditUnitOfWork, GetType(tKomunikacneCislo), CriteriaOperator.Parse("[TypCisla.TypID]=? AND Osoba=?", eTypCisla.Telefón, CType(EditObject, tOsoba).Oid))
        BLookUpEditXnoMobil.Properties.DataSource = New XPCollectionSun(EditUnitOfWork, GetType(tKomunikacneCislo), CriteriaOperator.Parse("[TypCisla.TypID]=? AND Osoba=?", eTypCisla.Mobil, CType(EditObject, tOsoba).Oid))
        BLookUpEditXnoFax.Properties.DataSource = New XPCollectionSun(EditUnitOfWork, GetType(tKomunikacneCislo), CriteriaOperator.Parse("[TypCisla.TypID]=? AND Osoba=?", eTypCisla.Fax, CType(EditObject, tOsoba).Oid))
        BLookUpEditXnoMail.Properties.DataSource = New XPCollectionSun(EditUnitOfWork, GetType(tKomunikacneCislo), CriteriaOperator.Parse("[TypCisla.TypID]=? AND Osoba=?", eTypCisla.Mail, CType(EditObject, tOsoba).Oid))

        ' Each child panel is tied to one collection property of EditObject: addresses,
        ' attachments, contact numbers, job assignments and certificates.
        UPanelAdresy.InitAsChildEdit(EditObject, NameOf(tOsoba.Adresy), Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridFilePrilohy.InitAsChildEdit(EditObject, tOsoba.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelCisla.InitAsChildEdit(EditObject, NameOf(tOsoba.KomunikacnyZoznam), Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridPracZarad.InitAsChildEdit(EditObject, NameOf(tOsoba.PracaZaradenie), Nothing, AplikaciaWin, True, Nothing, True)
        UPanelOsvedcenieOsoba.InitAsChildEdit(EditObject, tOsoba.Fields.OsvedcenieOsoba.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        ' The form caption shows the person's CeleMeno.
        Me.Text = CType(EditObject, tOsoba).CeleMeno

        NastavTlacitka()
    End Sub

    ''' <summary>
    ''' parentOrganizacia is typed Object, so HlavnatOsoba, Save and Session are resolved late-bound
    ''' at run time. Sets the edited person as the organization's main person, saves it, and commits
    ''' the organization's own session, which must be a UnitOfWorkSun or the cast throws.
    ''' </summary>
    Private Sub SaveHlavnatOsoba(parentOrganizacia As Object)
        parentOrganizacia.HlavnatOsoba = EditObject
        parentOrganizacia.Save()
        CType(parentOrganizacia.Session, UnitOfWorkSun).CommitChanges()
    End Sub

End Class
