' Extends the XPO metadata dictionary at runtime by adding persistent members to existing
' persistent classes (mainly tPripad, also tDokladFS, tDoklad, tOrganizacia and
' tNastaveniaOasisGlobal). Each method takes the same XPDictionary, gets an XPClassInfo through
' GetClassInfo, creates members with CreateMember, or CreateAliasedMember for one calculated
' value, and then attaches grid and display-name attributes. Most blocks first call FindMember, so
' that a second call on the same dictionary does not add a member twice. The methods share only
' the dictionary passed in, and a member exists only for objects whose metadata comes from that
' dictionary.
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class AplikaciaDataEcosun
    Inherits ObneDor.Fw.Data.AplikaciaData


    ''' <summary>
    ''' Adds two reference members, Chystal and Kontroloval, to tDokladFS, both typed as tOsoba,
    ''' with their captions hard-coded rather than taken from resources. These are created
    ''' unconditionally, with no FindMember check before them.
    ''' </summary>
    Private Sub UpravSyrezaDict(dict As XPDictionary)

        Dim odovzdal = dict.GetClassInfo(GetType(tDokladFS))
        Dim chystalMI = odovzdal.CreateMember("Chystal", GetType(tOsoba))
        ' NoForeignKeyAttribute tells XPO not to create a database foreign-key constraint for this
        ' reference column, although the column still holds the key of the referenced tOsoba.
        chystalMI.AddAttribute(New NoForeignKeyAttribute())
        chystalMI.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
        chystalMI.AddAttribute(New DisplayNameAttribute("Chystal"))
        Dim kontrolaMI = odovzdal.CreateMember("Kontroloval", GetType(tOsoba))
        kontrolaMI.AddAttribute(New NoForeignKeyAttribute())
        kontrolaMI.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
        kontrolaMI.AddAttribute(New DisplayNameAttribute("Kontroloval"))

    End Sub

    ''' <summary>
    ''' Adds fourteen production-detail members to tPripad, with captions taken from two resource
    ''' classes: Resources for most of them and EcoSunDataRes for Balenie and Trasa. It then adds
    ''' one Boolean to tPripad and three string settings to tNastaveniaOasisGlobal through the
    ''' shared helpers.
    ''' </summary>
    Private Sub UpravObdalioDict(dict As XPDictionary)

        Dim sadzba = dict.GetClassInfo(GetType(tPripad))

        ' Only Vazba is checked, so the fourteen members are handled as one unit: if Vazba already
        ' exists, none of them is created, even if some others are missing.
        If sadzba.FindMember("Vazba") Is Nothing Then
            Dim member = sadzba.CreateMember("Vazba", GetType(String))
            member.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            member.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Väzba))

            member = sadzba.CreateMember("DalsieSpracovanie", GetType(String))
            member.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            member.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Ďalšie_spracovanie))

            member = sadzba.CreateMember("SirkaRole", GetType(Decimal))
            member.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            member.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Šírka_role))

            member = sadzba.CreateMember("Balenie", GetType(Decimal))
            member.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            member.AddAttribute(New DisplayNameAttribute(My.Resources.EcoSunDataRes.Balenie))

            member = sadzba.CreateMember("CisloFarby", GetType(String))
            member.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            member.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Číslo_farby))

            member = sadzba.CreateMember("CasTrasa", GetType(String))
            member.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            member.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Čas_Trasa))

            member = sadzba.CreateMember("Trasa", GetType(String))
            member.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            member.AddAttribute(New DisplayNameAttribute(My.Resources.EcoSunDataRes.Trasa))

            member = sadzba.CreateMember("Hrubka", GetType(Decimal))
            member.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            member.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Hrúbka))

            member = sadzba.CreateMember("Rozmer", GetType(String))
            member.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            member.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Rozmer))

            member = sadzba.CreateMember("Mnozstvo", GetType(Decimal))
            member.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            member.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Množstvo))

            member = sadzba.CreateMember("Farebnost", GetType(String))
            member.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            member.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Farebnosť))

            member = sadzba.CreateMember("Sablona", GetType(Boolean))
            member.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            member.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Šablóna))

            ' Material and PovrchovaUprava are enum-typed, and XPO stores enum members by their
            ' underlying integer value.
            member = sadzba.CreateMember("Material", GetType(eMaterial))
            member.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            member.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Materiál))

            member = sadzba.CreateMember("PovrchovaUprava", GetType(ePovrchovaUprava))
            member.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            member.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Povrchová_úprava))

        End If
        ' Runs on every call because it sits outside the Vazba check. The last two arguments are
        ' passed as an empty string and Nothing.
        CreatePersistentBoolean(dict, GetType(tPripad), "DokonceneAVyfakturovane", "Dokončené a vyfaktúrované", "", Nothing)
        ' The lambda captures dict, so each of the three settings below passes only the class, the
        ' member name and its caption to CreatePersistentString.
        Dim createPMI = Sub(typ As Type, nazov As String, popis As String) CreatePersistentString(dict, typ, nazov, popis)
        createPMI(GetType(tNastaveniaOasisGlobal), "SablonaZakazkaVytvorena", "Šablóna - vytvorenie zákazky")
        createPMI(GetType(tNastaveniaOasisGlobal), "SablonaZakazkaDokoncena", "Šablóna - dokončenie zákazky")
        createPMI(GetType(tNastaveniaOasisGlobal), "SablonaZakazkaDokoncenaAVyfakturovana", "Šablóna - dokončenie a vyfakturovanie zákazky")

    End Sub


    ''' <summary>
    ''' Adds four enum fields to tPripad, typed by ValreRex enums. No display names are set, so the
    ''' member names are what is shown.
    ''' </summary>
    Private Shared Sub UpravValretorDict(dict As XPDictionary)
        ' Each of the four members has its own FindMember check, so a class that already has some
        ' of them gets only the ones still missing.
        Dim cls = dict.GetClassInfo(GetType(tPripad))
        If cls.FindMember("SfProductUnit") Is Nothing Then
            Dim memberSfProductUnit = cls.CreateMember("SfProductUnit", GetType(ValreRex.eProductUnit))
            memberSfProductUnit.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
        End If
        If cls.FindMember("SfProductCategory") Is Nothing Then
            Dim memberSfProductCategory = cls.CreateMember("SfProductCategory", GetType(ValreRex.eProductCategory))
            memberSfProductCategory.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
        End If
        If cls.FindMember("SfSource") Is Nothing Then
            Dim memberSfSource = cls.CreateMember("SfSource", GetType(ValreRex.eSource))
            memberSfSource.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
        End If
        If cls.FindMember("SfStage") Is Nothing Then
            Dim memberSfStage = cls.CreateMember("SfStage", GetType(ValreRex.eStageName))
            memberSfStage.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
        End If
    End Sub


    ''' <summary>
    ''' Adds eighteen invoicing, spot and e-mail-flag members to tPripad and two members to
    ''' tOrganizacia. Every creation in this method depends on the single check for DatumFaktura.
    ''' </summary>
    Private Shared Sub UpravBrarotorDict(dict As XPDictionary)

        Dim cls = dict.GetClassInfo(GetType(tPripad))

        If cls.FindMember("DatumFaktura") Is Nothing Then
            ' DatumFaktura is both the first member created and the one checked above, so its
            ' presence marks the whole block as already applied.
            Dim memberDatumFaktura = cls.CreateMember("DatumFaktura", GetType(DateTime))
            memberDatumFaktura.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberDatumFaktura.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.DatumFaktura))

            Dim memberDatumZalohovaFaktura = cls.CreateMember("DatumZalohovaFaktura", GetType(DateTime))
            memberDatumZalohovaFaktura.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberDatumZalohovaFaktura.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.DatumZalohovaFaktura))

            Dim memberNazovSpotu = cls.CreateMember("NazovSpotu", GetType(String))
            memberNazovSpotu.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberNazovSpotu.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.NazovSpotu))

            Dim memberDlzkaSpotu = cls.CreateMember("DlzkaSpotu", GetType(Decimal))
            memberDlzkaSpotu.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberDlzkaSpotu.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.DlzkaSpotu))

            Dim memberFakturacnyText = cls.CreateMember("FakturacnyText", GetType(String))
            memberFakturacnyText.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberFakturacnyText.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.FakturacnyText))

            Dim memberBarter = cls.CreateMember("Barter", GetType(Boolean))
            memberBarter.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberBarter.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Barter))

            Dim memberMatuska = cls.CreateMember("Matuska", GetType(Boolean))
            memberMatuska.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberMatuska.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Matuska))

            Dim memberMedialnaPodpora = cls.CreateMember("MedialnaPodpora", GetType(Boolean))
            memberMedialnaPodpora.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberMedialnaPodpora.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.MedialnaPodpora))

            ' The OdoslanyMail members are plain Boolean flags, one per kind of notification named
            ' in the member name.
            Dim memberOdoslanyMailVyrobca = cls.CreateMember("OdoslanyMailVyrobca", GetType(Boolean))
            memberOdoslanyMailVyrobca.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberOdoslanyMailVyrobca.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.OdoslanyMailVyrobca))

            Dim memberOdoslanyMailFakturant = cls.CreateMember("OdoslanyMailFakturant", GetType(Boolean))
            memberOdoslanyMailFakturant.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberOdoslanyMailFakturant.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.OdoslanyMailFakturant))

            Dim memberOdoslanyMailFakturantZalFakt = cls.CreateMember("OdoslanyMailFakturantZalFakt", GetType(Boolean))
            memberOdoslanyMailFakturantZalFakt.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberOdoslanyMailFakturantZalFakt.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.OdoslanyMailFakturantZalFakt))

            Dim memberOdoslanyMailGrafik = cls.CreateMember("OdoslanyMailGrafik", GetType(Boolean))
            memberOdoslanyMailGrafik.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberOdoslanyMailGrafik.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.OdoslanyMailGrafik))

            Dim memberOdoslanyMailZmenaStavu = cls.CreateMember("OdoslanyMailZmenaStavu", GetType(Boolean))
            memberOdoslanyMailZmenaStavu.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberOdoslanyMailZmenaStavu.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.OdoslanyMailZmenaStavu))

            Dim memberOdoslanyMailVysielaSa = cls.CreateMember("OdoslanyMailVysielaSa", GetType(Boolean))
            memberOdoslanyMailVysielaSa.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberOdoslanyMailVysielaSa.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.OdoslanyMailVysielaSa))

            Dim memberCiastkovaSumaBezDPH = cls.CreateMember("CiastkovaSumaBezDPH", GetType(Decimal))
            memberCiastkovaSumaBezDPH.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberCiastkovaSumaBezDPH.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.CiastkovaSumaBezDPH))

            Dim memberViacnasobnaFakturacia = cls.CreateMember("ViacnasobnaFakturacia", GetType(Boolean))
            memberViacnasobnaFakturacia.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberViacnasobnaFakturacia.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.ViacnasobnaFakturacia))

            ' CinnostGrafika is enum-typed and is persisted like the other enums, by its
            ' underlying value.
            Dim memberCinnostGrafika = cls.CreateMember("CinnostGrafika", GetType(eCinnostGrafika))
            memberCinnostGrafika.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberCinnostGrafika.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.CinnostGrafika))

            Dim memberLimitSpotovDen = cls.CreateMember("LimitSpotovDen", GetType(Decimal))
            memberLimitSpotovDen.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberLimitSpotovDen.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.LimitSpotovDen))

            ' The tOrganizacia members are created inside the tPripad check, so whether they exist
            ' depends on DatumFaktura being missing from tPripad. Nothing here checks tOrganizacia
            ' itself.
            Dim orgCls = dict.GetClassInfo(GetType(tOrganizacia))
            Dim memberTopKlient = orgCls.CreateMember("TopKlient", GetType(Boolean))
            memberTopKlient.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberTopKlient.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.TopKlient))

            Dim memberDatumVypoctuObratov = orgCls.CreateMember("DatumVypoctuObratov", GetType(DateTime))
            memberDatumVypoctuObratov.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberDatumVypoctuObratov.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.DatumVypoctuObratov))

        End If

    End Sub

    ''' <summary>
    ''' Adds contract and deposit members to tPripad and renames Datum1. It then adds a calculated
    ''' weight member to tDoklad and relabels that class's two person references.
    ''' </summary>
    Private Shared Sub UpravElneNexDict(dict As XPDictionary)

        Dim cls = dict.GetClassInfo(GetType(tPripad))
        If cls.FindMember("PodpisanaZmluva") Is Nothing Then
            Dim memberPodpisanaZmluva = cls.CreateMember("PodpisanaZmluva", GetType(Boolean))
            memberPodpisanaZmluva.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            ' DXDisplayNameAttribute looks up the caption under the key PodpisanaZmluva in the
            ' resource class whose name is given, and uses Podpísaná zmluva when no resource is
            ' found. NameOf gives only the last identifier, so the resource class name passed is
            ' EcoSunDataRes.
            memberPodpisanaZmluva.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPripad), NameOf(My.Resources.EcoSunDataRes), "PodpisanaZmluva", "Podpísaná zmluva"))

            Dim memberUhradenaZabezpeka = cls.CreateMember("UhradenaZabezpeka", GetType(Boolean))
            memberUhradenaZabezpeka.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberUhradenaZabezpeka.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPripad), NameOf(My.Resources.EcoSunDataRes), "UhradenaZabezpeka", "Uhradená zábezpeka"))

            Dim memberVratenaZabezpeka = cls.CreateMember("VratenaZabezpeka", GetType(Boolean))
            memberVratenaZabezpeka.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            memberVratenaZabezpeka.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPripad), NameOf(My.Resources.EcoSunDataRes), "VratenaZabezpeka", "Vrátená zábezpeka"))


            Dim memberDatumZmlKoniec = cls.CreateMember("DatumZmlKoniec", GetType(Date))
            memberDatumZmlKoniec.AddAttribute(New Fw.Data.ShowInGridAttribute(-1))
            ' This member uses a plain DisplayNameAttribute with a resource string, unlike the
            ' three deposit flags above, which use the DevExpress attribute with a fallback text.
            memberDatumZmlKoniec.AddAttribute(New DisplayNameAttribute(My.Resources.Resources.Koniec_zmluvy))
        End If
        ' Runs on every call, outside the check above. It expects tPripad to already have a member
        ' called Datum1; if it does not, FindMember returns Nothing and the next line throws
        ' NullReferenceException.
        Dim datum1 = cls.FindMember("Datum1")
        datum1.AddAttribute(New DisplayNameAttribute("Návrat"))

        Dim doklad = dict.GetClassInfo(GetType(tDoklad))
        If doklad.FindMember("VahaPracVykonu") Is Nothing Then
            ' The alias is evaluated by XPO from the criteria expression rather than stored in its
            ' own column. With Hmotnost 10, Koeficient1 0.5 and Koeficient2 1.5, the result is 0
            ' when neither Osoba nor Zamestnanec is set, 20 when exactly one is set, and 10 when
            ' both are set. When two people are set, the weight is split between them. The inner
            ' iif sees both people null only when the outer iif has already returned 0.
            Dim prP = doklad.CreateAliasedMember("VahaPracVykonu", GetType(Decimal), "iif(isnull(Osoba) and isnull(Zamestnanec),0, Hmotnost*(Koeficient1+Koeficient2)/iif(isnull(Osoba) or isnull(Zamestnanec),1,2))")
            prP.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tDokladFS), NameOf(My.Resources.EcoSunDataRes), "VahaPracVykonu", "Váha prac.výkonu"))
        End If

        ' Zamestnanec is given the caption Osoba and Osoba gets Osoba 2, so in the UI the captions
        ' do not match the member names. Both members are looked up without a null check, so each
        ' must already exist on tDoklad.
        Dim zamMiMi = doklad.FindMember("Zamestnanec")
        zamMiMi.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPripad), NameOf(My.Resources.EcoSunDataRes), "Osoba", "Osoba"))
        Dim osoba2Mi = doklad.FindMember("Osoba")
        osoba2Mi.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPripad), NameOf(My.Resources.EcoSunDataRes), "Osoba 2", "Osoba 2"))

    End Sub

End Class
