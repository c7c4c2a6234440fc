Option Strict On
Option Explicit On


Namespace My.Resources
    
    Partial Public Module Resources
        
        Public ReadOnly Property NastaveniaParametreBaseLicencieOASIS() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseLicencieOASIS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseLicenciePAM() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseLicenciePAM", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseLicenciePU() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseLicenciePU", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseLicencieSHOP() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseLicencieSHOP", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseLicencieUTZ() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseLicencieUTZ", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseLicencieVTZ() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseLicencieVTZ", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseNastavenieLicencieBI() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseNastavenieLicencieBI", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseNastavenieLicencieCMMS() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseNastavenieLicencieCMMS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseNastavenieLicencieMELVAVEL() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseNastavenieLicencieMELVAVEL", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseNastavenieLicencieESC() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseNastavenieLicencieESC", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseNastavenieLicencieJU() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseNastavenieLicencieJU", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseNastavenieLicencieOASIS() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseNastavenieLicencieOASIS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseNastavenieLicenciePAM() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseNastavenieLicenciePAM", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseNastavenieLicenciePU() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseNastavenieLicenciePU", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseNastavenieLicencieSHOP() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseNastavenieLicencieSHOP", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseNastavenieLicencieUTZ() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseNastavenieLicencieUTZ", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseNastavenieLicencieVTZ() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseNastavenieLicencieVTZ", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseViditelnostModulovOASIS() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseViditelnostModulovOASIS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseViditelnostModulovUTZ() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseViditelnostModulovUTZ", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreBaseViditelnostModulovVTZ() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseViditelnostModulovVTZ", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreDennaUzavierka() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreDennaUzavierka", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreDPH() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreDPH", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreEFaktura() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreEFaktura", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreEMaily() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreEMaily", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreEMailyGlobalne() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreEMailyGlobalne", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreEMailyVlastne() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreEMailyVlastne", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreEMailyVlastneSystemove() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreEMailyVlastneSystemove", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreEmulator() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreEmulator", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreEvidenciaCirkevnychMatrik() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreEvidenciaCirkevnychMatrik", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreEvidenciaMajetku() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreEvidenciaMajetku", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreGlobalneNastavenieOdosielaniaEMailov() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreGlobalneNastavenieOdosielaniaEMailov", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreJUSpecialneParametre() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreJUSpecialneParametre", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreMerania() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreMerania", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreMobilneAplikacie() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreMobilneAplikacie", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreMobilneAplikacie2() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreMobilneAplikacie2", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreModulyOASIS() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreModulyOASIS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreModulyUTZ() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreModulyUTZ", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreModulyVTZ() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreModulyVTZ", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreMzdoveRezimyAStupneNarocnosti() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreMzdoveRezimyAStupneNarocnosti", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreNakup() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreNakup", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreNapojenieNaEcoSunVFP() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreNapojenieNaEcoSunVFP", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreNastaveniaDVZ() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreNastaveniaDVZ", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreNastaveniaPAM() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreNastaveniaPAM", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreNastaveniePriloh() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreNastaveniePriloh", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreNavigaciaAVzhlad() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreNavigaciaAVzhlad", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreNieSuVyplneneParametrePreOdosielaniePostySMicrosoft365() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreNieSuVyplneneParametrePreOdosielaniePostySMicrosoft365", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisCalririo() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisCalririo", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisDPD() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisDPD", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisEFaktura() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisEFaktura", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisGLS() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisGLS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisIntrastat() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisIntrastat", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisKomodity() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisKomodity", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisMOASIS() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisMOASIS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisNapojenieNaBaseLinker() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisNapojenieNaBaseLinker", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisNapojenieNaEcoSunFE() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisNapojenieNaEcoSunFE", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisNapojenieNaEcoSunOnline() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisNapojenieNaEcoSunOnline", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisNapojenieNaWeboveObchody() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisNapojenieNaWeboveObchody", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisPacketa() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisPacketa", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisParametreNakupu() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisParametreNakupu", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisParametreOdbytu() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisParametreOdbytu", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisSDS() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisSDS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisSpecialneParametre() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisSpecialneParametre", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisSPS() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisSPS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisUctovanie() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisUctovanie", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisUPS() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisUPS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisVarianty() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisVarianty", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisVyroba() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisVyroba", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisZakaznickeUpravy() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisZakaznickeUpravy", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOASISZakladneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOASISZakladneNastavenia", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOasisZapozicky() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOasisZapozicky", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreOdbyt() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreOdbyt", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreDennejUzavierky() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreDennejUzavierky", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreDPH() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreDPH", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreEFox() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreEFox", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreEFoxEKasa() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreEFoxEKasa", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreEmulator() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreEmulator", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreFiskalPro() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreFiskalPro", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametrePegasFM() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametrePegasFM", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametrePlatobnehoTerminaluAXASOFT() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametrePlatobnehoTerminaluAXASOFT", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametrePlatobnehoTerminaluSonetECR2() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametrePlatobnehoTerminaluSonetECR2", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametrePredaja() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametrePredaja", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametrePreSkupinu0() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametrePreSkupinu0", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreSystemuEcoSun() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreSystemuEcoSun", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreTaxIS() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreTaxIS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreTlace() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreTlace", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreVyhladavania() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreVyhladavania", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreZakaznickychZliav() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreZakaznickychZliav", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreZariadeniaAndroidDORRATIX() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreZariadeniaAndroidDORRATIX", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreZariadeniaDataLogicMagellan() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreZariadeniaDataLogicMagellan", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreZariadeniaDigiDSP800() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreZariadeniaDigiDSP800", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreZariadeniaMartesNT() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreZariadeniaMartesNT", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreZariadeniaMettlerToledoBPlus() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreZariadeniaMettlerToledoBPlus", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreZariadeniaMettlerToledoFreshWay() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreZariadeniaMettlerToledoFreshWay", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreZariadeniaTScaleZTP15MR() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreZariadeniaTScaleZTP15MR", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreZariadeniaBrinotiaHT630() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreZariadeniaBrinotiaHT630", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreZariadeniaBrinotiaHT682() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreZariadeniaBrinotiaHT682", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreParametreZariadeniaZebraMP7001() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreParametreZariadeniaZebraMP7001", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametrePeriferie() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametrePeriferie", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametrePeriferiePripojeneKPocitacu() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametrePeriferiePripojeneKPocitacu", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametrePlanovacieKalendare() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametrePlanovacieKalendare", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametrePokladnicnySystem() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametrePokladnicnySystem", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametrePredaj() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametrePredaj", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametrePrehliadky() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametrePrehliadky", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametrePrehliadkyUTZ() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametrePrehliadkyUTZ", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametrePrilohy() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametrePrilohy", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametrePristupovePrava() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametrePristupovePrava", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametrePUSpecialneParametre() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametrePUSpecialneParametre", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreRiadenieUdrzbyStrojovAZariadeni() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreRiadenieUdrzbyStrojovAZariadeni", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreRozlozeniePoliAInychPrvkovVPohladochAVoFormularoch() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreRozlozeniePoliAInychPrvkovVPohladochAVoFormularoch", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreRozlozeniePrvkov() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreRozlozeniePrvkov", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreRozsireneNastaveniePAM() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreRozsireneNastaveniePAM", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreSablonyNaTvorbuPrevadzkovychReviznychSprav() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreSablonyNaTvorbuPrevadzkovychReviznychSprav", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreSablonyNaTvorbuVychodiskovychReviznychSprav() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreSablonyNaTvorbuVychodiskovychReviznychSprav", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreSablonyPrevadzkoveRS() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreSablonyPrevadzkoveRS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreSablonyVychodiskoveRS() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreSablonyVychodiskoveRS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreSHOPSpecialneParametre() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreSHOPSpecialneParametre", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreSHOPZakaznickeUpravy() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreSHOPZakaznickeUpravy", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreSkolenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreSkolenia", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreSkupina0() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreSkupina0", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreSocialnyFond() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreSocialnyFond", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreSocialnyFondAStravovanie() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreSocialnyFondAStravovanie", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreSpecialneParametre() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreSpecialneParametre", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreSpustitTerazNaplnenieCiselnikov() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreSpustitTerazNaplnenieCiselnikov", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreStatistikyPAM() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreStatistikyPAM", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreUctovanie() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreUctovanie", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreUdajeVAplikaciiNieSuAktualne() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreUdajeVAplikaciiNieSuAktualne", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreUdrzba() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreUdrzba", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreUstredna() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreUstredna", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreUzivatelskeNastaveniePAM() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreUzivatelskeNastaveniePAM", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreVarianty() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreVarianty", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreVlastneNastavenieOdosielaniaEMailov() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreVlastneNastavenieOdosielaniaEMailov", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreVlastneSystemoveOdosielaniaEMailov() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreVlastneSystemoveOdosielaniaEMailov", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreVseobecneAplikacneParametreSystemu() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreVseobecneAplikacneParametreSystemu", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreVyhladavanie() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreVyhladavanie", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreVyroba() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreVyroba", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreWebObchody() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreWebObchody", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreZakaznickeUpravy() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreZakaznickeUpravy", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreZakaznickeZlavy() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreZakaznickeZlavy", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaParametreZapozicky() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreZapozicky", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEcoSunNastaveniePlatiPreBVsetkychBPouzivatelov() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEcoSunNastaveniePlatiPreBVsetkychBPouzivatelov", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEcoSunNastaveniePlatiPrePouzivatelaB0B() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEcoSunNastaveniePlatiPrePouzivatelaB0B", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEcoSunNastaveniePlatiPreSkupinuB0B() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEcoSunNastaveniePlatiPreSkupinuB0B", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEcoSunNastaveniePlatiPreTentoPocitacB0B() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEcoSunNastaveniePlatiPreTentoPocitacB0B", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEcoSunNastaveniePlatiPreTotoVzdialenePrihlasenieB0B() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEcoSunNastaveniePlatiPreTotoVzdialenePrihlasenieB0B", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEcoSunNeboloVykonaneZiadneAutomatickeStiahnutieKurzovehoListka() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEcoSunNeboloVykonaneZiadneAutomatickeStiahnutieKurzovehoListka", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEcoSunNieJeMozneVytvoritPriecinok() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEcoSunNieJeMozneVytvoritPriecinok", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEcoSunPreRokB0B() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEcoSunPreRokB0B", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEcoSunPriecinokObrazkov() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEcoSunPriecinokObrazkov", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEcosunSpecialnePovinnePoliaAKontroly() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEcosunSpecialnePovinnePoliaAKontroly", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEcosunSpecialneRozne() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEcosunSpecialneRozne", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEcosunSpecialneStromovaKategorizacia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEcosunSpecialneStromovaKategorizacia", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEFaktura010KontrolujemPotvrdenieRegistracie() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFaktura010KontrolujemPotvrdenieRegistracie", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEFakturaDenneAutomatickeOdoslaniePripravenychVystavenychEFakturEPostarovi() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaDenneAutomatickeOdoslaniePripravenychVystavenychEFakturEPostarovi", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEFakturaDokumentacia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaDokumentacia", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEFakturaEcoSunExeMusiBytNainstalovanyNaLokalnomPevnomDiskuC() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaEcoSunExeMusiBytNainstalovanyNaLokalnomPevnomDiskuC", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEFakturaEmail() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaEmail", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEFakturaEmailNaNotifikaciuPoZaregistrovani() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaEmailNaNotifikaciuPoZaregistrovani", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEFakturaIntervalAutomatickehoSpracovaniaMusiBytOd1Do44640Minut() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaIntervalAutomatickehoSpracovaniaMusiBytOd1Do44640Minut", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property NastaveniaparEFakturaIntervalKontrolyPrijatychEFakturMusiBytOd1Do44640Minut() As String
            Get
                Return ResourceManager.GetString("NastaveniaparEFakturaIntervalKontrolyPrijatychEFakturMusiBytOd1Do44640Minut", resourceCulture)
            End Get
        End Property
        
    End Module
End Namespace
