Option Strict On
Option Explicit On


Namespace My.Resources

    Partial Public Module Resources

        Public ReadOnly Property NastaveniaparEFakturaNasledneSkopirujteMenoAHesloZMailuDoNastaveniAleboEsteRazKlikniteNaTlacitkoRegistrovaniaDemoUctuPreAutoma() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaNasledneSkopirujteMenoAHesloZMailuDoNastaveniAleboEsteRazKlikniteNaTlacitkoRegistrovaniaDemoUctuPreAutoma", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaNeplatneNotifikacneEMailoveAdresy0() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaNeplatneNotifikacneEMailoveAdresy0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaNieJeMoznePokracovatNenasielSaNazovVlastnejOrganizacie() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaNieJeMoznePokracovatNenasielSaNazovVlastnejOrganizacie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaNieJeMoznePokracovatNenasielSaPriecinokAplikacie() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaNieJeMoznePokracovatNenasielSaPriecinokAplikacie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaNieJeMoznePokracovatNenasloSaDICVlastnejOrganizacie() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaNieJeMoznePokracovatNenasloSaDICVlastnejOrganizacie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaNieJeMoznePokracovatOknoNieJeNacitaneSpravne() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaNieJeMoznePokracovatOknoNieJeNacitaneSpravne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaNieJeVybranaZiadnaOperaciaAutomatickehoSpracovaniaEFaktur() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaNieJeVybranaZiadnaOperaciaAutomatickehoSpracovaniaEFaktur", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaOverovaniePotvrdenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaOverovaniePotvrdenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaPlanovanaUloha0BolaVytvorenaAleboAktualizovanaRezim1SpustiSaKazdych2MinutPodUctomSYSTEM() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaPlanovanaUloha0BolaVytvorenaAleboAktualizovanaRezim1SpustiSaKazdych2Min" &
                        "utPodUctomSYSTEM", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaPlanovanaUloha0BolaVytvorenaAleboAktualizovanaSpustiSaDenneO1HhMmPodUctomSYSTEM() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaPlanovanaUloha0BolaVytvorenaAleboAktualizovanaSpustiSaDenneO1HhMmPodUct" &
                        "omSYSTEM", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaPlanovanaUloha0BolaVytvorenaAleboAktualizovanaSpustiSaKazdych1MinutPodUctomSYSTEM() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaPlanovanaUloha0BolaVytvorenaAleboAktualizovanaSpustiSaKazdych1MinutPodUc" &
                        "tomSYSTEM", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaPlanovanuUlohuSaNepodariloVytvorit() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaPlanovanuUlohuSaNepodariloVytvorit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaPocetDniAutomatickehoOdosielaniaMusiBytOd1Do3660() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaPocetDniAutomatickehoOdosielaniaMusiBytOd1Do3660", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaPoziadavkaZaregistrovanaPockatMinutuNaPotvrdenie() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaPoziadavkaZaregistrovanaPockatMinutuNaPotvrdenie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaPravidelnaKontrolaCakajucichPrijatychEFakturAOdoslanieEMailovehoUpozornenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaPravidelnaKontrolaCakajucichPrijatychEFakturAOdoslanieEMailovehoUpozorne" &
                        "nia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaPravidelneStiahnutieAImportPrijatychEFakturDoDoslychFaktur() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaPravidelneStiahnutieAImportPrijatychEFakturDoDoslychFaktur", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaPravidelneStiahnutieNovychPrijatychEFakturZEPostara() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaPravidelneStiahnutieNovychPrijatychEFakturZEPostara", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaPravidelnyImportPripravenychPrijatychEFakturDoDoslychFaktur() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaPravidelnyImportPripravenychPrijatychEFakturDoDoslychFaktur", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaPreAutomatickyImportVyberteTypDoslejFakturyAleboTypDoslejPreddavkovejFaktury() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaPreAutomatickyImportVyberteTypDoslejFakturyAleboTypDoslejPreddavkovejFak" &
                        "tury", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaPrezentacia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaPrezentacia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaRegistraciaPrebiehaNaZadanyEmailPrideDoParMinutInformaciaOUspesnomZaregistrovani() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaRegistraciaPrebiehaNaZadanyEmailPrideDoParMinutInformaciaOUspesnomZaregi" &
                        "strovani", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaRegistraciaUspesna() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaRegistraciaUspesna", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaViacAdriesOddeltePomocou() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaViacAdriesOddeltePomocou", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaVyberteAsponJedenTypDokladuPreAutomatickeOdosielanie() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaVyberteAsponJedenTypDokladuPreAutomatickeOdosielanie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaVybertePrijatieImportAleboObeOperacieAutomatickehoSpracovaniaEFaktur() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaVybertePrijatieImportAleboObeOperacieAutomatickehoSpracovaniaEFaktur", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaVytvoreniePlanovanejUlohyVyzadujeSpustenieEcoSunUAkoSpravcaWindows() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaVytvoreniePlanovanejUlohyVyzadujeSpustenieEcoSunUAkoSpravcaWindows", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaWebinarZaznam() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaWebinarZaznam", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparEFakturaZadajteCasAutomatickehoOdosielania() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaZadajteCasAutomatickehoOdosielania", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneAktivovatAutomatickePrihlasenieDoProgramu() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneAktivovatAutomatickePrihlasenieDoProgramu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneArchivovatTeraz() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneArchivovatTeraz", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneMailyWebCestaPreUkladanieHistorieEmailov() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneMailyWebCestaPreUkladanieHistorieEmailov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneMailyWebCestaPreUkladanieOdoslanychEmailov() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneMailyWebCestaPreUkladanieOdoslanychEmailov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneMailyWebChyba() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneMailyWebChyba", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneMailyWebHTMLSuborHtmHtm() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneMailyWebHTMLSuborHtmHtm", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneMailyWebNastavit() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneMailyWebNastavit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneMailyWebNieJeVybratyZiadenSposobPrihlasenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneMailyWebNieJeVybratyZiadenSposobPrihlasenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneMailyWebOdhlasitZUctuB0B() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneMailyWebOdhlasitZUctuB0B", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneMailyWebPrihlasenieZlyhalo() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneMailyWebPrihlasenieZlyhalo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneMailyWebPrihlasit() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneMailyWebPrihlasit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneMailyWebSkusobnyEMailSaOdosiela() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneMailyWebSkusobnyEMailSaOdosiela", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneNemateOpravnenieVykonatTutoOperaciu() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneNemateOpravnenieVykonatTutoOperaciu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalnePocetPrihlasenychPouzivatelov0() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalnePocetPrihlasenychPouzivatelov0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalnePrilohyPriecinokSablonPrePrilohy() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalnePrilohyPriecinokSablonPrePrilohy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneTypSuboruESOBolZaregistrovanyPreAplikaciu() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneTypSuboruESOBolZaregistrovanyPreAplikaciu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneVlastnaOrgBezDPH() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneVlastnaOrgBezDPH", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneVlastnaOrgNemenitCeny() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneVlastnaOrgNemenitCeny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneVlastnaOrgSDPH() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneVlastnaOrgSDPH", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneVlastnaOrgZjednoteneCenySDPHABezDPHNaZakladeCien0SuPripraveneUrciteIchUlozit() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneVlastnaOrgZjednoteneCenySDPHABezDPHNaZakladeCien0SuPripraveneUrciteIchUl" &
                        "ozit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneVlastnaOrgZjednotenieCienBezDPHASDPHNaKartachKtoruCenuZachovat() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneVlastnaOrgZjednotenieCienBezDPHASDPHNaKartachKtoruCenuZachovat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneVlastnaOrgZmenaCienKariet() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneVlastnaOrgZmenaCienKariet", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneVlastnaOrgZmenaCienKatalogov() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneVlastnaOrgZmenaCienKatalogov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneVlastnaOrgZmenaVlastnejOrganizacieNaNeplatcuDPH() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneVlastnaOrgZmenaVlastnejOrganizacieNaNeplatcuDPH", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparGlobalneZastavitArchivaciu() As String
            Get
                Return ResourceManager.GetString("NastaveniaparGlobalneZastavitArchivaciu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparIneBolZapnutyNovyRezimLicencii() As String
            Get
                Return ResourceManager.GetString("NastaveniaparIneBolZapnutyNovyRezimLicencii", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparIneBolZapnutyStaryRezimLicencii() As String
            Get
                Return ResourceManager.GetString("NastaveniaparIneBolZapnutyStaryRezimLicencii", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparIneNaozajChcetePrepnutNaNovyRezimLicencii() As String
            Get
                Return ResourceManager.GetString("NastaveniaparIneNaozajChcetePrepnutNaNovyRezimLicencii", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparIneNaozajChcetePrepnutNaStaryRezimLicencii() As String
            Get
                Return ResourceManager.GetString("NastaveniaparIneNaozajChcetePrepnutNaStaryRezimLicencii", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparInePoRestarteSaMusiaNanovoNastavitLicencieAZadatNovyAktivacnyKluc() As String
            Get
                Return ResourceManager.GetString("NastaveniaparInePoRestarteSaMusiaNanovoNastavitLicencieAZadatNovyAktivacnyKluc", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparInePrepnutNaStaryRezimLicencii() As String
            Get
                Return ResourceManager.GetString("NastaveniaparInePrepnutNaStaryRezimLicencii", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparInePrepnutNaStarySposobLicencii() As String
            Get
                Return ResourceManager.GetString("NastaveniaparInePrepnutNaStarySposobLicencii", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparInePrihlasenyPouzivatel() As String
            Get
                Return ResourceManager.GetString("NastaveniaparInePrihlasenyPouzivatel", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparIneRestartujteAplikaciu() As String
            Get
                Return ResourceManager.GetString("NastaveniaparIneRestartujteAplikaciu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparIneVsetciPouzivateliaByMaliBytOdhlaseniZAplikacie() As String
            Get
                Return ResourceManager.GetString("NastaveniaparIneVsetciPouzivateliaByMaliBytOdhlaseniZAplikacie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparIneVyvojarskyModJeZapnuty() As String
            Get
                Return ResourceManager.GetString("NastaveniaparIneVyvojarskyModJeZapnuty", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparIneVyvojarskyModNebolZapnuty() As String
            Get
                Return ResourceManager.GetString("NastaveniaparIneVyvojarskyModNebolZapnuty", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparIneZapnutNovyRezimLicencii() As String
            Get
                Return ResourceManager.GetString("NastaveniaparIneZapnutNovyRezimLicencii", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparIneZapnutNovySposobLicencii() As String
            Get
                Return ResourceManager.GetString("NastaveniaparIneZapnutNovySposobLicencii", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparIneZapnutyVyvojarskyMod() As String
            Get
                Return ResourceManager.GetString("NastaveniaparIneZapnutyVyvojarskyMod", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparJuDPHKoeficientKoncorocny() As String
            Get
                Return ResourceManager.GetString("NastaveniaparJuDPHKoeficientKoncorocny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparJuDPHKoeficientPriebezny() As String
            Get
                Return ResourceManager.GetString("NastaveniaparJuDPHKoeficientPriebezny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparJuSpecialnePenaznyDennik() As String
            Get
                Return ResourceManager.GetString("NastaveniaparJuSpecialnePenaznyDennik", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieChybaPriNacitaniLicencie() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieChybaPriNacitaniLicencie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieNEcoSunVlastnaOrganizacia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieNEcoSunVlastnaOrganizacia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieNICOVlastnejOrganizacieObsahujeNepovoleneZnaky() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieNICOVlastnejOrganizacieObsahujeNepovoleneZnaky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieNNebolNajdenyOdlozenyCasovyKluc() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieNNebolNajdenyOdlozenyCasovyKluc", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieNNebolNajdenyOdlozenyPlnyKluc() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieNNebolNajdenyOdlozenyPlnyKluc", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieNNemateOdlozenyZiadnyKluc() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieNNemateOdlozenyZiadnyKluc", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieNOASISFakturaciaObjednavkySklady() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieNOASISFakturaciaObjednavkySklady", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieNOdlozenyCasovyKlucUzNieJePlatny() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieNOdlozenyCasovyKlucUzNieJePlatny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieNOdlozenyPlatnyCasovyKlucJeNacitany() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieNOdlozenyPlatnyCasovyKlucJeNacitany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieNOdlozenyPlatnyPlnyKlucJeNacitany() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieNOdlozenyPlatnyPlnyKlucJeNacitany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieNOdlozenyPlnyKlucNieJePlatny() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieNOdlozenyPlnyKlucNieJePlatny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieNPreSpravneNastavenieMusiBytZadanaICOVlastnejOrganizacie() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieNPreSpravneNastavenieMusiBytZadanaICOVlastnejOrganizacie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieNPreSpravneNastavenieMusiBytZadanaVlastnaOrganizacia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieNPreSpravneNastavenieMusiBytZadanaVlastnaOrganizacia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieNVasZadanyKlucJeNespravny() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieNVasZadanyKlucJeNespravny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicencieParametreGenerovanehoKluca() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicencieParametreGenerovanehoKluca", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicKeyChybaPriNacitaniLicencie() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicKeyChybaPriNacitaniLicencie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparLicNOASNeobmedzenyPocet() As String
            Get
                Return ResourceManager.GetString("NastaveniaparLicNOASNeobmedzenyPocet", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparMobilneAplikacieLANAdresaServeraNieJeNastavenaSpravne() As String
            Get
                Return ResourceManager.GetString("NastaveniaparMobilneAplikacieLANAdresaServeraNieJeNastavenaSpravne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparMobilneAplikacieNastaveneBuduPredvoleneHodnotyPrajeteSiPokracovat() As String
            Get
                Return ResourceManager.GetString("NastaveniaparMobilneAplikacieNastaveneBuduPredvoleneHodnotyPrajeteSiPokracovat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparMobilneAplikacieWEBAdresaServeraNieJeNastavenaSpravne() As String
            Get
                Return ResourceManager.GetString("NastaveniaparMobilneAplikacieWEBAdresaServeraNieJeNastavenaSpravne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparNavigEcoSunNastavitVlastnuSchemuPrePouzivatela() As String
            Get
                Return ResourceManager.GetString("NastaveniaparNavigEcoSunNastavitVlastnuSchemuPrePouzivatela", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparNavigEcoSunPokracujtePoRestartovaniProgramu() As String
            Get
                Return ResourceManager.GetString("NastaveniaparNavigEcoSunPokracujtePoRestartovaniProgramu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisBaseLinkerBaseURLJePrazdneProsimZadajtePlatnyBaseLinkerURL() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisBaseLinkerBaseURLJePrazdneProsimZadajtePlatnyBaseLinkerURL", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisBaseLinkerBaseUrlJePrazneProsimNastavteURLVNastavenieAplikacieOasisBaseAdresa() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisBaseLinkerBaseUrlJePrazneProsimNastavteURLVNastavenieAplikacieOasisBaseAdres" &
                        "a", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisBaseLinkerChybaPriInicializaciiBaseLinkerHodnot0() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisBaseLinkerChybaPriInicializaciiBaseLinkerHodnot0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisBaseLinkerChybaPriNacitaniStavov() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisBaseLinkerChybaPriNacitaniStavov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisBaseLinkerStavyBoliNacitane() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisBaseLinkerStavyBoliNacitane", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisBaseLinkerTokenJePrazdnyProsimNastavteTokenVNastavenieAplikacieOasisBaseToken() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisBaseLinkerTokenJePrazdnyProsimNastavteTokenVNastavenieAplikacieOasisBaseTok" &
                        "en", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisBaseLinkerTokenJePrazdnyProsimZadajtePlatnyBaseLinkerToken() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisBaseLinkerTokenJePrazdnyProsimZadajtePlatnyBaseLinkerToken", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisCalririoNacitanieKurierov() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisCalririoNacitanieKurierov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisCalririoPriebehSpracovania() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisCalririoPriebehSpracovania", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisCalririoVCalririoNieJeNakonfigurovanyZiadenKurierAleboPlatnostVashoKlucaVyprsala() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisCalririoVCalririoNieJeNakonfigurovanyZiadenKurierAleboPlatnostVashoKluc" &
                        "aVyprsala", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisCalririoZadajteAPIKluc() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisCalririoZadajteAPIKluc", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisDomacejMene() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisDomacejMene", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisDPDBankoveIDMozuObsahovatLenCislaBodkociarkyPreViacIDSuOkMedzerySaPriPouzitiOdstrania() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisDPDBankoveIDMozuObsahovatLenCislaBodkociarkyPreViacIDSuOkMedzerySaPriPouzit" &
                        "iOdstrania", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisGLSProgramyExeExeVsetkySubory() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisGLSProgramyExeExeVsetkySubory", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisOdbytNedovolitZaevidovat() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisOdbytNedovolitZaevidovat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisOdbytSplatnostMusiBytVRozsahu1999Dni() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisOdbytSplatnostMusiBytVRozsahu1999Dni", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisOdbytZaevidovatLenHotovostne() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisOdbytZaevidovatLenHotovostne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisSDSAdresarPreSDS() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisSDSAdresarPreSDS", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisSDSFakturacnaAdresa() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisSDSFakturacnaAdresa", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisSDSIDPrevadzky() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisSDSIDPrevadzky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisSpecialneDokladyPolozky() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisSpecialneDokladyPolozky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisSpecialneDokladyTlac() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisSpecialneDokladyTlac", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisSpecialneOstatne() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisSpecialneOstatne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisSpecialnePovinnePolia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisSpecialnePovinnePolia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisSpecialneSarze() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisSpecialneSarze", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisSpecialneSkopirovatExistujuceCislaKatalogovDoNovehoNumerickehoStlpca() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisSpecialneSkopirovatExistujuceCislaKatalogovDoNovehoNumerickehoStlpca", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisSpecialneSpustitFunkciuPrepoctuStavuObalov() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisSpecialneSpustitFunkciuPrepoctuStavuObalov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisSPSAdresarPreSPS() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisSPSAdresarPreSPS", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisUPSAdresarPreUPS() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisUPSAdresarPreUPS", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
