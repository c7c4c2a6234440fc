' Declares a nested data class made only of auto-implemented properties. Each property has its own
' dedicated type instead of a primitive. The class has no methods, so it stores values without
' checking, converting or linking them. Any rule about which fields must be present, or how two
' fields relate, lies with the code that fills or reads an instance. Related fields sit next to
' each other and share name prefixes. Every property can be set on its own, so a caller may fill
' any subset in any order.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API
    Partial Public Class Properties48
        ''' <summary>
        ''' Like every property below, id holds the default value of its type until something
        ''' assigns it, and the class checks nothing on assignment.
        ''' </summary>
        Public Property id As Id10
        Public Property casSpracovania As Casspracovania
        Public Property cisloDavkyAis As Cislodavkyais
        Public Property cisloDokumentuAis As Cislodokumentuais
        Public Property cisloDokumentuEzu As Cislodokumentuezu3
        Public Property datumNarodeniaDietata As Datumnarodeniadietata
        Public Property datumPrijatia As Datumprijatia
        Public Property datumUkonceniaPodnikania As Datumukonceniapodnikania
        Public Property datumUplatneniaZmeny As Datumuplatneniazmeny
        Public Property datumVystavenia As Datumvystavenia
        Public Property datumVznikuPoistenia As Datumvznikupoistenia
        Public Property datumVznikuPrerusenia As Datumvznikuprerusenia
        Public Property datumZaciatkuPodnikania As Datumzaciatkupodnikania
        Public Property datumZanikuPoistenia As Datumzanikupoistenia
        Public Property datumZruseniaPrihlasenia As Datumzruseniaprihlasenia
        Public Property datumZanikuPrerusenia As Datumzanikuprerusenia
        Public Property dovodPrerusenia As Dovodprerusenia1
        ''' <summary>
        ''' These six properties form three pairs, datumZaciatku and datumUkoncenia, with the
        ''' suffixes MdRd, Md and Rd. The class does not require the second date of a pair to follow
        ''' the first. It also does not require the MdRd pair to agree with the separate Md and Rd
        ''' pairs.
        ''' </summary>
        Public Property datumZaciatkuMdRd As Datumzaciatkumdrd
        Public Property datumUkonceniaMdRd As Datumukonceniamdrd
        Public Property datumZaciatkuMd As Datumzaciatkumd
        Public Property datumUkonceniaMd As Datumukonceniamd
        Public Property datumZaciatkuRd As Datumzaciatkurd
        Public Property datumUkonceniaRd As Datumukonceniard
        Public Property vykonPraceVState As Vykonpracevstate
        ''' <summary>
        ''' identifikatorSzco and identifikatorSzco2 each have a matching typIdentifikatoraSzco
        ''' property further down. Nothing here ties an identifier to its type, so the code that
        ''' fills the object must keep them consistent.
        ''' </summary>
        Public Property identifikatorSzco As Identifikatorszco
        Public Property identifikatorSzco2 As Identifikatorszco2
        Public Property kodCinnosti As Kodcinnosti
        Public Property pracovnyPomer As Pracovnypomer1
        Public Property ssnOdosielatela As Ssnodosielatela
        Public Property typFo As Typfo
        Public Property typIdentifikatoraFo As Typidentifikatorafo
        Public Property typFoStat As Typfostat
        Public Property typIdentifikatoraSzco As Typidentifikatoraszco
        Public Property typIdentifikatoraSzco2 As Typidentifikatoraszco2
        Public Property typRl As Typrl
        Public Property typZamestnanca As Typzamestnanca1
        Public Property vystavil As Vystavil
        Public Property nazovBanky As Nazovbanky1
        ''' <summary>
        ''' nazovBanky, cisloUctu and kodBanky are stored independently. Setting one neither fills
        ''' nor clears the other two.
        ''' </summary>
        Public Property cisloUctu As Cislouctu1
        Public Property kodBanky As Kodbanky1
        Public Property okec As Okec
        ''' <summary>
        ''' The dp, np and pvn prefixes each start the same triple: VyskaVz, DatumVzniku and
        ''' DatumZaniku. Because the three blocks have the same shape, code that reads one can
        ''' follow the same pattern for the others.
        ''' </summary>
        Public Property dpVyskaVz As Dpvyskavz
        Public Property dpDatumVzniku As Dpdatumvzniku
        Public Property dpDatumZaniku As Dpdatumzaniku
        Public Property npVyskaVz As Npvyskavz
        Public Property npDatumVzniku As Npdatumvzniku
        Public Property npDatumZaniku As Npdatumzaniku
        Public Property pvnVyskaVz As Pvnvyskavz
        Public Property pvnDatumVzniku As Pvndatumvzniku
        Public Property pvnDatumZaniku As Pvndatumzaniku
        Public Property rodnePriezvisko As Rodnepriezvisko1
        Public Property meno As Meno5
        Public Property menoUn As Menoun
        Public Property titulPred As Titulpred
        Public Property titulZa As Titulza
        Public Property datumNarodenia As Datumnarodenia1
        Public Property ssnFo As Ssnfo
        Public Property rodinnyStav As Rodinnystav
        Public Property miestoNarodenia As Miestonarodenia1
        Public Property identifikatorFo As Identifikatorfo
        Public Property priezvisko As Priezvisko4
        Public Property priezviskoUn As Priezviskoun
        Public Property pohlavie As Pohlavie
        Public Property ssnStatPrisl As Ssnstatprisl
        Public Property statnaPrislusnost As Statnaprislusnost
        Public Property typDochodku As Typdochodku
        Public Property ipNeplatiOd As Ipneplatiod
        Public Property npNeplatiOd As Npneplatiod
        ''' <summary>
        ''' The trvalyPobyt and korespAdresa groups repeat the same six address parts: Ulica,
        ''' OrientacneCislo, SupisneCislo, Obec, Psc and Stat. Only korespAdresa adds Telefon, Fax
        ''' and Email.
        ''' </summary>
        Public Property trvalyPobytUlica As Trvalypobytulica
        Public Property trvalyPobytOrientacneCislo As Trvalypobytorientacnecislo
        Public Property trvalyPobytSupisneCislo As Trvalypobytsupisnecislo
        Public Property trvalyPobytObec As Trvalypobytobec
        Public Property trvalyPobytPsc As Trvalypobytpsc
        Public Property trvalyPobytStat As Trvalypobytstat
        Public Property korespAdresaUlica As Korespadresaulica
        Public Property korespAdresaOrientacneCislo As Korespadresaorientacnecislo
        Public Property korespAdresaSupisneCislo As Korespadresasupisnecislo
        Public Property korespAdresaObec As Korespadresaobec
        Public Property korespAdresaPsc As Korespadresapsc
        Public Property korespAdresaStat As Korespadresastat
        Public Property korespAdresaTelefon As Korespadresatelefon
        Public Property korespAdresaFax As Korespadresafax
        Public Property korespAdresaEmail As Korespadresaemail
        ''' <summary>
        ''' The zel properties repeat an identifier, a name, the same address parts and the same
        ''' contact parts as a flat list of fields, not as a nested object.
        ''' </summary>
        Public Property zelSsn As Zelssn
        Public Property zelIdentifikator As Zelidentifikator
        Public Property zelTypIdentifikatora As Zeltypidentifikatora
        Public Property zelNazov As Zelnazov
        Public Property zelIdentifikatorFo As Zelidentifikatorfo
        Public Property zelTypIdentifikatoraFo As Zeltypidentifikatorafo
        Public Property zelPriezvisko As Zelpriezvisko
        Public Property zelMeno As Zelmeno
        Public Property zelTitulPred As Zeltitulpred
        Public Property zelTitulZa As Zeltitulza
        Public Property zelUlica As Zelulica
        Public Property zelOrientacneCislo As Zelorientacnecislo
        Public Property zelSupisneCislo As Zelsupisnecislo
        Public Property zelObec As Zelobec
        Public Property zelPsc As Zelpsc
        Public Property zelStat As Zelstat
        Public Property zelTelefon As Zeltelefon
        Public Property zelFax As Zelfax
        Public Property zelEmail As Zelemail
        ''' <summary>
        ''' uuid, createdDate, createdBy, lastUpdated and lastUpdatedBy can be set like any other
        ''' property. Nothing here stamps or refreshes them when other properties change.
        ''' </summary>
        Public Property uuid As Uuid2
        Public Property createdDate As Createddate2
        Public Property createdBy As Createdby2
        Public Property lastUpdated As Lastupdated2
        Public Property lastUpdatedBy As Lastupdatedby2
        Public Property pobocka As Pobocka3
        Public Property predchadzajucePriezvisko As Predchadzajucepriezvisko
        Public Property typVdIvdDochodok As Typvdivddochodok
        Public Property vdIvdZaciatok As Vdivdzaciatok
        ''' <summary>
        ''' datumVznikDp is separate from dpDatumVzniku in the dp triple above. Assigning either one
        ''' leaves the other unchanged.
        ''' </summary>
        Public Property datumVznikDp As Datumvznikdp
    End Class
End Class
End Namespace
