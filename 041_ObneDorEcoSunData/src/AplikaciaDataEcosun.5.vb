' Extends the XPO metadata dictionary at run time with extra members on existing persistent
' classes. It rewires an alias on tUkolovyListok, adds claim, price and defect-count fields and
' payment-hold fields to tPripad, and adds effort and staff fields to tDokladFS. Each method takes
' an XPDictionary and gets the class info for one type. It then either swaps attributes on a
' member or calls CreateMember, so the classes gain these members only in a dictionary that has
' passed through the method. Every created member gets the framework's ShowInGridAttribute with
' InGrid.Stlpec and a DisplayNameAttribute. The two shared methods skip their additions once a
' guard member exists, while the instance method checks nothing.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data

Partial Public Class AplikaciaDataEcosun
    Inherits AplikaciaData

    ''' <summary>
    ''' Works on two classes in turn: it changes NormoMin on tUkolovyListok, then adds the claim
    ''' fields to tPripad. NormoMin is changed only when the class already declares it. If
    ''' FindMember returns Nothing, that step is skipped silently and the method goes straight on to
    ''' tPripad.
    ''' </summary>
    Private Shared Sub UpravNortevikDict(dict As XPDictionary)
        Dim pzi As XPClassInfo

        pzi = dict.GetClassInfo(GetType(tUkolovyListok))
        Dim atpp As XPMemberInfo

        atpp = pzi.FindMember("NormoMin")
        If atpp IsNot Nothing Then
            ' The existing PersistentAliasAttribute is removed before the new one is added, so the
            ' member ends up with a single alias expression rather than an old and a new one side
            ' by side.
            atpp.RemoveAttribute(GetType(PersistentAliasAttribute))
            ' The alias makes NormoMin a calculated value read through the OperaciaVN reference.
            ' For example, a list whose OperaciaVN has NormoMinuty = 12 reads NormoMin as 12, and
            ' XPO turns criteria and sorting on NormoMin into the same path expression.
            Dim aliasAtPP As New PersistentAliasAttribute("OperaciaVN.NormoMinuty")
            atpp.AddAttribute(aliasAtPP)

        End If

        ' One variable is reused for every created member. After each CreateMember it points at
        ' the newest member, which then gets its attributes before the next one is created.
        Dim xpcPripad As XPCustomMemberInfo

        pzi = dict.GetClassInfo(GetType(tPripad))

        ' Only TypReklamacie is checked. It is the first member created in the block, so once an
        ' earlier call has run on this dictionary the whole block is skipped, and a second pass
        ' adds nothing.
        If pzi.FindMember("TypReklamacie") Is Nothing Then
            ' The member is typed with the eTypReklamacie enum, so a claim type is stored as one
            ' of that enum's values.
            xpcPripad = pzi.CreateMember("TypReklamacie", GetType(eTypReklamacie))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.TypReklamácie))

            xpcPripad = pzi.CreateMember("CisloZakaznickejReklamacie", GetType(String))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.CisloZakaznickejReklamacie))
            ' Typed with tHS, so Oddelenie holds a reference to an object of that class rather
            ' than a plain value.
            xpcPripad = pzi.CreateMember("Oddelenie", GetType(tHS))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Oddelenie))

            xpcPripad = pzi.CreateMember("Artikel", GetType(String))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Artikel))

            ' Piece counts in this block are Decimal, unlike KusyZadarmoPredat and
            ' ZnovuPredaneKusy further down, which are Integer.
            xpcPripad = pzi.CreateMember("PocetReklamovanychKusov", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.PočetReklamovanýchKusov))

            xpcPripad = pzi.CreateMember("Akceptovat", GetType(Boolean))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Akceptovať))

            xpcPripad = pzi.CreateMember("PocetVratenychDielov", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.PočetVrátenýchDielov))

            ' Prices come in a customer-side group (suffix Zakaznik) and an internal group (suffix
            ' Interna), followed by SumaCienReklamacie. Nothing in this method computes that sum
            ' from the other prices; it is created as an ordinary stored Decimal like them.
            xpcPripad = pzi.CreateMember("CenaMaterialuZakaznik", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Cena_materiálu_u_zákazníka))

            xpcPripad = pzi.CreateMember("CenaTriedeniaZakaznik", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Cena_triedenia_u_zákazníka))

            xpcPripad = pzi.CreateMember("CenaReklPausaluZakaznik", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Cena_reklamačného_paušálu_u_zákazníka))


            xpcPripad = pzi.CreateMember("CenaMaterialuInterna", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Cena_interných_materiálových_nákladov))

            xpcPripad = pzi.CreateMember("CenaTriedeniaInterna", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Cena_interného_triedenia))

            xpcPripad = pzi.CreateMember("SumaCienReklamacie", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Suma_cien_reklamácie))

            ' Start of a run of Decimal counts, one per defect kind, each named PocetChybnychKusov
            ' plus the kind and labelled from its own resource string. Adding a kind means one
            ' more CreateMember with the same two attributes inside this guarded block, so that it
            ' too is created only once per dictionary.
            xpcPripad = pzi.CreateMember("PocetChybnychKusovMapy", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_mapy))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovPory", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_póry))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovBublina", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_bublina))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovKrupica", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_krupica))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovVerschmutz", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_verschmutz))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovAnwachsungVersuedung", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_anwachsung_versuedung))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovNeobrusenyDiel", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_neobrúsený_diel))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovVlnyZabrusy", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_vlny_zábrusy))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovAuswerfer", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_auswerfer))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovGalPory", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_gal_póry))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovKrive", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_krivé))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovRestgrat", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_restgrat))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovPoskodenie", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_poškodenie))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovZleOdstrihnute", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_zle_odstrihnuté))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovMechChybaRozmeru", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_mech_chyba_rozmeru))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovNepredierovane", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_nepredierované))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovFunkcia", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_funkcia))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovOxidacia", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_oxidácia))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovSpina", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_špina))
            xpcPripad = pzi.CreateMember("PocetChybnychKusovFlislina", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Počet_chybných_kusov_s_chybou_flislina))


            ' A Date member for when goods came back. The related credit-note number
            ' CisloDobropisu below is free text, not a reference.
            xpcPripad = pzi.CreateMember("DatumVratenia", GetType(Date))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Dátum_vrátenia))

            xpcPripad = pzi.CreateMember("CisloDobropisu", GetType(String))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Číslo_dobropisu))

            xpcPripad = pzi.CreateMember("CenaFakturacna", GetType(Decimal))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Cena_fakturačná))

            ' These two counts are Integer, so whole pieces only, unlike the Decimal counts above.
            xpcPripad = pzi.CreateMember("KusyZadarmoPredat", GetType(Integer))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Kusy_zadarmo_predať))

            xpcPripad = pzi.CreateMember("ZnovuPredaneKusy", GetType(Integer))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Znovu_predané_kusy))

            ' SizeAttribute.Unlimited lifts XPO's default string length of 100 characters, so the
            ' notes column is created as an unbounded text type.
            xpcPripad = pzi.CreateMember("PoznamkySortingu", GetType(String))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New SizeAttribute(SizeAttribute.Unlimited))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Poznámky_Sortingu))


        End If


    End Sub

    ''' <summary>
    ''' Shared, like UpravNortevikDict. It adds payment-hold and movement-type members to tPripad,
    ''' guarded by a single member name in the same way.
    ''' </summary>
    Private Shared Sub UpravSgDict(dict As XPDictionary)
        Dim pzi As XPClassInfo

        pzi = dict.GetClassInfo(GetType(tPripad))

        ' Uses the same guard pattern as the claim block, keyed on ZadrzaniePlatby, which is
        ' created first. It works on tPripad like UpravNortevikDict but adds different member
        ' names under a different guard, so either method can run without the other.
        If pzi.FindMember("ZadrzaniePlatby") Is Nothing Then
            Dim xpcPripad As XPCustomMemberInfo

            ' A Boolean flag for the hold. The date and the user who set it are stored as separate
            ' members just below.
            xpcPripad = pzi.CreateMember("ZadrzaniePlatby", GetType(Boolean))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.ZadrzaniePlatby))

            xpcPripad = pzi.CreateMember("ZadrzaniePlatbyDatum", GetType(Date))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.ZadrzaniePlatbyDatum))

            ' Typed with tUzivatel, so the person who set the hold is kept as a reference to that
            ' class rather than as a name.
            xpcPripad = pzi.CreateMember("ZadrzaniePlatbyZadal", GetType(tUzivatel))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.ZadrzaniePlatbyZadal))

            xpcPripad = pzi.CreateMember("PoznamkaEU", GetType(String))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.PoznamkaEU))

            ' TypPohybu takes its label from the DruhPohybu resource, not from a resource named
            ' after the member. Renaming either one does not change the other.
            xpcPripad = pzi.CreateMember("TypPohybu", GetType(String))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.DruhPohybu))

            xpcPripad = pzi.CreateMember("Skonto", GetType(Boolean))
            xpcPripad.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
            xpcPripad.AddAttribute(New DisplayNameAttribute(My.Resources.Skonto))


        End If
    End Sub
    ''' <summary>
    ''' Unlike the other two methods, this is an instance method, and it adds three members to
    ''' tDokladFS. It has no FindMember check, so each dictionary should pass through it only once;
    ''' a second run would ask CreateMember for names that are already defined.
    ''' </summary>
    Private Sub UpravBelrelinDict(dict As XPDictionary)
        Dim pzi As XPClassInfo

        pzi = dict.GetClassInfo(GetType(tDokladFS))

        Dim xpcDokladFS As XPCustomMemberInfo

        xpcDokladFS = pzi.CreateMember("CasovaNarocnost", GetType(Decimal))
        xpcDokladFS.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
        ' Labels here are literal strings rather than My.Resources entries, so they stay the same
        ' whatever resources are loaded.
        xpcDokladFS.AddAttribute(New DisplayNameAttribute("Časová náročnosť"))
        xpcDokladFS = pzi.CreateMember("Chystal", GetType(tOsoba))
        ' NoForeignKeyAttribute tells XPO not to create a database foreign-key constraint for this
        ' tOsoba reference column. Kontroloval below is set up the same way.
        xpcDokladFS.AddAttribute(New NoForeignKeyAttribute)
        xpcDokladFS.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
        xpcDokladFS.AddAttribute(New DisplayNameAttribute("Chystal"))
        xpcDokladFS = pzi.CreateMember("Kontroloval", GetType(tOsoba))
        xpcDokladFS.AddAttribute(New NoForeignKeyAttribute)
        xpcDokladFS.AddAttribute(New ShowInGridAttribute(InGrid.Stlpec))
        xpcDokladFS.AddAttribute(New DisplayNameAttribute("Kontroloval"))


    End Sub

End Class
