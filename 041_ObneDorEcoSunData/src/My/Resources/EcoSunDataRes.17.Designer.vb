Option Strict On
Option Explicit On
Imports System


Namespace My.Resources
    
    '''<summary>
    '''  Trieda pre vyhľadávanie riadiacich reťazcov a pod.
    '''</summary>
    Partial Friend Module EcoSunDataRes
        
        Friend ReadOnly Property VymeriavaciZakladNPZamestnanec() As String
            Get
                Return ResourceManager.GetString("VymeriavaciZakladNPZamestnanec", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymeriavaciZakladNPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VymeriavaciZakladNPZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymeriavaciZakladPvNZamestnanec() As String
            Get
                Return ResourceManager.GetString("VymeriavaciZakladPvNZamestnanec", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymeriavaciZakladSPZamestnanec() As String
            Get
                Return ResourceManager.GetString("VymeriavaciZakladSPZamestnanec", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymeriavaciZakladSPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VymeriavaciZakladSPZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymeriavaciZakladZdr() As String
            Get
                Return ResourceManager.GetString("VymeriavaciZakladZdr", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymeriavaciZakladZP() As String
            Get
                Return ResourceManager.GetString("VymeriavaciZakladZP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymeriavaciZakladZPDividendy() As String
            Get
                Return ResourceManager.GetString("VymeriavaciZakladZPDividendy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymeriavaciZakladZPZamestnanec() As String
            Get
                Return ResourceManager.GetString("VymeriavaciZakladZPZamestnanec", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymerZakladGPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VymerZakladGPZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymerZakladIPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VymerZakladIPZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymerZakladNPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VymerZakladNPZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymerZakladPvNZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VymerZakladPvNZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymerZakladRFSZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VymerZakladRFSZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymerZakladSPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VymerZakladSPZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymerZakladUPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VymerZakladUPZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VymZakladVylucDob() As String
            Get
                Return ResourceManager.GetString("VymZakladVylucDob", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VynechatNoveZariadenie() As String
            Get
                Return ResourceManager.GetString("VynechatNoveZariadenie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VynimkaPrispevku() As String
            Get
                Return ResourceManager.GetString("VynimkaPrispevku", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VynimkaStudent() As String
            Get
                Return ResourceManager.GetString("VynimkaStudent", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VynimkaVZ() As String
            Get
                Return ResourceManager.GetString("VynimkaVZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VýnimkaVZ() As String
            Get
                Return ResourceManager.GetString("VýnimkaVZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vynosy() As String
            Get
                Return ResourceManager.GetString("Vynosy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vynosy2() As String
            Get
                Return ResourceManager.GetString("Vynosy2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vynosy3() As String
            Get
                Return ResourceManager.GetString("Vynosy3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vynosy4() As String
            Get
                Return ResourceManager.GetString("Vynosy4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vynosy5() As String
            Get
                Return ResourceManager.GetString("Vynosy5", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VynosyPlan() As String
            Get
                Return ResourceManager.GetString("VynosyPlan", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VypinaciaCharakteristika() As String
            Get
                Return ResourceManager.GetString("VypinaciaCharakteristika", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VypinaciPrud() As String
            Get
                Return ResourceManager.GetString("VypinaciPrud", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VypisDruhDokladu() As String
            Get
                Return ResourceManager.GetString("VypisDruhDokladu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyplateneCiastka() As String
            Get
                Return ResourceManager.GetString("VyplateneCiastka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyplateneDividendy() As String
            Get
                Return ResourceManager.GetString("VyplateneDividendy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyplateneHodiny() As String
            Get
                Return ResourceManager.GetString("VyplateneHodiny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyplateneZaObdobie() As String
            Get
                Return ResourceManager.GetString("VyplateneZaObdobie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyplatneMiesto() As String
            Get
                Return ResourceManager.GetString("VyplatneMiesto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyplatnyDen() As String
            Get
                Return ResourceManager.GetString("VyplatnyDen", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VypnutZaplatitVydat() As String
            Get
                Return ResourceManager.GetString("VypnutZaplatitVydat", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VypocetCeny() As String
            Get
                Return ResourceManager.GetString("VypocetCeny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VypocetCenySady() As String
            Get
                Return ResourceManager.GetString("VypocetCenySady", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VypocetON() As String
            Get
                Return ResourceManager.GetString("VypocetON", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vypocitane() As String
            Get
                Return ResourceManager.GetString("Vypocitane", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vypocitavany() As String
            Get
                Return ResourceManager.GetString("Vypocitavany", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VypocZaklad() As String
            Get
                Return ResourceManager.GetString("VypocZaklad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vypracoval() As String
            Get
                Return ResourceManager.GetString("Vypracoval", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vyradena() As String
            Get
                Return ResourceManager.GetString("Vyradena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vyradene() As String
            Get
                Return ResourceManager.GetString("Vyradene", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vyradeny() As String
            Get
                Return ResourceManager.GetString("Vyradeny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vyrobca() As String
            Get
                Return ResourceManager.GetString("Vyrobca", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyrobcaPhp() As String
            Get
                Return ResourceManager.GetString("VyrobcaPhp", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyrobcaZariadeni() As String
            Get
                Return ResourceManager.GetString("VyrobcaZariadeni", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyrobneCislo() As String
            Get
                Return ResourceManager.GetString("VyrobneCislo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vyrobok() As String
            Get
                Return ResourceManager.GetString("Vyrobok", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyrovnatDanNaPP() As String
            Get
                Return ResourceManager.GetString("VyrovnatDanNaPP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyskaOtvoruBrany() As String
            Get
                Return ResourceManager.GetString("VyskaOtvoruBrany", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyskaSocFondu() As String
            Get
                Return ResourceManager.GetString("VyskaSocFondu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vysledok() As String
            Get
                Return ResourceManager.GetString("Vysledok", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VysledokJeNegativny() As String
            Get
                Return ResourceManager.GetString("VysledokJeNegativny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VysledokJePozitivny() As String
            Get
                Return ResourceManager.GetString("VysledokJePozitivny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VysledokRZD() As String
            Get
                Return ResourceManager.GetString("VysledokRZD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VysledokTestu() As String
            Get
                Return ResourceManager.GetString("VysledokTestu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vystupeny() As String
            Get
                Return ResourceManager.GetString("Vystupeny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VystupnaTeplota() As String
            Get
                Return ResourceManager.GetString("VystupnaTeplota", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VystupnaTeplotaPary() As String
            Get
                Return ResourceManager.GetString("VystupnaTeplotaPary", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VytUziv() As String
            Get
                Return ResourceManager.GetString("VytUziv", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vytvorene() As String
            Get
                Return ResourceManager.GetString("Vytvorene", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vytvoril() As String
            Get
                Return ResourceManager.GetString("Vytvoril", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VytvorilZdroj() As String
            Get
                Return ResourceManager.GetString("VytvorilZdroj", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyuctovanieCiastka() As String
            Get
                Return ResourceManager.GetString("VyuctovanieCiastka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyuctovanieKod() As String
            Get
                Return ResourceManager.GetString("VyuctovanieKod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyuctovanieMena() As String
            Get
                Return ResourceManager.GetString("VyuctovanieMena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyuctovanieMJ() As String
            Get
                Return ResourceManager.GetString("VyuctovanieMJ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyuctovanieMnozstvo() As String
            Get
                Return ResourceManager.GetString("VyuctovanieMnozstvo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyuctovaniePopis() As String
            Get
                Return ResourceManager.GetString("VyuctovaniePopis", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyuctovaniePrikaz() As String
            Get
                Return ResourceManager.GetString("VyuctovaniePrikaz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyuzitieVsetkychLCD() As String
            Get
                Return ResourceManager.GetString("VyuzitieVsetkychLCD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyuzitieVsetkychLED() As String
            Get
                Return ResourceManager.GetString("VyuzitieVsetkychLED", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyziadanaCena() As String
            Get
                Return ResourceManager.GetString("VyziadanaCena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyziadanaCenaMimoEAN() As String
            Get
                Return ResourceManager.GetString("VyziadanaCenaMimoEAN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyziadaneMnozstvo() As String
            Get
                Return ResourceManager.GetString("VyziadaneMnozstvo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyziadaneMnozstvoMimoEAN() As String
            Get
                Return ResourceManager.GetString("VyziadaneMnozstvoMimoEAN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyzivneNepostihCiastkaDeti() As String
            Get
                Return ResourceManager.GetString("VyzivneNepostihCiastkaDeti", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyzivneNepostihCiastkaManzelka() As String
            Get
                Return ResourceManager.GetString("VyzivneNepostihCiastkaManzelka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyzivneNepostihCiastkaPovinny() As String
            Get
                Return ResourceManager.GetString("VyzivneNepostihCiastkaPovinny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VyzivovanaOsoba() As String
            Get
                Return ResourceManager.GetString("VyzivovanaOsoba", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VZ() As String
            Get
                Return ResourceManager.GetString("VZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VzajomnyZapocet() As String
            Get
                Return ResourceManager.GetString("VzajomnyZapocet", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vzdialenost() As String
            Get
                Return ResourceManager.GetString("Vzdialenost", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VzdialenostKm() As String
            Get
                Return ResourceManager.GetString("VzdialenostKm", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VzdialenostKodDo() As String
            Get
                Return ResourceManager.GetString("VzdialenostKodDo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VzdialenostKodOd() As String
            Get
                Return ResourceManager.GetString("VzdialenostKodOd", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VzdialenostMestoDo() As String
            Get
                Return ResourceManager.GetString("VzdialenostMestoDo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VzdialenostMestoOd() As String
            Get
                Return ResourceManager.GetString("VzdialenostMestoOd", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VZGPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VZGPZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VZIPZamestnanec() As String
            Get
                Return ResourceManager.GetString("VZIPZamestnanec", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VZIPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VZIPZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VZNPZamestnanec() As String
            Get
                Return ResourceManager.GetString("VZNPZamestnanec", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VZNPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VZNPZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vzorec() As String
            Get
                Return ResourceManager.GetString("Vzorec", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VZPvNZamestnanec() As String
            Get
                Return ResourceManager.GetString("VZPvNZamestnanec", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VZPvNZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VZPvNZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VZRFSZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VZRFSZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VZSPZamestnanec() As String
            Get
                Return ResourceManager.GetString("VZSPZamestnanec", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VZSPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VZSPZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VZUPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("VZUPZamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VZvylucDoba() As String
            Get
                Return ResourceManager.GetString("VZvylucDoba", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Way() As String
            Get
                Return ResourceManager.GetString("Way", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Web() As String
            Get
                Return ResourceManager.GetString("Web", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebBlokovane() As String
            Get
                Return ResourceManager.GetString("WebBlokovane", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebHeslo() As String
            Get
                Return ResourceManager.GetString("WebHeslo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebMailySmtpHeslo() As String
            Get
                Return ResourceManager.GetString("WebMailySmtpHeslo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebMailySmtpOdosielatelAdresa() As String
            Get
                Return ResourceManager.GetString("WebMailySmtpOdosielatelAdresa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebMailySmtpOdosielatelMeno() As String
            Get
                Return ResourceManager.GetString("WebMailySmtpOdosielatelMeno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebMailySmtpPort() As String
            Get
                Return ResourceManager.GetString("WebMailySmtpPort", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebMailySmtpServer() As String
            Get
                Return ResourceManager.GetString("WebMailySmtpServer", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebMailySmtpSynchronne() As String
            Get
                Return ResourceManager.GetString("WebMailySmtpSynchronne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebMailySmtpUzivatel() As String
            Get
                Return ResourceManager.GetString("WebMailySmtpUzivatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebMailySmtpVerejnaIP() As String
            Get
                Return ResourceManager.GetString("WebMailySmtpVerejnaIP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebMailySmtpZapnutSSL() As String
            Get
                Return ResourceManager.GetString("WebMailySmtpZapnutSSL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebMailySposob() As String
            Get
                Return ResourceManager.GetString("WebMailySposob", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebMailyZobrazitPredOdoslanim() As String
            Get
                Return ResourceManager.GetString("WebMailyZobrazitPredOdoslanim", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WebMeno() As String
            Get
                Return ResourceManager.GetString("WebMeno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Wizard() As String
            Get
                Return ResourceManager.GetString("Wizard", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WizardPAM() As String
            Get
                Return ResourceManager.GetString("WizardPAM", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property XapiZaznam() As String
            Get
                Return ResourceManager.GetString("XapiZaznam", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property XmlPath() As String
            Get
                Return ResourceManager.GetString("XmlPath", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xslsp_koosoba() As String
            Get
                Return ResourceManager.GetString("xslsp_koosoba", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xslsp_kurz() As String
            Get
                Return ResourceManager.GetString("xslsp_kurz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xslsp_meno() As String
            Get
                Return ResourceManager.GetString("xslsp_meno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xslsp_stat() As String
            Get
                Return ResourceManager.GetString("xslsp_stat", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xslsp_tarcha() As String
            Get
                Return ResourceManager.GetString("xslsp_tarcha", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xslsp_telef() As String
            Get
                Return ResourceManager.GetString("xslsp_telef", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xslsp_titul() As String
            Get
                Return ResourceManager.GetString("xslsp_titul", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xslsp_urgent() As String
            Get
                Return ResourceManager.GetString("xslsp_urgent", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xtatra_kluc1() As String
            Get
                Return ResourceManager.GetString("xtatra_kluc1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xtatra_kluc2() As String
            Get
                Return ResourceManager.GetString("xtatra_kluc2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xtatra_kluc3() As String
            Get
                Return ResourceManager.GetString("xtatra_kluc3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xtatra_kluc4() As String
            Get
                Return ResourceManager.GetString("xtatra_kluc4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xtatra_kluc5() As String
            Get
                Return ResourceManager.GetString("xtatra_kluc5", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xtatra_kluc6() As String
            Get
                Return ResourceManager.GetString("xtatra_kluc6", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xtatra_kluc7() As String
            Get
                Return ResourceManager.GetString("xtatra_kluc7", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xtatra_kluc8() As String
            Get
                Return ResourceManager.GetString("xtatra_kluc8", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xtatra_priorita() As String
            Get
                Return ResourceManager.GetString("xtatra_priorita", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xtatra_sprava() As String
            Get
                Return ResourceManager.GetString("xtatra_sprava", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xtatra_titul() As String
            Get
                Return ResourceManager.GetString("xtatra_titul", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property xtatra_typ() As String
            Get
                Return ResourceManager.GetString("xtatra_typ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property XTypFRX() As String
            Get
                Return ResourceManager.GetString("XTypFRX", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property XTypHB() As String
            Get
                Return ResourceManager.GetString("XTypHB", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Z() As String
            Get
                Return ResourceManager.GetString("Z", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Z_CKAX() As String
            Get
                Return ResourceManager.GetString("Z_CKAX", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Z_cmat() As String
            Get
                Return ResourceManager.GetString("Z_cmat", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Z_DDAX() As String
            Get
                Return ResourceManager.GetString("Z_DDAX", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property z_r1() As String
            Get
                Return ResourceManager.GetString("z_r1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zabezpecuje2() As String
            Get
                Return ResourceManager.GetString("Zabezpecuje2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zabezpecuje2Str() As String
            Get
                Return ResourceManager.GetString("Zabezpecuje2Str", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZacCisSub() As String
            Get
                Return ResourceManager.GetString("ZacCisSub", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zaciatok() As String
            Get
                Return ResourceManager.GetString("Zaciatok", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZaciatokPracDna() As String
            Get
                Return ResourceManager.GetString("ZaciatokPracDna", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZaciatokSporeniaSOLLATRA() As String
            Get
                Return ResourceManager.GetString("ZaciatokSporeniaSOLLATRA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zadal() As String
            Get
                Return ResourceManager.GetString("Zadal", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZadaneRucne() As String
            Get
                Return ResourceManager.GetString("ZadaneRucne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zadanie() As String
            Get
                Return ResourceManager.GetString("Zadanie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zadavatel2() As String
            Get
                Return ResourceManager.GetString("Zadavatel2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zadavatel2Str() As String
            Get
                Return ResourceManager.GetString("Zadavatel2Str", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZadavatOrganizaciu() As String
            Get
                Return ResourceManager.GetString("ZadavatOrganizaciu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZadavatVCudzejMene() As String
            Get
                Return ResourceManager.GetString("ZadavatVCudzejMene", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZadavatVCudzejMenePF() As String
            Get
                Return ResourceManager.GetString("ZadavatVCudzejMenePF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZadavatZamestnanca() As String
            Get
                Return ResourceManager.GetString("ZadavatZamestnanca", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZadavatZariadenie() As String
            Get
                Return ResourceManager.GetString("ZadavatZariadenie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zahranicna() As String
            Get
                Return ResourceManager.GetString("Zahranicna", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakazanaAktivacia() As String
            Get
                Return ResourceManager.GetString("ZakazanaAktivacia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zakazka() As String
            Get
                Return ResourceManager.GetString("Zakazka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakazkaZdroj() As String
            Get
                Return ResourceManager.GetString("ZakazkaZdroj", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zakazky() As String
            Get
                Return ResourceManager.GetString("Zakazky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakazkyNaPolozkach() As String
            Get
                Return ResourceManager.GetString("ZakazkyNaPolozkach", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakaznickaKarta() As String
            Get
                Return ResourceManager.GetString("ZakaznickaKarta", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZAkcie() As String
            Get
                Return ResourceManager.GetString("ZAkcie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zaklad() As String
            Get
                Return ResourceManager.GetString("Zaklad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zaklad1() As String
            Get
                Return ResourceManager.GetString("Zaklad1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladDane() As String
            Get
                Return ResourceManager.GetString("ZakladDane", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladDane01() As String
            Get
                Return ResourceManager.GetString("ZakladDane01", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladDaneDo() As String
            Get
                Return ResourceManager.GetString("ZakladDaneDo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladDaneOd() As String
            Get
                Return ResourceManager.GetString("ZakladDaneOd", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladDanePreZamPremiu() As String
            Get
                Return ResourceManager.GetString("ZakladDanePreZamPremiu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladDo() As String
            Get
                Return ResourceManager.GetString("ZakladDo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladKorekcia() As String
            Get
                Return ResourceManager.GetString("ZakladKorekcia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladMesacnejDane() As String
            Get
                Return ResourceManager.GetString("ZakladMesacnejDane", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladNulova() As String
            Get
                Return ResourceManager.GetString("ZakladNulova", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladNulovaPDF() As String
            Get
                Return ResourceManager.GetString("ZakladNulovaPDF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladOd() As String
            Get
                Return ResourceManager.GetString("ZakladOd", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladOdbory() As String
            Get
                Return ResourceManager.GetString("ZakladOdbory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladPDF() As String
            Get
                Return ResourceManager.GetString("ZakladPDF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladPre69D() As String
            Get
                Return ResourceManager.GetString("ZakladPre69D", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladPredKoeficientom() As String
            Get
                Return ResourceManager.GetString("ZakladPredKoeficientom", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladPredOdpoctom() As String
            Get
                Return ResourceManager.GetString("ZakladPredOdpoctom", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladTarifHodnota() As String
            Get
                Return ResourceManager.GetString("ZakladTarifHodnota", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladVykaz() As String
            Get
                Return ResourceManager.GetString("ZakladVykaz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladZakladna() As String
            Get
                Return ResourceManager.GetString("ZakladZakladna", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladZakladnaPDF() As String
            Get
                Return ResourceManager.GetString("ZakladZakladnaPDF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladZnizena() As String
            Get
                Return ResourceManager.GetString("ZakladZnizena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakladZnizenaPDF() As String
            Get
                Return ResourceManager.GetString("ZakladZnizenaPDF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZaklOdmena() As String
            Get
                Return ResourceManager.GetString("ZaklOdmena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZaklVymeraDovTyzdne() As String
            Get
                Return ResourceManager.GetString("ZaklVymeraDovTyzdne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakNahr1Km() As String
            Get
                Return ResourceManager.GetString("ZakNahr1Km", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZakNahr1kmDec() As String
            Get
                Return ResourceManager.GetString("ZakNahr1kmDec", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zaloha() As String
            Get
                Return ResourceManager.GetString("Zaloha", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZalohaCiastka() As String
            Get
                Return ResourceManager.GetString("ZalohaCiastka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZalohaMena() As String
            Get
                Return ResourceManager.GetString("ZalohaMena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZalohaPercento() As String
            Get
                Return ResourceManager.GetString("ZalohaPercento", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZalohaTuzemska() As String
            Get
                Return ResourceManager.GetString("ZalohaTuzemska", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zalozena() As String
            Get
                Return ResourceManager.GetString("Zalozena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zamestnanec() As String
            Get
                Return ResourceManager.GetString("Zamestnanec", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZamestnaneckaPremia() As String
            Get
                Return ResourceManager.GetString("ZamestnaneckaPremia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZamestnanecMeno() As String
            Get
                Return ResourceManager.GetString("ZamestnanecMeno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZamestnanecOid() As String
            Get
                Return ResourceManager.GetString("ZamestnanecOid", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZamestnanecStatutar50perc() As String
            Get
                Return ResourceManager.GetString("ZamestnanecStatutar50perc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zamestnanie() As String
            Get
                Return ResourceManager.GetString("Zamestnanie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zamestnavatel() As String
            Get
                Return ResourceManager.GetString("Zamestnavatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZamestnavatelX() As String
            Get
                Return ResourceManager.GetString("ZamestnavatelX", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZamPremiaNesprVyplatena() As String
            Get
                Return ResourceManager.GetString("ZamPremiaNesprVyplatena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZamtelVyberieSumu() As String
            Get
                Return ResourceManager.GetString("ZamtelVyberieSumu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZamtelVyplatiSumu() As String
            Get
                Return ResourceManager.GetString("ZamtelVyplatiSumu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ZanikPodpornehoObdobia() As String
            Get
                Return ResourceManager.GetString("ZanikPodpornehoObdobia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zaokruhlenie() As String
            Get
                Return ResourceManager.GetString("Zaokruhlenie", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
