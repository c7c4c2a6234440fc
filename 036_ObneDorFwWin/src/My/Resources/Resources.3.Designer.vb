Imports DevExpress.Utils.Svg

Namespace My.Resources

    Partial Friend Module Resources

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Flag_RU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Flag_RU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Flag_SK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Flag_SK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property folder_link() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("folder_link", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FolderMailInBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FolderMailInBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property fontsize() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fontsize", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Formát zobrazenia.
        '''</summary>
        Friend ReadOnly Property Formát_zobrazenia() As String
            Get
                Return ResourceManager.GetString("Formát_zobrazenia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Formulár {0} s definovanými pohľadmi - Napr. Dokumenty 1.štvrťrok 2017 (Dokumenty [0] [1] [2]).
        '''</summary>
        Friend ReadOnly Property Formulár_0_s_definovanými_pohľ() As String
            Get
                Return ResourceManager.GetString("Formulár_0_s_definovanými_pohľ", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FullTextSearch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FullTextSearch", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Funkcia {0}.
        '''</summary>
        Friend ReadOnly Property Funkcia_0() As String
            Get
                Return ResourceManager.GetString("Funkcia_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Funkcia nie je implementovaná.
        '''</summary>
        Friend ReadOnly Property Funkcia_nie_je_implementovaná() As String
            Get
                Return ResourceManager.GetString("Funkcia_nie_je_implementovaná", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Funkcia umožnuje nastaviť zobrazovacie formáty pre jednotlivé nastavenia zobrazenia (napr. mesiac, deň, atď.),  ak sa zadá prázdna hodnota zobrazí sa predvolený formát.
        '''</summary>
        Friend ReadOnly Property Funkcia_umožnuje_nastavit_zobr() As String
            Get
                Return ResourceManager.GetString("Funkcia_umožnuje_nastavit_zobr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Funkcia umožňuje nastaviť zobrazovacie formáty pre jednotlivé nastavenia zobrazenia (napr. mesiac, deň, atď.),  ak sa zadá prázdna hodnota zobrazí sa predvolený formát.
        '''</summary>
        Friend ReadOnly Property Funkcia_umožňuje_nastaviť_zobr() As String
            Get
                Return ResourceManager.GetString("Funkcia_umožňuje_nastaviť_zobr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property gmailCalendar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gmailCalendar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GridVyberStlpcov() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GridVyberStlpcov", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Help", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Heslá sa nezhodujú.
        '''</summary>
        Friend ReadOnly Property Heslá_sa_nezhodujú() As String
            Get
                Return ResourceManager.GetString("Heslá_sa_nezhodujú", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Heslo.
        '''</summary>
        Friend ReadOnly Property Heslo() As String
            Get
                Return ResourceManager.GetString("Heslo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Heslo {0}.
        '''</summary>
        Friend ReadOnly Property Heslo_0() As String
            Get
                Return ResourceManager.GetString("Heslo_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Heslo na databázu '{1}' je '{0}'.
        '''</summary>
        Friend ReadOnly Property Heslo_na_databázu_1_je_0() As String
            Get
                Return ResourceManager.GetString("Heslo_na_databázu_1_je_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Heslo na zmenu všetkých údajov.
        '''</summary>
        Friend ReadOnly Property Heslo_na_zmenu_všetkých_údajov() As String
            Get
                Return ResourceManager.GetString("Heslo_na_zmenu_všetkých_údajov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Heslo nebolo zmenené, nezhodujú sa.
        '''</summary>
        Friend ReadOnly Property Heslo_nebolo_zmenené_nezhodujú() As String
            Get
                Return ResourceManager.GetString("Heslo_nebolo_zmenené_nezhodujú", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Heslo používateľa {0} &quot;{1}&quot; bolo zmenené.
        '''</summary>
        Friend ReadOnly Property Heslo_používateľa_0_ID_1_bolo_() As String
            Get
                Return ResourceManager.GetString("Heslo_používateľa_0_ID_1_bolo_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Heslo ZIP súborov je [{0}].
        '''</summary>
        Friend ReadOnly Property Heslo_ZIP_súborov_je() As String
            Get
                Return ResourceManager.GetString("Heslo_ZIP_súborov_je", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hľadany objekt sa našiel v tabuľke {0}, záznam / objekt má kód {1}.
        '''</summary>
        Friend ReadOnly Property Hľadany_objekt_sa_našiel_v_tab() As String
            Get
                Return ResourceManager.GetString("Hľadany_objekt_sa_našiel_v_tab", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hľadať.
        '''</summary>
        Friend ReadOnly Property Hľadať() As String
            Get
                Return ResourceManager.GetString("Hľadať", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hľadať v {0}.
        '''</summary>
        Friend ReadOnly Property Hľadať_v_0() As String
            Get
                Return ResourceManager.GetString("Hľadať_v_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hlavné.
        '''</summary>
        Friend ReadOnly Property Hlavné() As String
            Get
                Return ResourceManager.GetString("Hlavné", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hlavné menu tabulky [F10].
        '''</summary>
        Friend ReadOnly Property Hlavné_menu_tabulky_F10() As String
            Get
                Return ResourceManager.GetString("Hlavné_menu_tabulky_F10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hlavné menu tabuľky [F10].
        '''</summary>
        Friend ReadOnly Property Hlavné_menu_tabuľky_F10() As String
            Get
                Return ResourceManager.GetString("Hlavné_menu_tabuľky_F10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hlavný adresár WCF služby nie je zadaný.
        '''</summary>
        Friend ReadOnly Property Hlavný_adresár_WCF_služby_nie_() As String
            Get
                Return ResourceManager.GetString("Hlavný_adresár_WCF_služby_nie_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hlavný adresár WCF služby pre import / export.
        '''</summary>
        Friend ReadOnly Property Hlavný_adresár_WCF_služby_pre_() As String
            Get
                Return ResourceManager.GetString("Hlavný_adresár_WCF_služby_pre_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hodnota bola manuálne zadaná.
        '''</summary>
        Friend ReadOnly Property Hodnota_bola_manuálne_zadaná() As String
            Get
                Return ResourceManager.GetString("Hodnota_bola_manuálne_zadaná", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hodnota bola vypočítaná.
        '''</summary>
        Friend ReadOnly Property Hodnota_bola_vypočítaná() As String
            Get
                Return ResourceManager.GetString("Hodnota_bola_vypočítaná", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hromadná zmena údajov.
        '''</summary>
        Friend ReadOnly Property Hromadná_zmena_údajov() As String
            Get
                Return ResourceManager.GetString("Hromadná_zmena_údajov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hromadne zmeniť hodnoty [Ctrl+F1].
        '''</summary>
        Friend ReadOnly Property Hromadne_zmeniť_hodnoty_Ctrl() As String
            Get
                Return ResourceManager.GetString("Hromadne_zmeniť_hodnoty_Ctrl", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ide_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ide_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ide_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ide_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property image_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("image_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property image_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("image_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Import ukončený.
        '''</summary>
        Friend ReadOnly Property Import_ukončený() As String
            Get
                Return ResourceManager.GetString("Import_ukončený", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property importimage_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("importimage_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property importimage_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("importimage_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info o DC rozloženie stĺpcov {0}: Rozloženie stĺpcov v tabuľke, uložené vo formáte Xml, v prípade potreby môžete upraviť.
        '''</summary>
        Friend ReadOnly Property Info_o_DC_rozloženie_stĺpcov_C() As String
            Get
                Return ResourceManager.GetString("Info_o_DC_rozloženie_stĺpcov_C", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Info o súbore.
        '''</summary>
        Friend ReadOnly Property Info_o_súbore() As String
            Get
                Return ResourceManager.GetString("Info_o_súbore", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Inicializácia prostredia.
        '''</summary>
        Friend ReadOnly Property Inicializácia_prostredia() As String
            Get
                Return ResourceManager.GetString("Inicializácia_prostredia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Inicializácia vlastníkov záznamov.
        '''</summary>
        Friend ReadOnly Property Inicializácia_vlastníkov_zázna() As String
            Get
                Return ResourceManager.GetString("Inicializácia_vlastníkov_zázna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Inštalačný program ukončí spustenú aplikáciu, pokračovať?.
        '''</summary>
        Friend ReadOnly Property Inštalačný_program_ukončí_spus() As String
            Get
                Return ResourceManager.GetString("Inštalačný_program_ukončí_spus", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Jazyk.
        '''</summary>
        Friend ReadOnly Property Jazyk() As String
            Get
                Return ResourceManager.GetString("Jazyk", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to je nutné to vypnúť UseResource(False) pre každý FORM (OBJECT) modul.
        '''</summary>
        Friend ReadOnly Property je_nutné_to_vypnut_UseResource() As String
            Get
                Return ResourceManager.GetString("je_nutné_to_vypnut_UseResource", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Key() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Key", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to KOLEKCIE {0}.
        '''</summary>
        Friend ReadOnly Property KOLEKCIE_0() As String
            Get
                Return ResourceManager.GetString("KOLEKCIE_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Koniec.
        '''</summary>
        Friend ReadOnly Property Koniec() As String
            Get
                Return ResourceManager.GetString("Koniec", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Koniec za {0} s.
        '''</summary>
        Friend ReadOnly Property Koniec_za_0_s() As String
            Get
                Return ResourceManager.GetString("Koniec_za_0_s", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Koniec{0}.
        '''</summary>
        Friend ReadOnly Property Koniec0() As String
            Get
                Return ResourceManager.GetString("Koniec0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Kontaktné čísla boli spracované. {0}.
        '''</summary>
        Friend ReadOnly Property Kontaktné_čísla_boli_spracovan() As String
            Get
                Return ResourceManager.GetString("Kontaktné_čísla_boli_spracovan", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Konverzia dát.
        '''</summary>
        Friend ReadOnly Property Konverzia_dát() As String
            Get
                Return ResourceManager.GetString("Konverzia_dát", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Korektné.
        '''</summary>
        Friend ReadOnly Property Korektné() As String
            Get
                Return ResourceManager.GetString("Korektné", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Kvartál.
        '''</summary>
        Friend ReadOnly Property Kvartál() As String
            Get
                Return ResourceManager.GetString("Kvartál", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LAN adresa servera nie je nastavená.
        '''</summary>
        Friend ReadOnly Property LAN_adresa_servera_nie_je_nast() As String
            Get
                Return ResourceManager.GetString("LAN_adresa_servera_nie_je_nast", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property left() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("left", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property left_40x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("left_40x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Len doplniť hodnot? Ano, ale hodnoty v jazykových a skupinových stĺpcoch, ktoré sú 0/Prázdne budú nastavené podľa aktuálnych parametrov. Predvolené hodnoty pre skupinové stĺpce, ktoré môžete upraviť po aktualizácií, budú uložené v tabuľke DC vo formáte XML.\r\n\r\n\r\n /// POZOR, v super databázach platí pre všetkých používateľov / aplikácie!.
        '''</summary>
        Friend ReadOnly Property Len_doplniť_hodnot_Ano_aleho_v() As String
            Get
                Return ResourceManager.GetString("Len_doplniť_hodnot_Ano_aleho_v", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loadpagesetup_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loadpagesetup_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loadpagesetup_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loadpagesetup_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to localhost alebo 127.0.0.1.
        '''</summary>
        Friend ReadOnly Property localhost_alebo_127_0_0_1() As String
            Get
                Return ResourceManager.GetString("localhost_alebo_127_0_0_1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Lock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Lock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lock_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lock_edit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Ľutujem, ale hľadany objekt sa nenašiel v tabuľke {0}.
        '''</summary>
        Friend ReadOnly Property Ľutujem_ale_hľadany_objekt_sa_() As String
            Get
                Return ResourceManager.GetString("Ľutujem_ale_hľadany_objekt_sa_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MailNew() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MailNew", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to mailto:{0}?subject=Oznámenie chyby v aplikácií.
        '''</summary>
        Friend ReadOnly Property mailto_0_obnedor_sk_subject_Oz() As String
            Get
                Return ResourceManager.GetString("mailto_0_obnedor_sk_subject_Oz", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property managerelations() As SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("managerelations", resourceCulture)
                Return CType(obj,SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Manuálne utriediť riadky.
        '''</summary>
        Friend ReadOnly Property Manuálne_utriediť_riadky() As String
            Get
                Return ResourceManager.GetString("Manuálne_utriediť_riadky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Mate zapnute DXDisplayName(False) a atribut .DisplayName je prazdny.
        '''</summary>
        Friend ReadOnly Property Mate_zapnute_DXDisplayNameAttr() As String
            Get
                Return ResourceManager.GetString("Mate_zapnute_DXDisplayNameAttr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Mazať je možné iba v edit móde.
        '''</summary>
        Friend ReadOnly Property Mazať_je_možné_iba_v_edit_móde() As String
            Get
                Return ResourceManager.GetString("Mazať_je_možné_iba_v_edit_móde", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Members() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Members", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Meno: {0}1Heslo: {2}1Platí bez obmedzenia.
        '''</summary>
        Friend ReadOnly Property Meno_0_1_Heslo_2_1_Platí_bez_o() As String
            Get
                Return ResourceManager.GetString("Meno_0_1_Heslo_2_1_Platí_bez_o", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Meno: {0}1Heslo: {2}1Platí do {3}.
        '''</summary>
        Friend ReadOnly Property Meno_0_1_Heslo_2_1_Platí_do_3() As String
            Get
                Return ResourceManager.GetString("Meno_0_1_Heslo_2_1_Platí_do_3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Meno a heslo, musia byť zadané.
        '''</summary>
        Friend ReadOnly Property Meno_a_heslo_musia_byť_zadané() As String
            Get
                Return ResourceManager.GetString("Meno_a_heslo_musia_byť_zadané", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property menu_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("menu_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property menu_16gray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("menu_16gray", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_Close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Close", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_Copy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Copy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_Delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Delete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_ExecuteReport() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_ExecuteReport", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_Filter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Filter", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_Link() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Link", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_New() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_New", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_Next() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Next", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_Open() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Open", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_Paste() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Paste", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_Prev() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Prev", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_Print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Print", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_Refresh() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Refresh", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_Save() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Save", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_ShowReportDesigner() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_ShowReportDesigner", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_ShowReportDesignerRibon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_ShowReportDesignerRibon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_Validate() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Validate", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuBar_Validate1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Validate1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Mesiac.
        '''</summary>
        Friend ReadOnly Property Mesiac() As String
            Get
                Return ResourceManager.GetString("Mesiac", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mobil() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mobil", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Mobilná notifikácia odoslaná.
        '''</summary>
        Friend ReadOnly Property Mobilná_notifikácia_odoslaná() As String
            Get
                Return ResourceManager.GetString("Mobilná_notifikácia_odoslaná", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ModelEditor_IndexDown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ModelEditor_IndexDown", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Moje Úlohy / Prípady za ktorých som zodpovedný 
        '''na úrovni Firiem, Zamestnancov a Kontaktných osôb.
        '''</summary>
        Friend ReadOnly Property Moje_Úlohy__Prípady_za_ktor() As String
            Get
                Return ResourceManager.GetString("Moje_Úlohy__Prípady_za_ktor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Moment označujem záznamy k sende....
        '''</summary>
        Friend ReadOnly Property Moment_označujem_záznamy() As String
            Get
                Return ResourceManager.GetString("Moment_označujem_záznamy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Musí byť vybraný obrázok .png, .jpeg, .jpg.
        '''</summary>
        Friend ReadOnly Property Musí_byť_vybraný_obrázok() As String
            Get
                Return ResourceManager.GetString("Musí_byť_vybraný_obrázok", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Na mape musí byť vybraný iba jeden záznam.
        '''</summary>
        Friend ReadOnly Property Na_mape_musí_byť_vybraný_iba_j() As String
            Get
                Return ResourceManager.GetString("Na_mape_musí_byť_vybraný_iba_j", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Na webe bola zistená novšia verzia aplikácie {0}. 
        '''	Chcete aktualizovať aplikáciu?.
        '''</summary>
        Friend ReadOnly Property Na_webe_bola_zistená_novšia_ve() As String
            Get
                Return ResourceManager.GetString("Na_webe_bola_zistená_novšia_ve", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Načíta aktuálne dáta z databázy.
        '''</summary>
        Friend ReadOnly Property Načíta_aktuálne_dáta_z_databáz() As String
            Get
                Return ResourceManager.GetString("Načíta_aktuálne_dáta_z_databáz", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Načítanie oprávnení.
        '''</summary>
        Friend ReadOnly Property Načítanie_oprávnení() As String
            Get
                Return ResourceManager.GetString("Načítanie_oprávnení", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Načítať nový profil.
        '''</summary>
        Friend ReadOnly Property Načítať_nový_profil() As String
            Get
                Return ResourceManager.GetString("Načítať_nový_profil", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Načítavam {0}/{2}.
        '''</summary>
        Friend ReadOnly Property Načítavam_0_2() As String
            Get
                Return ResourceManager.GetString("Načítavam_0_2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to NAHRATÉ ASSEMBLY.
        '''</summary>
        Friend ReadOnly Property NAHRATÉ_ASSEMBLY() As String
            Get
                Return ResourceManager.GetString("NAHRATÉ_ASSEMBLY", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Najdlhší {0,4:0000}:{1:00}:{2:00}.{3:000}.
        '''</summary>
        Friend ReadOnly Property Najdlhší_0_hh_mm_ss_fff() As String
            Get
                Return ResourceManager.GetString("Najdlhší_0_hh_mm_ss_fff", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Namáte oprávnenie na zmenu parametrov zobrazenia..
        '''</summary>
        Friend ReadOnly Property Namáte_oprávnenie_na_zmenu_par() As String
            Get
                Return ResourceManager.GetString("Namáte_oprávnenie_na_zmenu_par", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj chcete akualizovať všetky položky, ktoré sú na serveri vo verzií novšou? Tak isto budú aktualizované aj ostatné položky ktoré máte zmodifikované - alebo konfliktné v adresári &apos;0&apos;. Ak uložíte pracovný súbor na aktuálnu verziu, rozdiely budú zahodené a súbor v lokálnom adresárí aj podadresároch {0} bude na 100% rovnaký s verziou na serveri..
        '''</summary>
        Friend ReadOnly Property Naozaj_chcete_akualizovať_všet() As String
            Get
                Return ResourceManager.GetString("Naozaj_chcete_akualizovať_všet", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj chcete akualizovať všetky položky, ktoré máte zverzionované?.
        '''</summary>
        Friend ReadOnly Property Naozaj_chcete_akualizovať_všet0() As String
            Get
                Return ResourceManager.GetString("Naozaj_chcete_akualizovať_všet0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj chcete prepísať aktuálne formulárové nastavenie {0} - existuje nová revízia {1} od používateľa {2}, uložená dňa {3}, zmenky nech budú uložené ako revízia {4}. Prepísanie revízie nie je možné vrátiť späť..
        '''</summary>
        Friend ReadOnly Property Naozaj_chcete_prepísať_aktuáln() As String
            Get
                Return ResourceManager.GetString("Naozaj_chcete_prepísať_aktuáln", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj chcete prepísať všetky dáta?.
        '''</summary>
        Friend ReadOnly Property Naozaj_chcete_prepísať_všetky_() As String
            Get
                Return ResourceManager.GetString("Naozaj_chcete_prepísať_všetky_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj chcete pridať {0} súborov do archívu?.
        '''</summary>
        Friend ReadOnly Property Naozaj_chcete_pridať_0_súborov() As String
            Get
                Return ResourceManager.GetString("Naozaj_chcete_pridať_0_súborov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj chcete zapísať zmeny o zmluve?.
        '''</summary>
        Friend ReadOnly Property Naozaj_chcete_zapísať_zmeny() As String
            Get
                Return ResourceManager.GetString("Naozaj_chcete_zapísať_zmeny", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj chcete zastaviť presun súborov do iného adresára?.
        '''</summary>
        Friend ReadOnly Property Naozaj_chcete_zastaviť_presun_() As String
            Get
                Return ResourceManager.GetString("Naozaj_chcete_zastaviť_presun_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj chcete zmazať a obnoviť položky? Pri mazaní nebudú vymazané súbory aj z lokálneho adresára!.
        '''</summary>
        Friend ReadOnly Property Naozaj_chcete_zmazať_a_obnoviť() As String
            Get
                Return ResourceManager.GetString("Naozaj_chcete_zmazať_a_obnoviť", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj chcete zmazať aktuálne formulárové nastavenie [{0}]?.
        '''</summary>
        Friend ReadOnly Property Naozaj_chcete_zmazať_aktuálne_() As String
            Get
                Return ResourceManager.GetString("Naozaj_chcete_zmazať_aktuálne_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj chcete zmazať lokálne a serverové záznamy?.
        '''</summary>
        Friend ReadOnly Property Naozaj_chcete_zmazať_lokálne_a() As String
            Get
                Return ResourceManager.GetString("Naozaj_chcete_zmazať_lokálne_a", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj chcete zmazať všetky roly.
        '''</summary>
        Friend ReadOnly Property Naozaj_chcete_zmazať_všetky_ro() As String
            Get
                Return ResourceManager.GetString("Naozaj_chcete_zmazať_všetky_ro", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj kopírovať?.
        '''</summary>
        Friend ReadOnly Property Naozaj_kopirovať() As String
            Get
                Return ResourceManager.GetString("Naozaj_kopirovať", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj odstrániť {0} stĺpcov z tabuľky?.
        '''</summary>
        Friend ReadOnly Property Naozaj_odstrániť_0_stĺpcov_z_t() As String
            Get
                Return ResourceManager.GetString("Naozaj_odstrániť_0_stĺpcov_z_t", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj odstrániť {1} z {0}.
        '''</summary>
        Friend ReadOnly Property Naozaj_odstrániť_1_z_0() As String
            Get
                Return ResourceManager.GetString("Naozaj_odstrániť_1_z_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj odstrániť toto pole?.
        '''</summary>
        Friend ReadOnly Property Naozaj_odstrániť_toto_pole() As String
            Get
                Return ResourceManager.GetString("Naozaj_odstrániť_toto_pole", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj odstrániť všetky polia vybranej vetvy?.
        '''</summary>
        Friend ReadOnly Property Naozaj_odstrániť_všetky_polia_() As String
            Get
                Return ResourceManager.GetString("Naozaj_odstrániť_všetky_polia_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj prepísať údaje ukážkových záznamov?.
        '''</summary>
        Friend ReadOnly Property Naozaj_prepísať_údaje_ukážkový() As String
            Get
                Return ResourceManager.GetString("Naozaj_prepísať_údaje_ukážkový", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj prerušiť?.
        '''</summary>
        Friend ReadOnly Property Naozaj_prerušiť() As String
            Get
                Return ResourceManager.GetString("Naozaj_prerušiť", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj pridať nadbytočné {0}?.
        '''</summary>
        Friend ReadOnly Property Naozaj_pridať_nadbytočné_0() As String
            Get
                Return ResourceManager.GetString("Naozaj_pridať_nadbytočné_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj spustiť inicializáciu všetkých vlastníkov záznamov?.
        '''</summary>
        Friend ReadOnly Property Naozaj_spustiť_inicializáciu_v() As String
            Get
                Return ResourceManager.GetString("Naozaj_spustiť_inicializáciu_v", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj vymazať {0} položiek?.
        '''</summary>
        Friend ReadOnly Property Naozaj_vymazať_0_položiek() As String
            Get
                Return ResourceManager.GetString("Naozaj_vymazať_0_položiek", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj vymazať aktuálnu {0}?.
        '''</summary>
        Friend ReadOnly Property Naozaj_vymazať_aktuálnu_0() As String
            Get
                Return ResourceManager.GetString("Naozaj_vymazať_aktuálnu_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj vymazať položku {0}?.
        '''</summary>
        Friend ReadOnly Property Naozaj_vymazať_položku_0() As String
            Get
                Return ResourceManager.GetString("Naozaj_vymazať_položku_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj vymazať súbor {0}?.
        '''</summary>
        Friend ReadOnly Property Naozaj_vymazať_súbor_0() As String
            Get
                Return ResourceManager.GetString("Naozaj_vymazať_súbor_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Naozaj zmazať súbor?.
        '''</summary>
        Friend ReadOnly Property Naozaj_zmazať_súbor() As String
            Get
                Return ResourceManager.GetString("Naozaj_zmazať_súbor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to následne chceck_for_EDIT_EcoSuite.
        '''</summary>
        Friend ReadOnly Property následne_chceck_for_EDIT_EcoSu() As String
            Get
                Return ResourceManager.GetString("následne_chceck_for_EDIT_EcoSu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Následne je potrebné spustiť aplikáciu {0} s parametrom Update={1}. Aplikácia sa ukončí..
        '''</summary>
        Friend ReadOnly Property Následne_je_potrebné_spustiť_a() As String
            Get
                Return ResourceManager.GetString("Následne_je_potrebné_spustiť_a", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Následne spustite aplikáciu znova. Pokiaľ bola aplikácia spustená v rámci Visual Studia program automaticky reštartuje..
        '''</summary>
        Friend ReadOnly Property Následne_spustite_aplikáciu_zn() As String
            Get
                Return ResourceManager.GetString("Následne_spustite_aplikáciu_zn", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Nastavené budú predvolené hodnoty.
        '''</summary>
        Friend ReadOnly Property Nastavené_budú_predvolené_hodn() As String
            Get
                Return ResourceManager.GetString("Nastavené_budú_predvolené_hodn", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Nastavenie polí tabuľky [Shift+F2] - Nastavenie zobrazenia pre dané pole, tabuľka, vzťah a funkciu..
        '''</summary>
        Friend ReadOnly Property Nastavenie_polí_tabuľky_Shift() As String
            Get
                Return ResourceManager.GetString("Nastavenie_polí_tabuľky_Shift", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Nastavenie stĺpcov všetkých tabuliek.
        '''</summary>
        Friend ReadOnly Property Nastavenie_stĺpcov_všetkých_ta() As String
            Get
                Return ResourceManager.GetString("Nastavenie_stĺpcov_všetkých_ta", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Nastavenie tabuľky [Shift+F2].
        '''</summary>
        Friend ReadOnly Property Nastavenie_tabuľky_Shift_F2() As String
            Get
                Return ResourceManager.GetString("Nastavenie_tabuľky_Shift_F2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Nastaviť formát stĺpca.
        '''</summary>
        Friend ReadOnly Property Nastaviť_formát_stĺpca() As String
            Get
                Return ResourceManager.GetString("Nastaviť_formát_stĺpca", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Nastaviť pre používateľa {0}, automaticky aktualizovať tabuľku {1} aplikácie.
        '''</summary>
        Friend ReadOnly Property Nastaviť_pre_používateľa_0_aut() As String
            Get
                Return ResourceManager.GetString("Nastaviť_pre_používateľa_0_aut", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Nastaviť vlastnosti stĺpca.
        '''</summary>
        Friend ReadOnly Property Nastaviť_vlastnosti_stĺpca() As String
            Get
                Return ResourceManager.GetString("Nastaviť_vlastnosti_stĺpca", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Nastavte pole {0}!.
        '''</summary>
        Friend ReadOnly Property Nastavte_pole() As String
            Get
                Return ResourceManager.GetString("Nastavte_pole", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Nastavujem polia {0}.{1} z {2}.
        '''</summary>
        Friend ReadOnly Property Nastavujem_polia() As String
            Get
                Return ResourceManager.GetString("Nastavujem_polia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NavBarImgSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NavBarImgSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
