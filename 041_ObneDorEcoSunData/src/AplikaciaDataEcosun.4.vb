' Extends the XPO metadata dictionary (XPDictionary) with members for particular deployments, one
' private Sub per deployment, each working only on the dictionary passed in. Members are added
' through the inherited CreatePersistent* helpers, through criteria-based aliases, or directly on
' XPClassInfo, and then get display-name and grid-visibility attributes. Aliases are criteria
' strings over other members, so the members they name must exist in the dictionary. A member must
' also be found or created before any attribute is attached to it. Several Subs check with
' FindMember first, so a second call does not create a duplicate member.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Imports ObneDor.Fw.Data

Partial Public Class AplikaciaDataEcosun
    Inherits AplikaciaData

    ''' <summary>
    ''' Adds touch-screen profile settings, weight aliases on tPol, and captions for the free
    ''' Text1..Text3 members of three batch classes.
    ''' </summary>
    Private Sub UpravMasovyrobaZalletecDict(ByVal dict As XPDictionary)
        'tDotykProfil
        Me.CreatePersistentString(dict, GetType(tDotykProfil), "Tlaciaren", "Tlačiareň", "", 100, Nothing)
        ' One Guid column per scale, numbered 1 to 3.
        Me.CreatePersistentGuid(dict, GetType(tDotykProfil), "Obal1", "Obal pre váhy 1", "", Nothing)
        Me.CreatePersistentGuid(dict, GetType(tDotykProfil), "Obal2", "Obal pre váhy 2", "", Nothing)
        Me.CreatePersistentGuid(dict, GetType(tDotykProfil), "Obal3", "Obal pre váhy 3", "", Nothing)
        Me.CreatePersistentGuid(dict, GetType(tDotykProfil), "DokladTypRozrabka", "Typ dokladu pre obrazovku rozrábky", "", Nothing)
        Me.CreatePersistentGuid(dict, GetType(tDotykProfil), "DokladTypExpedicia", "Typ dokladu pre obrazovku expedície", "", Nothing)
        ' Unlike the lines above, this targets tDotykSkupina, not tDotykProfil.
        Me.CreatePersistentGuid(dict, GetType(tDotykSkupina), "NadSkupinaOid", "Oid nadskupiny", "", Nothing)


        'tPol
        Me.CreatePersistentAlias(dict, GetType(tPol), "Vydaj_mj", GetType(Decimal), "Vaha", "Váha")
        ' Builds on the Vaha alias just defined, so that alias must be created first. Example:
        ' Vaha 12.5 and PotrebneDodat 10 give 2.5.
        Me.CreatePersistentAlias(dict, GetType(tPol), "Vaha - PolozkaPF.PotrebneDodat", GetType(Decimal), "VahaRozdiel", "Rozdiel")
        ' The iif avoids dividing by zero and yields 0 when PotrebneDodat is 0, so the result
        ' after *100 is still 0. Example: 2.5 / 10 * 100 = 25.
        Me.CreatePersistentAlias(dict, GetType(tPol), "iif(PolozkaPF.PotrebneDodat <> 0, VahaRozdiel / PolozkaPF.PotrebneDodat, 0) * 100", GetType(Decimal), "VahaRozdielPerc", "Rozdiel %")

        Dim ClassInfoKS = dict.GetClassInfo(GetType(tKartaStavSarza))
        Dim ClassInfoFS = dict.GetClassInfo(GetType(tPolFsSarza))
        Dim ClassInfoPS = dict.GetClassInfo(GetType(tPolozkaSarze))

        ' FindMember returns Nothing for an unknown name, and the AddAttribute calls below would
        ' then fail, so all three classes must already declare Text1, Text2 and Text3.
        Dim MemberInfoKS1 As XPMemberInfo = ClassInfoKS.FindMember("Text1")
        Dim MemberInfoKS2 As XPMemberInfo = ClassInfoKS.FindMember("Text2")
        Dim MemberInfoKS3 As XPMemberInfo = ClassInfoKS.FindMember("Text3")
        Dim MemberInfoFS1 As XPMemberInfo = ClassInfoFS.FindMember("Text1")
        Dim MemberInfoFS2 As XPMemberInfo = ClassInfoFS.FindMember("Text2")
        Dim MemberInfoFS3 As XPMemberInfo = ClassInfoFS.FindMember("Text3")
        Dim MemberInfoPS1 As XPMemberInfo = ClassInfoPS.FindMember("Text1")
        Dim MemberInfoPS2 As XPMemberInfo = ClassInfoPS.FindMember("Text2")
        Dim MemberInfoPS3 As XPMemberInfo = ClassInfoPS.FindMember("Text3")

        ' Each of the three classes gets the same three captions. The last argument is the default
        ' text, used alongside the EcoSunDataRes resource key.
        MemberInfoKS1.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tKartaStavSarza), "EcoSunDataRes", "Text1", "Pôvod"))
        MemberInfoKS2.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tKartaStavSarza), "EcoSunDataRes", "Text2", "Zabité"))
        MemberInfoKS3.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tKartaStavSarza), "EcoSunDataRes", "Text3", "Rozoberané"))

        MemberInfoFS1.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFsSarza), "EcoSunDataRes", "Text1", "Pôvod"))
        MemberInfoFS2.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFsSarza), "EcoSunDataRes", "Text2", "Zabité"))
        MemberInfoFS3.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFsSarza), "EcoSunDataRes", "Text3", "Rozoberané"))

        MemberInfoPS1.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPolozkaSarze), "EcoSunDataRes", "Text1", "Pôvod"))
        MemberInfoPS2.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPolozkaSarze), "EcoSunDataRes", "Text2", "Zabité"))
        MemberInfoPS3.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPolozkaSarze), "EcoSunDataRes", "Text3", "Rozoberané"))

    End Sub

    ''' <summary>
    ''' Adds five generic texts to tOrganizacia. Example: i = 3 gives member "Text3" with caption
    ''' "Text 3".
    ''' </summary>
    Private Sub UpravPelmevexDict(ByVal dict As XPDictionary)
        For i As Integer = 1 To 5
            Me.CreatePersistentString(dict, GetType(tOrganizacia), String.Format("Text{0}", i), String.Format("Text {0}", i), "", 100, Nothing)
        Next

        ' Only declares the date column. Nothing here sets it when Priznak1 changes.
        Me.CreatePersistentDate(dict, GetType(tDokladFS), "Priznak1Zadany", "Čas kedy Príznak1 bol nastavený na True", "", Nothing)

        'pre tCennikPolozka
        Me.CreatePersistentDecimal(dict, GetType(tCennikPolozka), "StavNaSkladeUDodavatela", "Stav na sklade u dodávateľa", "", Nothing)

        '//oasis
        'tNastaveniaOasisGlobal
        Me.CreatePersistentString(dict, GetType(tNastaveniaOasisGlobal), "Pelnolor_urlPreImportKariet", "Pelnolor URL pre import", "", -1, Nothing)
        ' Both import settings pass -1 as the size, where the other strings in this file pass 100.
        Me.CreatePersistentString(dict, GetType(tNastaveniaOasisGlobal), "Pelnolor_oidOrg_PreImportKariet", "Pelnolor OID organizácie pre import", "", -1, Nothing)

    End Sub

    ''' <summary>
    ''' Adds line flags, a splitting threshold and three status aliases on tDokladODPFV for
    ''' Jaldebex.
    ''' </summary>
    Private Sub UpravJaldebexDict(ByVal dict As XPDictionary)
        '//Jaldebex
        'tPolOPF
        Me.CreatePersistentString(dict, GetType(tPolOPF), "OznacD", "Vygenerovaný DL", "", 100, Nothing)
        ' OznacD and OznacF are the values the aliases below compare with 'D' and 'F'.
        Me.CreatePersistentString(dict, GetType(tPolOPF), "OznacF", "Vygenerovaný HDL", "", 100, Nothing)

        'tNastaveniaOasisGlobal
        Me.CreatePersistentDecimal(dict, GetType(tNastaveniaOasisGlobal), "RozbitPolozkySHodnotouNad", "Rozbiť položky s hodnotou nad", "Suma s DPH", Nothing)
        '//alias
        Me.CreatePersistentAlias(dict, GetType(tDokladODPFV), "Iif([Polozky][OznacD = 'D'].Count() = 0, '', Iif([Polozky][OznacD = 'D'].Count() = [Polozky].Count(), 'D', 'd'))", _
                                 GetType(String), "JaldebexDodaciList", "Dodací list")
        ' Like the delivery-note alias above, this gives '' when no line is marked, upper case
        ' when every line is marked, and lower case when only some are. Example: 3 lines with 2
        ' marked 'F' give 'f', 3 marked give 'F', 0 marked give ''. A document with no lines
        ' counts 0 and gives ''.
        Me.CreatePersistentAlias(dict, GetType(tDokladODPFV), "Iif([Polozky][OznacF = 'F'].Count() = 0, '', Iif([Polozky][OznacF = 'F'].Count() = [Polozky].Count(), 'F', 'f'))", _
                                         GetType(String), "JaldebexFaktura", "Faktúra")
        ' Sums Uhrada only over links that have both a DokladFS and a Saldo. The outer Iif returns
        ' 0m when none qualify, so the column shows 0 rather than an empty sum. Example: payments
        ' of 100 and 50, plus one link without Saldo, give 150.
        Me.CreatePersistentAlias(dict, GetType(tDokladODPFV), "Iif([DokladyFS][not isnull(DokladFS) and not isnull(DokladFS.Saldo)].Count() = 0, 0m, [DokladyFS][not isnull(DokladFS) and not isnull(DokladFS.Saldo)].Sum(DokladFS.Saldo.Uhrada))", _
                                         GetType(Decimal), "JaldebexUhrada", "Úhrada")

        ' The aliases above must already exist here, or FindMember returns Nothing.
        Dim MetaDataInfo = dict.GetClassInfo(GetType(tDokladODPFV))
        ' The three Jaldebex columns stay out of the grid in every case.
        MetaDataInfo.FindMember("JaldebexDodaciList").AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_skryt))
        MetaDataInfo.FindMember("JaldebexFaktura").AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_skryt))
        MetaDataInfo.FindMember("JaldebexUhrada").AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_skryt))

    End Sub

    ''' <summary>
    ''' Adds three milestone dates for design documentation to tDokladODPFV.
    ''' </summary>
    Private Sub UpravLorleLorDict(ByVal dict As XPDictionary)
        '//LorleLor - konstrukcná kancelaria a projektova cinnost
        'tDokladODPFV
        Me.CreatePersistentDate(dict, GetType(tDokladODPFV), "DatumPredlozenieDok", "Predloženie dokumentácie zákazníkom", "", Nothing)
        Me.CreatePersistentDate(dict, GetType(tDokladODPFV), "DatumPrveVykr", "Prvé výkresy od KG-bau", "", Nothing)
        Me.CreatePersistentDate(dict, GetType(tDokladODPFV), "DatumSchvalenieZak", "Schválenie výkresov zákazníkom", "", Nothing)
    End Sub

    ''' <summary>
    ''' Adds legal-practice members, captions and table names. It then passes each related type to
    ''' daj_pravne_Veci with the names of its organisation, person and case members, or Nothing
    ''' where a type has none.
    ''' </summary>
    Private Sub UpravPravnikWelnedorDict(dict As DevExpress.Xpo.Metadata.XPDictionary)


        ' MarzaM exists only when Welnedor is set. For example, TrzbaBezDPH 1000 with CiselnePole1
        ' 600 gives 400.
        If SpolocneAppData.Welnedor Then
            Dim DokladFS = dict.GetClassInfo(GetType(tDokladFS))
            ' The returned member info is what gets the caption on the next line.
            Dim Attribute = Fw.Data.XPAliasedMemberInfoExtender.CreateAliasedMember(DokladFS, "MarzaM", GetType(Decimal), "TrzbaBezDPH-CiselnePole1")
            Attribute.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tDokladFS), "EcoSunDataRes", "MarzaM", "Marža M"))
        End If

        'pre tPripad
        Dim Pripad = dict.GetClassInfo(GetType(tPripad))
        ' The alias walks four references in turn, so a missing link anywhere on the path leaves
        ' SupervizorAccount empty.
        Dim simpleP = Fw.Data.XPAliasedMemberInfoExtender.CreateAliasedMember(Pripad, "SupervizorAccount", GetType(String), "Organizacia.RiadiacaOsoba.Priradeny.LoginMeno")

        'pre tOrganizacia
        Dim PravneVeciInfo As XPMemberInfo
        ' Each of the four tOsoba references below is reused if already declared, otherwise
        ' created. Attributes are added in both cases, so a member that already exists also ends
        ' up hidden and captioned.
        Dim MetaDataInfo = dict.GetClassInfo(GetType(tOrganizacia))
        PravneVeciInfo = MetaDataInfo.FindMember("RiadiacaOsoba")
        If PravneVeciInfo Is Nothing Then
            PravneVeciInfo = MetaDataInfo.CreateMember("RiadiacaOsoba", GetType(tOsoba))
        End If
        PravneVeciInfo.AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_skryt))
        PravneVeciInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tOrganizacia), "EcoSunDataRes", "RiadiacaOsoba", "Riadiaca Osoba"))

        PravneVeciInfo = MetaDataInfo.FindMember("RiadiacaOsoba2")
        If PravneVeciInfo Is Nothing Then
            PravneVeciInfo = MetaDataInfo.CreateMember("RiadiacaOsoba2", GetType(tOsoba))
        End If
        PravneVeciInfo.AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_skryt))
        PravneVeciInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tOrganizacia), "EcoSunDataRes", "RiadiacaOsoba2", "Riadiaca Osoba 2"))

        PravneVeciInfo = MetaDataInfo.FindMember("FakturacnaOsoba")
        If PravneVeciInfo Is Nothing Then
            PravneVeciInfo = MetaDataInfo.CreateMember("FakturacnaOsoba", GetType(tOsoba))
        End If
        PravneVeciInfo.AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_skryt))
        PravneVeciInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tOrganizacia), "EcoSunDataRes", "FakturacnaOsoba", "Fakturačná osoba"))

        PravneVeciInfo = MetaDataInfo.FindMember("FakturacnaOsoba2")
        If PravneVeciInfo Is Nothing Then
            PravneVeciInfo = MetaDataInfo.CreateMember("FakturacnaOsoba2", GetType(tOsoba))
        End If
        PravneVeciInfo.AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_skryt))
        PravneVeciInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tOrganizacia), "EcoSunDataRes", "FakturacnaOsoba2", "Fakturačná osoba2"))

        'pre tOsoba
        MetaDataInfo = dict.GetClassInfo(GetType(tOsoba))
        ' Kod gets size 4 only when created here. An existing Kod keeps its own definition.
        PravneVeciInfo = MetaDataInfo.FindMember("Kod")
        If PravneVeciInfo Is Nothing Then
            PravneVeciInfo = MetaDataInfo.CreateMember("Kod", GetType(System.String), New SizeAttribute(4))
        End If

        PravneVeciInfo.AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_skryt))
        PravneVeciInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tOsoba), "EcoSunDataRes", "Kod", "Kód"))

        'nadstavba na pravne veci - do zoznamu
        Dim TypeInfo As XPClassInfo = Nothing
        ' The returned class info matters only where attributes follow. Otherwise TypeInfo is
        ' simply overwritten by the next call.
        TypeInfo = daj_pravne_Veci(GetType(tZasahPripad), dict, Nothing, Nothing, NameOf(tZasahPripad.Pripad))
        TypeInfo = daj_pravne_Veci(GetType(tOrganizacia), dict, Nothing, Nothing, Nothing)
        ' Gives the organisation table the two client-name constants.
        TypeInfo.AddAttribute(New ObneDor.Fw.Data.NazovTabulkyAttribute(Konstanty.STR_Klient, Konstanty.STR_Klienti))
        TypeInfo.GetMember(tOrganizacia.Fields.IdOrganizacie.PropertyName).AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tOrganizacia), "EcoSunDataRes", "IdOrganizacie_PR", Konstanty.STR_IDKlienta))
        TypeInfo.GetMember(tOrganizacia.Fields.TypOrganizacie.PropertyName).AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tOrganizacia), "EcoSunDataRes", "TypOrganizacie_PR", Konstanty.STR_TypKlienta))
        ' Returns the main person's birth number only for subjects marked 'Fyzický'. For any other
        ' subject, or when the number is null or empty, it returns ''.
        TypeInfo.GetMember("RodneCislo").AddAttribute(New PersistentAliasAttribute("iif(PravnySubjekt=='Fyzický', iif(IsNullOrEmpty(HlavnaOsoba.RodneCislo), '', HlavnaOsoba.RodneCislo), '')"))

        TypeInfo = daj_pravne_Veci(GetType(tUloha), dict, "Organizacia", Nothing, NameOf(tUloha.Pripad))
        TypeInfo = daj_pravne_Veci(GetType(tPripad), dict, "Organizacia", "Osoba", Nothing)
        TypeInfo.AddAttribute(New ObneDor.Fw.Data.NazovTabulkyAttribute(Konstanty.STR_Spis, Konstanty.STR_Spisy))
        TypeInfo.GetMember(tPripad.Fields.Cislo.PropertyName).AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPripad), "EcoSunDataRes", "Cislo_PR", Konstanty.STR_CisloSpisu))
        ' The last approver is shown with the caption "Supervízor".
        TypeInfo.GetMember("PoslednySchvalovatel").AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPripad), "EcoSunDataRes", "PoslednySchvalovatel", "Supervízor"))
        TypeInfo = daj_pravne_Veci(GetType(tKomunikacneCislo), dict, "Organizacia", "Osoba", Nothing)

        TypeInfo = daj_pravne_Veci(GetType(tOsoba), dict, "Organizacia", Nothing, Nothing)
        TypeInfo.AddAttribute(New ObneDor.Fw.Data.NazovTabulkyAttribute(Konstanty.STR_Kontakt, Konstanty.STR_Kontakty))
        TypeInfo = daj_pravne_Veci(GetType(tBankovyUcet), dict, "Organizacia", Nothing, Nothing)
        TypeInfo = daj_pravne_Veci(GetType(tPosta), dict, "Organizacia", Nothing, NameOf(tPosta.Pripad))
        TypeInfo = daj_pravne_Veci(GetType(tPostAdresat), dict, "Organizacia", "Osoba", Nothing)
        TypeInfo = daj_pravne_Veci(GetType(tSprava), dict, Nothing, Nothing, NameOf(tSprava.Pripad))
        TypeInfo = daj_pravne_Veci(GetType(tPripadKalendar), dict, Nothing, Nothing, NameOf(tPripadKalendar.Pripad))
        TypeInfo = daj_pravne_Veci(GetType(tVycisleniePravo), dict, Nothing, Nothing, NameOf(tVycisleniePravo.Pripad))
        TypeInfo = daj_pravne_Veci(GetType(tPriloha), dict, "Organizacia", "Osoba", NameOf(tPriloha.Pripad))
        ' This type uses "Projekt" as its case member, which the next line captions as STR_Spis.
        TypeInfo = daj_pravne_Veci(GetType(tSuvisiacaOrganizacia), dict, "Organizacia", Nothing, "Projekt")
        TypeInfo.GetMember("Projekt").AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tSuvisiacaOrganizacia), "EcoSunDataRes", "Pripad_PR", Konstanty.STR_Spis))
        TypeInfo = daj_pravne_Veci(GetType(tUcastnik), dict, Nothing, "Osoba", Nothing)
        TypeInfo = daj_pravne_Veci(GetType(tSMS), dict, "Organizacia", "Osoba", Nothing)
        TypeInfo = daj_pravne_Veci(GetType(tAdresa), dict, "Organizacia", "Osoba", Nothing)
        TypeInfo = daj_pravne_Veci(GetType(tHovor), dict, "Organizacia", "Osoba", Nothing)
        TypeInfo = daj_pravne_Veci(GetType(tZariadenie), dict, "Organizacia", Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shared because it uses no instance helpers. The single check on KategoriaZariadenia guards
    ''' all seven members: if it exists, none of the others are created, even if some of them are
    ''' missing.
    ''' </summary>
    Private Shared Sub UpravTelvinorDict(ByVal dict As XPDictionary)
        Dim classinfo = dict.GetClassInfo(GetType(tPripad))
        If classinfo.FindMember("KategoriaZariadenia") Is Nothing Then
            Dim CustomMember = classinfo.CreateMember("KategoriaZariadenia", GetType(tKategoriaZariadenia))
            CustomMember.AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_ukazat))
            CustomMember.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.KategoriaZariadenia))

            CustomMember = classinfo.CreateMember("ZdrojKontaktu", GetType(tZdrojKontaktu))
            CustomMember.AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_ukazat))
            CustomMember.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.ZdrojKontaktu0))

            ' The four period dates and the delivery date are all shown in the grid, with captions
            ' taken from My.Resources.
            Dim memberVkZaciatok = classinfo.CreateMember("DatumVkZaciatok", GetType(DateTime))
            memberVkZaciatok.AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_ukazat))
            memberVkZaciatok.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Začiatok_výber_konania))

            Dim memberVkKoniec = classinfo.CreateMember("DatumVkKoniec", GetType(DateTime))
            memberVkKoniec.AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_ukazat))
            memberVkKoniec.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Koniec_výber_konania))

            Dim memberZmlZaciatok = classinfo.CreateMember("DatumZmlZaciatok", GetType(DateTime))
            memberZmlZaciatok.AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_ukazat))
            memberZmlZaciatok.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Začiatok_zmluvy))

            Dim memberZmlKoniec = classinfo.CreateMember("DatumZmlKoniec", GetType(DateTime))
            memberZmlKoniec.AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_ukazat))
            memberZmlKoniec.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Koniec_zmluvy))

            Dim memberDodania = classinfo.CreateMember("DatumDodania", GetType(DateTime))
            memberDodania.AddAttribute(New ObneDor.Fw.Data.ShowInGridAttribute(Fw.Data.InGrid.Vzdy_ukazat))
            memberDodania.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Dátum_dodania))
        End If

    End Sub

    ''' <summary>
    ''' Adds batch, production-date and titration-content fields to tDokladPEVE.
    ''' </summary>
    Private Sub UpravTorneriaDict(dict As DevExpress.Xpo.Metadata.XPDictionary)
        'pre tDokladPEVE
        Me.CreatePersistentString(dict, GetType(tDokladPEVE), "SarzaKrystal", "Číslo šarže v kryštalickej forme", "", 100, Nothing)
        Me.CreatePersistentDate(dict, GetType(tDokladPEVE), "DatumVyroby", "Dátum výroby", "", Nothing)
        Me.CreatePersistentDecimal(dict, GetType(tDokladPEVE), "ObsahTitracne", "Obsah titračne v %", "", Nothing)
    End Sub

    ''' <summary>
    ''' Swaps the formula of ZlavaPercentoCelkom. If the member is absent, nothing changes.
    ''' </summary>
    Private Sub UpravPlastikDict(dict As DevExpress.Xpo.Metadata.XPDictionary)
        Dim classInfo = dict.GetClassInfo(GetType(tPol))
        Dim member = classInfo.FindMember(NameOf(tPol.ZlavaPercentoCelkom))
        If Not member Is Nothing Then
            ' The old alias is removed first so that the member carries only the new formula.
            member.RemoveAttribute(GetType(DevExpress.Xpo.PersistentAliasAttribute))

            ' When the price before discounts is 0, the result is the negated surcharge if it is
            ' negative, else 0 (surcharge -5 gives 5). Otherwise, with CenaBezDph 80 and catalogue
            ' price 100, a surcharge of 0 gives (1 - 0.8) * 100 = 20, and a surcharge of 10 gives
            ' (1 - 0.8 * 1.1) * 100 = 12.
            Dim pa As New DevExpress.Xpo.PersistentAliasAttribute("iif(CenaBezDphPredZlavami = 0, iif(PrirazkaVedlajsejMJ >= 0, 0, -PrirazkaVedlajsejMJ), (1 - (CenaBezDph / Katalog.CenaBezDph1 * iif(PrirazkaVedlajsejMJ = 0, 1, 1 + PrirazkaVedlajsejMJ / 100))) * 100)")
            member.AddAttribute(pa)
        End If
    End Sub

    ''' <summary>
    ''' Adds a TovarovaSkupina reference to tKartaSkupina only when it is absent. No caption or grid
    ''' attribute is set for it.
    ''' </summary>
    Private Sub UpravObbelixDict(dict As DevExpress.Xpo.Metadata.XPDictionary)
        Dim classInfo = dict.GetClassInfo(GetType(tKategoriaKarty1))
        If classInfo.FindMember("TovarovaSkupina") Is Nothing Then
            Dim member = classInfo.CreateMember("TovarovaSkupina", GetType(tKartaSkupina))
        End If

    End Sub

End Class
