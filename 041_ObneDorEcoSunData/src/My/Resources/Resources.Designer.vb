' Written from its callers: the strongly typed resource module that 041's code reads as My.Resources.Resources.
' It holds only the names the code reads; their texts are in Resources.resx beside it.
Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ObneDor.EcoSun.Data.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property _0_Nezaujima_sa() As String
            Get
                Return ResourceManager.GetString("_0_Nezaujima_sa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _1_Zaujima_sa() As String
            Get
                Return ResourceManager.GetString("_1_Zaujima_sa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _2_Nakupuje() As String
            Get
                Return ResourceManager.GetString("_2_Nakupuje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _3_Dôležitý() As String
            Get
                Return ResourceManager.GetString("_3_Dôležitý", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Administrátor() As String
            Get
                Return ResourceManager.GetString("Administrátor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Administrátori() As String
            Get
                Return ResourceManager.GetString("Administrátori", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Akceptované() As String
            Get
                Return ResourceManager.GetString("Akceptované", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Akceptovať() As String
            Get
                Return ResourceManager.GetString("Akceptovať", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aktualizujem_0_záznamov_z_tabu() As String
            Get
                Return ResourceManager.GetString("Aktualizujem_0_záznamov_z_tabu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aktualizácia_DODOD() As String
            Get
                Return ResourceManager.GetString("Aktualizácia_DODOD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aktualizácia_dát_CRM() As String
            Get
                Return ResourceManager.GetString("Aktualizácia_dát_CRM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aktualizácia_dát_EcoSun() As String
            Get
                Return ResourceManager.GetString("Aktualizácia_dát_EcoSun", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aktualizácia_dát_ESC() As String
            Get
                Return ResourceManager.GetString("Aktualizácia_dát_ESC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aktualizácia_dát_OASIS() As String
            Get
                Return ResourceManager.GetString("Aktualizácia_dát_OASIS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aktualizácia_dát_PAM() As String
            Get
                Return ResourceManager.GetString("Aktualizácia_dát_PAM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aktualizácia_dát_PU() As String
            Get
                Return ResourceManager.GetString("Aktualizácia_dát_PU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aktualizácia_dát_UTZ() As String
            Get
                Return ResourceManager.GetString("Aktualizácia_dát_UTZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aktualizácia_dát_VTZ() As String
            Get
                Return ResourceManager.GetString("Aktualizácia_dát_VTZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property americký_dolár() As String
            Get
                Return ResourceManager.GetString("americký_dolár", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Artikel() As String
            Get
                Return ResourceManager.GetString("Artikel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property austrálsky_dolár() As String
            Get
                Return ResourceManager.GetString("austrálsky_dolár", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Banka_musi_byt_vyplnena() As String
            Get
                Return ResourceManager.GetString("Banka_musi_byt_vyplnena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Barter() As String
            Get
                Return ResourceManager.GetString("Barter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiCisloMusiBytKladne() As String
            Get
                Return ResourceManager.GetString("BiCisloMusiBytKladne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiDuplicitneCislo() As String
            Get
                Return ResourceManager.GetString("BiDuplicitneCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiDuplicitneNazvyStlpcov() As String
            Get
                Return ResourceManager.GetString("BiDuplicitneNazvyStlpcov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiExcelSuborNeexistuje() As String
            Get
                Return ResourceManager.GetString("BiExcelSuborNeexistuje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiKonecnyDatumPrazdny() As String
            Get
                Return ResourceManager.GetString("BiKonecnyDatumPrazdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiKonecnyDatumPredPociatocnym() As String
            Get
                Return ResourceManager.GetString("BiKonecnyDatumPredPociatocnym", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiKopiaPopisu() As String
            Get
                Return ResourceManager.GetString("BiKopiaPopisu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNapocitanieMarzeNorritec() As String
            Get
                Return ResourceManager.GetString("BiNapocitanieMarzeNorritec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNazovDochadzka() As String
            Get
                Return ResourceManager.GetString("BiNazovDochadzka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNazovDph() As String
            Get
                Return ResourceManager.GetString("BiNazovDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNazovNakup() As String
            Get
                Return ResourceManager.GetString("BiNazovNakup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNazovPohladavky() As String
            Get
                Return ResourceManager.GetString("BiNazovPohladavky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNazovPripady() As String
            Get
                Return ResourceManager.GetString("BiNazovPripady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNazovStavSkladu() As String
            Get
                Return ResourceManager.GetString("BiNazovStavSkladu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNazovTrzbyMarza() As String
            Get
                Return ResourceManager.GetString("BiNazovTrzbyMarza", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNazovUlohy() As String
            Get
                Return ResourceManager.GetString("BiNazovUlohy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNazovVlastny() As String
            Get
                Return ResourceManager.GetString("BiNazovVlastny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNazovVsetkyPohyby() As String
            Get
                Return ResourceManager.GetString("BiNazovVsetkyPohyby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNazovVykazPrac() As String
            Get
                Return ResourceManager.GetString("BiNazovVykazPrac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNazovZavazky() As String
            Get
                Return ResourceManager.GetString("BiNazovZavazky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNazovZdruzeny() As String
            Get
                Return ResourceManager.GetString("BiNazovZdruzeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNeplatnaCestaExcel() As String
            Get
                Return ResourceManager.GetString("BiNeplatnaCestaExcel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiNeurcenyPrehlad() As String
            Get
                Return ResourceManager.GetString("BiNeurcenyPrehlad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiPociatocnyDatumPoKonecnom() As String
            Get
                Return ResourceManager.GetString("BiPociatocnyDatumPoKonecnom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiPociatocnyDatumPrazdny() As String
            Get
                Return ResourceManager.GetString("BiPociatocnyDatumPrazdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BiPolozkaNorritec() As String
            Get
                Return ResourceManager.GetString("BiPolozkaNorritec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Bleskozvod() As String
            Get
                Return ResourceManager.GetString("Bleskozvod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property brazílsky_real() As String
            Get
                Return ResourceManager.GetString("brazílsky_real", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Budova() As String
            Get
                Return ResourceManager.GetString("Budova", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Budovy() As String
            Get
                Return ResourceManager.GetString("Budovy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property bulharský_lev() As String
            Get
                Return ResourceManager.GetString("bulharský_lev", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cena_fakturačná() As String
            Get
                Return ResourceManager.GetString("Cena_fakturačná", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cena_interného_triedenia() As String
            Get
                Return ResourceManager.GetString("Cena_interného_triedenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cena_interných_materiálových_nákladov() As String
            Get
                Return ResourceManager.GetString("Cena_interných_materiálových_nákladov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cena_materiálu_u_zákazníka() As String
            Get
                Return ResourceManager.GetString("Cena_materiálu_u_zákazníka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cena_reklamačného_paušálu_u_zákazníka() As String
            Get
                Return ResourceManager.GetString("Cena_reklamačného_paušálu_u_zákazníka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cena_triedenia_u_zákazníka() As String
            Get
                Return ResourceManager.GetString("Cena_triedenia_u_zákazníka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Certifikácia_Vtz() As String
            Get
                Return ResourceManager.GetString("Certifikácia_Vtz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property chorvátska_kuna() As String
            Get
                Return ResourceManager.GetString("chorvátska_kuna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CiastkovaSumaBezDPH() As String
            Get
                Return ResourceManager.GetString("CiastkovaSumaBezDPH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CinnostGrafika() As String
            Get
                Return ResourceManager.GetString("CinnostGrafika", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cislo_NP() As String
            Get
                Return ResourceManager.GetString("Cislo_NP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CisloZakaznickejReklamacie() As String
            Get
                Return ResourceManager.GetString("CisloZakaznickejReklamacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DatumFaktura() As String
            Get
                Return ResourceManager.GetString("DatumFaktura", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DatumVypoctuObratov() As String
            Get
                Return ResourceManager.GetString("DatumVypoctuObratov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DatumZalohovaFaktura() As String
            Get
                Return ResourceManager.GetString("DatumZalohovaFaktura", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Distribučné_zoznamy() As String
            Get
                Return ResourceManager.GetString("Distribučné_zoznamy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DIČ_nesmie_byť_prázdne() As String
            Get
                Return ResourceManager.GetString("DIČ_nesmie_byť_prázdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DlzkaSpotu() As String
            Get
                Return ResourceManager.GetString("DlzkaSpotu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dodanie() As String
            Get
                Return ResourceManager.GetString("Dodanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dodávateľ() As String
            Get
                Return ResourceManager.GetString("Dodávateľ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dodávateľ_musí_byť_zadaný() As String
            Get
                Return ResourceManager.GetString("Dodávateľ_musí_byť_zadaný", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Doklad_sa_nesmie_uložiť_bez_po() As String
            Get
                Return ResourceManager.GetString("Doklad_sa_nesmie_uložiť_bez_po", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dokončená_nadúloha() As String
            Get
                Return ResourceManager.GetString("Dokončená_nadúloha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dokončené() As String
            Get
                Return ResourceManager.GetString("Dokončené", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Druh_dokladu_musí_byť_vyplnený() As String
            Get
                Return ResourceManager.GetString("Druh_dokladu_musí_byť_vyplnený", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Druh_paliva_je_potrebné_vyplni() As String
            Get
                Return ResourceManager.GetString("Druh_paliva_je_potrebné_vyplni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Druh_pohybu_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Druh_pohybu_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Druh_práce_musí_byť_vyplnený() As String
            Get
                Return ResourceManager.GetString("Druh_práce_musí_byť_vyplnený", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Druh_údržby_musí_byť_vybraný() As String
            Get
                Return ResourceManager.GetString("Druh_údržby_musí_byť_vybraný", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Druh_účtovného_dokladu_nesmie_() As String
            Get
                Return ResourceManager.GetString("Druh_účtovného_dokladu_nesmie_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPohybu() As String
            Get
                Return ResourceManager.GetString("DruhPohybu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Duplicitná_karta_na_sklade() As String
            Get
                Return ResourceManager.GetString("Duplicitná_karta_na_sklade", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Duplicitné_DIČ() As String
            Get
                Return ResourceManager.GetString("Duplicitné_DIČ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Duplicitné_evidenčné_číslo() As String
            Get
                Return ResourceManager.GetString("Duplicitné_evidenčné_číslo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Duplicitné_Id_prevádzky_pre_or() As String
            Get
                Return ResourceManager.GetString("Duplicitné_Id_prevádzky_pre_or", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Duplicitné_IČO() As String
            Get
                Return ResourceManager.GetString("Duplicitné_IČO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Duplicitné_číslo() As String
            Get
                Return ResourceManager.GetString("Duplicitné_číslo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Duplicitný_kód() As String
            Get
                Return ResourceManager.GetString("Duplicitný_kód", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Duplicitný_názov() As String
            Get
                Return ResourceManager.GetString("Duplicitný_názov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Duplicitný_názov_mesta() As String
            Get
                Return ResourceManager.GetString("Duplicitný_názov_mesta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Duplicitný_názov_organizácie() As String
            Get
                Return ResourceManager.GetString("Duplicitný_názov_organizácie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Duplicitný_syntetický_účet() As String
            Get
                Return ResourceManager.GetString("Duplicitný_syntetický_účet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dánska_koruna() As String
            Get
                Return ResourceManager.GetString("dánska_koruna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum() As String
            Get
                Return ResourceManager.GetString("Dátum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_dodania() As String
            Get
                Return ResourceManager.GetString("Dátum_dodania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_musí_byť_nastavený_na_sp() As String
            Get
                Return ResourceManager.GetString("Dátum_musí_byť_nastavený_na_sp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_na_doklade_musí_byť_z_ak() As String
            Get
                Return ResourceManager.GetString("Dátum_na_doklade_musí_byť_z_ak", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_predl_nák_pož() As String
            Get
                Return ResourceManager.GetString("Dátum_predl_nák_pož", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_sa_prekrýva_so_záznamom_() As String
            Get
                Return ResourceManager.GetString("Dátum_sa_prekrýva_so_záznamom_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_ukončenia_práce_by_nemal() As String
            Get
                Return ResourceManager.GetString("Dátum_ukončenia_práce_by_nemal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_ukončenia_práce_musí_byť() As String
            Get
                Return ResourceManager.GetString("Dátum_ukončenia_práce_musí_byť", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_vrátenia() As String
            Get
                Return ResourceManager.GetString("Dátum_vrátenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_vytvorenia_by_nemal_byť_() As String
            Get
                Return ResourceManager.GetString("Dátum_vytvorenia_by_nemal_byť_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_vytvorenia_musí_byť_zada() As String
            Get
                Return ResourceManager.GetString("Dátum_vytvorenia_musí_byť_zada", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_výroby_musí_byť_zadaný() As String
            Get
                Return ResourceManager.GetString("Dátum_výroby_musí_byť_zadaný", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_zaradenia_musí_byť_zadan() As String
            Get
                Return ResourceManager.GetString("Dátum_zaradenia_musí_byť_zadan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_začiatku_by_nemal_byť_pr() As String
            Get
                Return ResourceManager.GetString("Dátum_začiatku_by_nemal_byť_pr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_účtovného_plnenia_nesmie() As String
            Get
                Return ResourceManager.GetString("Dátum_účtovného_plnenia_nesmie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dôležitosť_kontaktu_nesmie_byť() As String
            Get
                Return ResourceManager.GetString("Dôležitosť_kontaktu_nesmie_byť", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Evidenčné_číslo_musí_byť_zadan() As String
            Get
                Return ResourceManager.GetString("Evidenčné_číslo_musí_byť_zadan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FakturacnyText() As String
            Get
                Return ResourceManager.GetString("FakturacnyText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Faktúra_musí_mať_dátum_daňovéh() As String
            Get
                Return ResourceManager.GetString("Faktúra_musí_mať_dátum_daňovéh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Farebnosť() As String
            Get
                Return ResourceManager.GetString("Farebnosť", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property filipínske_peso() As String
            Get
                Return ResourceManager.GetString("filipínske_peso", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FinalneSchvalenieMail() As String
            Get
                Return ResourceManager.GetString("FinalneSchvalenieMail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Finálne_schvaľovanie() As String
            Get
                Return ResourceManager.GetString("Finálne_schvaľovanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Funkcia_nesmie_byť_prázdna() As String
            Get
                Return ResourceManager.GetString("Funkcia_nesmie_byť_prázdna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Fyzická_osoba_by_nemala_byť_pr() As String
            Get
                Return ResourceManager.GetString("Fyzická_osoba_by_nemala_byť_pr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Havária() As String
            Get
                Return ResourceManager.GetString("Havária", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Helios() As String
            Get
                Return ResourceManager.GetString("Helios", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hodnota_by_mala_byt_zadana() As String
            Get
                Return ResourceManager.GetString("Hodnota_by_mala_byt_zadana", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hodnota_musi_byt_vybrana() As String
            Get
                Return ResourceManager.GetString("Hodnota_musi_byt_vybrana", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hodnota_musi_byt_zadana() As String
            Get
                Return ResourceManager.GetString("Hodnota_musi_byt_zadana", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hodnotenie_dodavatela() As String
            Get
                Return ResourceManager.GetString("Hodnotenie_dodavatela", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property hongkongský_dolár() As String
            Get
                Return ResourceManager.GetString("hongkongský_dolár", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hotel_Akcia() As String
            Get
                Return ResourceManager.GetString("Hotel_Akcia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hotel_Akcie() As String
            Get
                Return ResourceManager.GetString("Hotel_Akcie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hotel_NovaAkcia() As String
            Get
                Return ResourceManager.GetString("Hotel_NovaAkcia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hotel_NovýZákazník() As String
            Get
                Return ResourceManager.GetString("Hotel_NovýZákazník", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hotel_Zákazníci() As String
            Get
                Return ResourceManager.GetString("Hotel_Zákazníci", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hotel_Zákazník() As String
            Get
                Return ResourceManager.GetString("Hotel_Zákazník", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hrúbka() As String
            Get
                Return ResourceManager.GetString("Hrúbka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HTTP() As String
            Get
                Return ResourceManager.GetString("HTTP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HW_obchodné_prípady() As String
            Get
                Return ResourceManager.GetString("HW_obchodné_prípady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ICQ() As String
            Get
                Return ResourceManager.GetString("ICQ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Id_prevádzky_nesmie_byť_prázdn() As String
            Get
                Return ResourceManager.GetString("Id_prevádzky_nesmie_byť_prázdn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ID_subjektu() As String
            Get
                Return ResourceManager.GetString("ID_subjektu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Import_príloh_0_1_Veľkosť_2() As String
            Get
                Return ResourceManager.GetString("Import_príloh_0_1_Veľkosť_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Importujem_0_záznamov_z_tabuľk() As String
            Get
                Return ResourceManager.GetString("Importujem_0_záznamov_z_tabuľk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property indická_rupia() As String
            Get
                Return ResourceManager.GetString("indická_rupia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property indonézska_rupia() As String
            Get
                Return ResourceManager.GetString("indonézska_rupia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Inicializujem_tabuľku_0() As String
            Get
                Return ResourceManager.GetString("Inicializujem_tabuľku_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Inicializácia() As String
            Get
                Return ResourceManager.GetString("Inicializácia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Iná_osoba() As String
            Get
                Return ResourceManager.GetString("Iná_osoba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property islandská_koruna() As String
            Get
                Return ResourceManager.GetString("islandská_koruna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property izraelský_šekel() As String
            Get
                Return ResourceManager.GetString("izraelský_šekel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IČO() As String
            Get
                Return ResourceManager.GetString("IČO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IČO_by_malo_byť_vyplnené() As String
            Get
                Return ResourceManager.GetString("IČO_by_malo_byť_vyplnené", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IČO_musí_obsahovať_len_číslice() As String
            Get
                Return ResourceManager.GetString("IČO_musí_obsahovať_len_číslice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IČO_musí_obsahovať_presne_8_čí() As String
            Get
                Return ResourceManager.GetString("IČO_musí_obsahovať_presne_8_čí", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IČO_nesmie_byť_prázdne() As String
            Get
                Return ResourceManager.GetString("IČO_nesmie_byť_prázdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IČO_R_Č() As String
            Get
                Return ResourceManager.GetString("IČO_R_Č", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property japonský_jen() As String
            Get
                Return ResourceManager.GetString("japonský_jen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property juhoafrický_rand() As String
            Get
                Return ResourceManager.GetString("juhoafrický_rand", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property juhokórejský_won() As String
            Get
                Return ResourceManager.GetString("juhokórejský_won", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property kanadský_dolár() As String
            Get
                Return ResourceManager.GetString("kanadský_dolár", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Katalóg_nesmie_byt_prázdny() As String
            Get
                Return ResourceManager.GetString("Katalóg_nesmie_byt_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KategoriaZariadenia() As String
            Get
                Return ResourceManager.GetString("KategoriaZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kategória2_nesmie_byť_prázdna() As String
            Get
                Return ResourceManager.GetString("Kategória2_nesmie_byť_prázdna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kategória_nesmie_byť_prázdna() As String
            Get
                Return ResourceManager.GetString("Kategória_nesmie_byť_prázdna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Klient0() As String
            Get
                Return ResourceManager.GetString("Klient0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Klienti() As String
            Get
                Return ResourceManager.GetString("Klienti", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Komodity() As String
            Get
                Return ResourceManager.GetString("Komodity", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Koncové_číslo_radu_musí_byť_vä() As String
            Get
                Return ResourceManager.GetString("Koncové_číslo_radu_musí_byť_vä", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Koniec_výber_konania() As String
            Get
                Return ResourceManager.GetString("Koniec_výber_konania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Koniec_zmluvy() As String
            Get
                Return ResourceManager.GetString("Koniec_zmluvy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Koniec_účtovného_roka() As String
            Get
                Return ResourceManager.GetString("Koniec_účtovného_roka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Koniec_účtovného_roka_musí_byť() As String
            Get
                Return ResourceManager.GetString("Koniec_účtovného_roka_musí_byť", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Koniec_účtovného_roka_musí_byť0() As String
            Get
                Return ResourceManager.GetString("Koniec_účtovného_roka_musí_byť0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Koniec_účtovného_roka_OK() As String
            Get
                Return ResourceManager.GetString("Koniec_účtovného_roka_OK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kontakt_osoba_nesmie_byť_prázd() As String
            Get
                Return ResourceManager.GetString("Kontakt_osoba_nesmie_byť_prázd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kontaktné_čísla() As String
            Get
                Return ResourceManager.GetString("Kontaktné_čísla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property kontaktu() As String
            Get
                Return ResourceManager.GetString("kontaktu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kontrola_administrátorskej_sku() As String
            Get
                Return ResourceManager.GetString("Kontrola_administrátorskej_sku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kontrola_existencie_administrá() As String
            Get
                Return ResourceManager.GetString("Kontrola_existencie_administrá", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kontrola_existencie_system() As String
            Get
                Return ResourceManager.GetString("Kontrola_existencie_system", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Konverzia_na_tabulke_0_neprebe() As String
            Get
                Return ResourceManager.GetString("Konverzia_na_tabulke_0_neprebe", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kusy_zadarmo_predať() As String
            Get
                Return ResourceManager.GetString("Kusy_zadarmo_predať", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kód_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Kód_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property libra_šterlingov() As String
            Get
                Return ResourceManager.GetString("libra_šterlingov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LimitSpotovDen() As String
            Get
                Return ResourceManager.GetString("LimitSpotovDen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property litovský_litas() As String
            Get
                Return ResourceManager.GetString("litovský_litas", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property lotyšský_lats() As String
            Get
                Return ResourceManager.GetString("lotyšský_lats", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Mail0() As String
            Get
                Return ResourceManager.GetString("Mail0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Mail_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Mail_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property malajzijský_ringgit() As String
            Get
                Return ResourceManager.GetString("malajzijský_ringgit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Materiál() As String
            Get
                Return ResourceManager.GetString("Materiál", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Materiál_musí_byť_zadaný() As String
            Get
                Return ResourceManager.GetString("Materiál_musí_byť_zadaný", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Matuska() As String
            Get
                Return ResourceManager.GetString("Matuska", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property maďarský_forint() As String
            Get
                Return ResourceManager.GetString("maďarský_forint", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MedialnaPodpora() As String
            Get
                Return ResourceManager.GetString("MedialnaPodpora", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Meno_alebo_priezvisko_nesmie_b() As String
            Get
                Return ResourceManager.GetString("Meno_alebo_priezvisko_nesmie_b", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MENO_alebo_priezvisko_nesmie_b0() As String
            Get
                Return ResourceManager.GetString("MENO_alebo_priezvisko_nesmie_b0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Meno_nesmie_byť_prázdne() As String
            Get
                Return ResourceManager.GetString("Meno_nesmie_byť_prázdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Meno_vykonávateľa_práce_by_nem() As String
            Get
                Return ResourceManager.GetString("Meno_vykonávateľa_práce_by_nem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Meno_zodpovednej_osoby_by_nema() As String
            Get
                Return ResourceManager.GetString("Meno_zodpovednej_osoby_by_nema", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Messenger() As String
            Get
                Return ResourceManager.GetString("Messenger", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Mesto_musí_byť_vyplnené() As String
            Get
                Return ResourceManager.GetString("Mesto_musí_byť_vyplnené", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Mesto_nesmie_byť_prázdne() As String
            Get
                Return ResourceManager.GetString("Mesto_nesmie_byť_prázdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mexické_peso() As String
            Get
                Return ResourceManager.GetString("mexické_peso", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Množstvo() As String
            Get
                Return ResourceManager.GetString("Množstvo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Mobil_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Mobil_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Na_karte_je_stav_Nesmie_sa_vym() As String
            Get
                Return ResourceManager.GetString("Na_karte_je_stav_Nesmie_sa_vym", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Na_schválenie() As String
            Get
                Return ResourceManager.GetString("Na_schválenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NazovSpotu() As String
            Get
                Return ResourceManager.GetString("NazovSpotu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nedokončená_podúloha() As String
            Get
                Return ResourceManager.GetString("Nedokončená_podúloha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Neexistuje_dátové_prostredie() As String
            Get
                Return ResourceManager.GetString("Neexistuje_dátové_prostredie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Neexistuje_exportný_súbor() As String
            Get
                Return ResourceManager.GetString("Neexistuje_exportný_súbor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nemám_validator() As String
            Get
                Return ResourceManager.GetString("Nemám_validator", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nemôžete_vymazať_mailing_ktorý() As String
            Get
                Return ResourceManager.GetString("Nemôžete_vymazať_mailing_ktorý", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nenašiel_som_OASIS_v() As String
            Get
                Return ResourceManager.GetString("Nenašiel_som_OASIS_v", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nepridelená_organizácia() As String
            Get
                Return ResourceManager.GetString("Nepridelená_organizácia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nepridelená_organizácia_alebo_() As String
            Get
                Return ResourceManager.GetString("Nepridelená_organizácia_alebo_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nepridelená_prevádzka_alebo_or() As String
            Get
                Return ResourceManager.GetString("Nepridelená_prevádzka_alebo_or", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nesprávne_percentro_sadzby_DPH() As String
            Get
                Return ResourceManager.GetString("Nesprávne_percentro_sadzby_DPH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nezahájené() As String
            Get
                Return ResourceManager.GetString("Nezahájené", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Neúspešné() As String
            Get
                Return ResourceManager.GetString("Neúspešné", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property novozélandský_dolár() As String
            Get
                Return ResourceManager.GetString("novozélandský_dolár", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nová_funkcia() As String
            Get
                Return ResourceManager.GetString("Nová_funkcia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nový_klient() As String
            Get
                Return ResourceManager.GetString("Nový_klient", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nový_rumunský_lei() As String
            Get
                Return ResourceManager.GetString("nový_rumunský_lei", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nový_spis() As String
            Get
                Return ResourceManager.GetString("Nový_spis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nový_subjekt() As String
            Get
                Return ResourceManager.GetString("Nový_subjekt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nulujem_0() As String
            Get
                Return ResourceManager.GetString("Nulujem_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nulujem_minuloročný_obrat() As String
            Get
                Return ResourceManager.GetString("Nulujem_minuloročný_obrat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nulujem_pohľadávky() As String
            Get
                Return ResourceManager.GetString("Nulujem_pohľadávky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nulujem_predminuloročný_obrat() As String
            Get
                Return ResourceManager.GetString("Nulujem_predminuloročný_obrat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nulujem_ročný_obrat() As String
            Get
                Return ResourceManager.GetString("Nulujem_ročný_obrat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Názov_by_nemal_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Názov_by_nemal_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Názov_musí_byť_zadaný() As String
            Get
                Return ResourceManager.GetString("Názov_musí_byť_zadaný", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Názov_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Názov_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nórska_koruna() As String
            Get
                Return ResourceManager.GetString("nórska_koruna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Obchodné_prípady() As String
            Get
                Return ResourceManager.GetString("Obchodné_prípady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Obchodník_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Obchodník_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Obrat_0() As String
            Get
                Return ResourceManager.GetString("Obrat_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Obrat_za_0_rok_1() As String
            Get
                Return ResourceManager.GetString("Obrat_za_0_rok_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Obrázky() As String
            Get
                Return ResourceManager.GetString("Obrázky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Obstarávacím_nákladom_môže_byť() As String
            Get
                Return ResourceManager.GetString("Obstarávacím_nákladom_môže_byť", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Odberateľ() As String
            Get
                Return ResourceManager.GetString("Odberateľ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Odborná_prehliadka() As String
            Get
                Return ResourceManager.GetString("Odborná_prehliadka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Odborná_skúška() As String
            Get
                Return ResourceManager.GetString("Odborná_skúška", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Oddelenie() As String
            Get
                Return ResourceManager.GetString("Oddelenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Odložené() As String
            Get
                Return ResourceManager.GetString("Odložené", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Odmietnuté() As String
            Get
                Return ResourceManager.GetString("Odmietnuté", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OdoslanyMailFakturant() As String
            Get
                Return ResourceManager.GetString("OdoslanyMailFakturant", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OdoslanyMailFakturantZalFakt() As String
            Get
                Return ResourceManager.GetString("OdoslanyMailFakturantZalFakt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OdoslanyMailGrafik() As String
            Get
                Return ResourceManager.GetString("OdoslanyMailGrafik", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OdoslanyMailVyrobca() As String
            Get
                Return ResourceManager.GetString("OdoslanyMailVyrobca", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OdoslanyMailVysielaSa() As String
            Get
                Return ResourceManager.GetString("OdoslanyMailVysielaSa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OdoslanyMailZmenaStavu() As String
            Get
                Return ResourceManager.GetString("OdoslanyMailZmenaStavu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OdoslanyStvrtrocnyPrehlad() As String
            Get
                Return ResourceManager.GetString("OdoslanyStvrtrocnyPrehlad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Odoslaná() As String
            Get
                Return ResourceManager.GetString("Odoslaná", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Opráv_práv_osoba() As String
            Get
                Return ResourceManager.GetString("Opráv_práv_osoba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Oprávnená_osoba() As String
            Get
                Return ResourceManager.GetString("Oprávnená_osoba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Organizácia_musí_byť_zadaná() As String
            Get
                Return ResourceManager.GetString("Organizácia_musí_byť_zadaná", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Organizácie() As String
            Get
                Return ResourceManager.GetString("Organizácie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Osoba0() As String
            Get
                Return ResourceManager.GetString("Osoba0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property osoby0() As String
            Get
                Return ResourceManager.GetString("osoby0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Osoby1() As String
            Get
                Return ResourceManager.GetString("Osoby1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ostatné() As String
            Get
                Return ResourceManager.GetString("Ostatné", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Parafa_zmluvy() As String
            Get
                Return ResourceManager.GetString("Parafa_zmluvy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Platnosť_do_musi_byt_väčšia_ak() As String
            Get
                Return ResourceManager.GetString("Platnosť_do_musi_byt_väčšia_ak", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Platnosť_do_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Platnosť_do_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Platnosť_od_musi_byt_menšia_ak() As String
            Get
                Return ResourceManager.GetString("Platnosť_od_musi_byt_menšia_ak", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Platnosť_od_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Platnosť_od_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plánovaná_aktivita_musí_byť_vy() As String
            Get
                Return ResourceManager.GetString("Plánovaná_aktivita_musí_byť_vy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pohľadávky_po_splatnosti() As String
            Get
                Return ResourceManager.GetString("Pohľadávky_po_splatnosti", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ponuka() As String
            Get
                Return ResourceManager.GetString("Ponuka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Popis_aktivity() As String
            Get
                Return ResourceManager.GetString("Popis_aktivity", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Popis_aktivity_by_mal_byť_vypl() As String
            Get
                Return ResourceManager.GetString("Popis_aktivity_by_mal_byť_vypl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Popis_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Popis_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Popis_zadania_by_nemal_byť_prá() As String
            Get
                Return ResourceManager.GetString("Popis_zadania_by_nemal_byť_prá", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Popis_úlohy() As String
            Get
                Return ResourceManager.GetString("Popis_úlohy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Porucha_odstránená() As String
            Get
                Return ResourceManager.GetString("Porucha_odstránená", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Povrchová_úprava() As String
            Get
                Return ResourceManager.GetString("Povrchová_úprava", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoznamkaEU() As String
            Get
                Return ResourceManager.GetString("PoznamkaEU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poznámky_Sortingu() As String
            Get
                Return ResourceManager.GetString("Poznámky_Sortingu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_anwachsung_versuedung() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_anwachsung_versuedung", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_auswerfer() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_auswerfer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_bublina() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_bublina", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_flislina() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_flislina", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_funkcia() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_funkcia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_gal_póry() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_gal_póry", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_krivé() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_krivé", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_krupica() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_krupica", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_mapy() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_mapy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_mech_chyba_rozmeru() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_mech_chyba_rozmeru", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_neobrúsený_diel() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_neobrúsený_diel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_nepredierované() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_nepredierované", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_oxidácia() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_oxidácia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_poškodenie() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_poškodenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_póry() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_póry", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_restgrat() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_restgrat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_verschmutz() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_verschmutz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_vlny_zábrusy() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_vlny_zábrusy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_zle_odstrihnuté() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_zle_odstrihnuté", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_chybných_kusov_s_chybou_špina() As String
            Get
                Return ResourceManager.GetString("Počet_chybných_kusov_s_chybou_špina", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PočetReklamovanýchKusov() As String
            Get
                Return ResourceManager.GetString("PočetReklamovanýchKusov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PočetVrátenýchDielov() As String
            Get
                Return ResourceManager.GetString("PočetVrátenýchDielov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property poľský_zlotý() As String
            Get
                Return ResourceManager.GetString("poľský_zlotý", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pošt_adresa_nesmie_byť_prázdna() As String
            Get
                Return ResourceManager.GetString("Pošt_adresa_nesmie_byť_prázdna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pošta() As String
            Get
                Return ResourceManager.GetString("Pošta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Požiadavka() As String
            Get
                Return ResourceManager.GetString("Požiadavka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pravdepodobne_nesprávne_percen() As String
            Get
                Return ResourceManager.GetString("Pravdepodobne_nesprávne_percen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pravidelná_prehliadka() As String
            Get
                Return ResourceManager.GetString("Pravidelná_prehliadka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prebieha() As String
            Get
                Return ResourceManager.GetString("Prebieha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prehliadka_Utz() As String
            Get
                Return ResourceManager.GetString("Prehliadka_Utz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prehliadka_Vtz() As String
            Get
                Return ResourceManager.GetString("Prehliadka_Vtz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prehliadka_vykonaná() As String
            Get
                Return ResourceManager.GetString("Prehliadka_vykonaná", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prevzatá() As String
            Get
                Return ResourceManager.GetString("Prevzatá", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prevádzky() As String
            Get
                Return ResourceManager.GetString("Prevádzky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priezvisko_nesmie_byť_prázdne() As String
            Get
                Return ResourceManager.GetString("Priezvisko_nesmie_byť_prázdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priradený_nesmie_byť_prázdne() As String
            Get
                Return ResourceManager.GetString("Priradený_nesmie_byť_prázdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_DataSpolfunEcoSun_DokoncenaUloha0() As String
            Get
                Return ResourceManager.GetString("Pro_DataSpolfunEcoSun_DokoncenaUloha0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_DataSpolfunEcoSun_NieJeDefinovanyEMailPrePouzivatela0() As String
            Get
                Return ResourceManager.GetString("Pro_DataSpolfunEcoSun_NieJeDefinovanyEMailPrePouzivatela0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_DataSpolfunEcoSun_NovaUloha01() As String
            Get
                Return ResourceManager.GetString("Pro_DataSpolfunEcoSun_NovaUloha01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_DataSpolfunEcoSun_V0BolVymazanyStlpec1() As String
            Get
                Return ResourceManager.GetString("Pro_DataSpolfunEcoSun_V0BolVymazanyStlpec1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_DataSpolfunEcoSun_V0BolVymazanyStlpec1Podmienka2() As String
            Get
                Return ResourceManager.GetString("Pro_DataSpolfunEcoSun_V0BolVymazanyStlpec1Podmienka2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_DataSpolfunEcoSun_ZmenaUlohy01() As String
            Get
                Return ResourceManager.GetString("Pro_DataSpolfunEcoSun_ZmenaUlohy01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_ImportCiselnikovPravnik_ChybaPriImportXMLSubor0() As String
            Get
                Return ResourceManager.GetString("Pro_ImportCiselnikovPravnik_ChybaPriImportXMLSubor0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tBankovyUcetValidator_BankovyUcetNesmieBytPrazdny() As String
            Get
                Return ResourceManager.GetString("Pro_tBankovyUcetValidator_BankovyUcetNesmieBytPrazdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tBankovyUcetValidator_BankovyUstavByMalBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tBankovyUcetValidator_BankovyUstavByMalBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tBankovyUcetValidator_DuplicitneCisloBankovehoUctu() As String
            Get
                Return ResourceManager.GetString("Pro_tBankovyUcetValidator_DuplicitneCisloBankovehoUctu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tBankovyUcetValidator_DuplicitnyIBAN() As String
            Get
                Return ResourceManager.GetString("Pro_tBankovyUcetValidator_DuplicitnyIBAN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tBankovyUcetValidator_IBANJeNespravny() As String
            Get
                Return ResourceManager.GetString("Pro_tBankovyUcetValidator_IBANJeNespravny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tBankovyUcetValidator_IBANNepatriBanke0() As String
            Get
                Return ResourceManager.GetString("Pro_tBankovyUcetValidator_IBANNepatriBanke0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tBankovyUcetValidator_IBANNesmieBytPrazdny() As String
            Get
                Return ResourceManager.GetString("Pro_tBankovyUcetValidator_IBANNesmieBytPrazdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tBankovyUcetValidator_KodBankovehoUstavuByMalBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tBankovyUcetValidator_KodBankovehoUstavuByMalBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tBankovyUcetValidator_NespravneCisloUctu() As String
            Get
                Return ResourceManager.GetString("Pro_tBankovyUcetValidator_NespravneCisloUctu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tBankovyUcetValidator_PozorIBANJePouzityVHlavnomUcteOrganizacie() As String
            Get
                Return ResourceManager.GetString("Pro_tBankovyUcetValidator_PozorIBANJePouzityVHlavnomUcteOrganizacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tBankovyUcetValidator_PozorIBANJePouzityVHlavnomUcteOrganizacie0Hlavny() As String
            Get
                Return ResourceManager.GetString("Pro_tBankovyUcetValidator_PozorIBANJePouzityVHlavnomUcteOrganizacie0Hlavny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tBankovyUcetValidator_SWIFTKodByMalBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tBankovyUcetValidator_SWIFTKodByMalBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tCisHomeBankValidator_DuplicitneIDHB() As String
            Get
                Return ResourceManager.GetString("Pro_tCisHomeBankValidator_DuplicitneIDHB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tCisHomeBankValidator_IdHomebankinguByMaloBytZadane() As String
            Get
                Return ResourceManager.GetString("Pro_tCisHomeBankValidator_IdHomebankinguByMaloBytZadane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tCisHomeBankValidator_KodBankyByMalBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tCisHomeBankValidator_KodBankyByMalBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tCisHomeBankValidator_KoncoveCisloMusiBytVacsieAkoZaciatocne() As String
            Get
                Return ResourceManager.GetString("Pro_tCisHomeBankValidator_KoncoveCisloMusiBytVacsieAkoZaciatocne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tCisHomeBankValidator_TypHBMaBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tCisHomeBankValidator_TypHBMaBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tCisHomeBankValidator_TypTlaceMaBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tCisHomeBankValidator_TypTlaceMaBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tCisHomeBankValidator_ZacCisSubCisloMusiBytMensieAkoKoncove() As String
            Get
                Return ResourceManager.GetString("Pro_tCisHomeBankValidator_ZacCisSubCisloMusiBytMensieAkoKoncove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tDennyPlanPolValidator_PlanovanyCasNesmieBytPrazdny() As String
            Get
                Return ResourceManager.GetString("Pro_tDennyPlanPolValidator_PlanovanyCasNesmieBytPrazdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tDennyPlanPolValidator_PlanovanyCasNesmieBytVacsiAko24Hodin() As String
            Get
                Return ResourceManager.GetString("Pro_tDennyPlanPolValidator_PlanovanyCasNesmieBytVacsiAko24Hodin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tDennyPlanPolValidator_PodkategoriaNesmieBytPrazdna() As String
            Get
                Return ResourceManager.GetString("Pro_tDennyPlanPolValidator_PodkategoriaNesmieBytPrazdna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tDennyPlanPolValidator_PracovniciNesmuBytPrazdny() As String
            Get
                Return ResourceManager.GetString("Pro_tDennyPlanPolValidator_PracovniciNesmuBytPrazdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tDennyPlanPolValidator_ZariadenieNesmieBytPrazdne() As String
            Get
                Return ResourceManager.GetString("Pro_tDennyPlanPolValidator_ZariadenieNesmieBytPrazdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tDennyPlanPolZariadenieValidator_HSNesmieBytPrazdne() As String
            Get
                Return ResourceManager.GetString("Pro_tDennyPlanPolZariadenieValidator_HSNesmieBytPrazdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tDennyPlanPolZariadenieValidator_NazovNesmieBytPrazdny() As String
            Get
                Return ResourceManager.GetString("Pro_tDennyPlanPolZariadenieValidator_NazovNesmieBytPrazdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tDennyPlanValidator_DatumNesmieBytPrazdny() As String
            Get
                Return ResourceManager.GetString("Pro_tDennyPlanValidator_DatumNesmieBytPrazdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tDennyPlanValidator_HospodarskeStrediskoNesmieBytPrazdne() As String
            Get
                Return ResourceManager.GetString("Pro_tDennyPlanValidator_HospodarskeStrediskoNesmieBytPrazdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tDruhSkolenieValidator_MusiBytZadanaPlatnostPreNeobmedzenuPlatnostZadajte0() As String
            Get
                Return ResourceManager.GetString("Pro_tDruhSkolenieValidator_MusiBytZadanaPlatnostPreNeobmedzenuPlatnostZadajte0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tDruhSkolenieValidator_NazovMusiBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tDruhSkolenieValidator_NazovMusiBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tKategoriaOsvedcenieValidator_KategoriaOsvedceniaSTymtoNazvomUzExistuje() As String
            Get
                Return ResourceManager.GetString("Pro_tKategoriaOsvedcenieValidator_KategoriaOsvedceniaSTymtoNazvomUzExistuje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tOoppPracovnyProstriedokValidator_OOPPMusiBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tOoppPracovnyProstriedokValidator_OOPPMusiBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tOoppPracovnyProstriedokValidator_PracovnikMusiBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tOoppPracovnyProstriedokValidator_PracovnikMusiBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tOoppPracovnyProstriedokValidator_PreDanuPolozkuExistujeInternyVydaj() As String
            Get
                Return ResourceManager.GetString("Pro_tOoppPracovnyProstriedokValidator_PreDanuPolozkuExistujeInternyVydaj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPostaValidator_DuplicitaVZnacke() As String
            Get
                Return ResourceManager.GetString("Pro_tPostaValidator_DuplicitaVZnacke", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPostaValidator_TypPosty() As String
            Get
                Return ResourceManager.GetString("Pro_tPostaValidator_TypPosty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPracaTriedaValidator_IDTriedyMusiBytZadane() As String
            Get
                Return ResourceManager.GetString("Pro_tPracaTriedaValidator_IDTriedyMusiBytZadane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPracaTriedaValidator_PopisMusiBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tPracaTriedaValidator_PopisMusiBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPracaTriedaValidator_SazdbaMusiBytStanovena() As String
            Get
                Return ResourceManager.GetString("Pro_tPracaTriedaValidator_SazdbaMusiBytStanovena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPravnikTable_AkChcetePocitatCasovyUsekMusiBytZadanaDlzkaCasoveho() As String
            Get
                Return ResourceManager.GetString("Pro_tPravnikTable_AkChcetePocitatCasovyUsekMusiBytZadanaDlzkaCasoveho", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPravnikTable_HodnotaNesmieBytNula() As String
            Get
                Return ResourceManager.GetString("Pro_tPravnikTable_HodnotaNesmieBytNula", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPravnikTable_MiestoNesmieBytPrazdne() As String
            Get
                Return ResourceManager.GetString("Pro_tPravnikTable_MiestoNesmieBytPrazdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPravnikTable_PocetMinutNesmieBytVasciAko59() As String
            Get
                Return ResourceManager.GetString("Pro_tPravnikTable_PocetMinutNesmieBytVasciAko59", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPravnikTable_PoplatokNesmieBytPrazdny() As String
            Get
                Return ResourceManager.GetString("Pro_tPravnikTable_PoplatokNesmieBytPrazdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPravnikTable_TarifnaHodnotaByNamalBytNula() As String
            Get
                Return ResourceManager.GetString("Pro_tPravnikTable_TarifnaHodnotaByNamalBytNula", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPravnikTable_UkonByMalBytVybrany() As String
            Get
                Return ResourceManager.GetString("Pro_tPravnikTable_UkonByMalBytVybrany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPravnikTable_UkonNesmieBytPrazdny() As String
            Get
                Return ResourceManager.GetString("Pro_tPravnikTable_UkonNesmieBytPrazdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPravnikTable_VozidloNesmieBytPrazdne() As String
            Get
                Return ResourceManager.GetString("Pro_tPravnikTable_VozidloNesmieBytPrazdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPravnikTable_VycislVeciVyjadrenieNesmieBytPrazdne() As String
            Get
                Return ResourceManager.GetString("Pro_tPravnikTable_VycislVeciVyjadrenieNesmieBytPrazdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPravnikTable_VyslednyPomerBudeNula() As String
            Get
                Return ResourceManager.GetString("Pro_tPravnikTable_VyslednyPomerBudeNula", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPravnikTable_VyslednyPomerJeZHodnotCitatelaAManovatela() As String
            Get
                Return ResourceManager.GetString("Pro_tPravnikTable_VyslednyPomerJeZHodnotCitatelaAManovatela", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPredpisPripadValidator_KodSablonyMusiBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tPredpisPripadValidator_KodSablonyMusiBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPredpisPripadValidator_SablonaPripaduSTymtoKodomUzExistuje() As String
            Get
                Return ResourceManager.GetString("Pro_tPredpisPripadValidator_SablonaPripaduSTymtoKodomUzExistuje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPredpisUlohaValidator_CisloPoradieMusiBytZadane() As String
            Get
                Return ResourceManager.GetString("Pro_tPredpisUlohaValidator_CisloPoradieMusiBytZadane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPredpisUlohaValidator_SablonaUlohySTymtoCislomUzExistuje() As String
            Get
                Return ResourceManager.GetString("Pro_tPredpisUlohaValidator_SablonaUlohySTymtoCislomUzExistuje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPrikazHlavickaValidator_CisloPrikazuHMMusiBytZadane() As String
            Get
                Return ResourceManager.GetString("Pro_tPrikazHlavickaValidator_CisloPrikazuHMMusiBytZadane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPrikazHlavickaValidator_DuplicitneCisloPrikazuHB() As String
            Get
                Return ResourceManager.GetString("Pro_tPrikazHlavickaValidator_DuplicitneCisloPrikazuHB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPrikazHlavickaValidator_IBANMusiBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tPrikazHlavickaValidator_IBANMusiBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPrikazHlavickaValidator_UcetJeOznacenyAkoNeplatny() As String
            Get
                Return ResourceManager.GetString("Pro_tPrikazHlavickaValidator_UcetJeOznacenyAkoNeplatny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPrikazHlavickaValidator_UcetJeUzNeplatny() As String
            Get
                Return ResourceManager.GetString("Pro_tPrikazHlavickaValidator_UcetJeUzNeplatny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPrikazPolozkaValidator_CiastkaMusiBytVacsiaAko0() As String
            Get
                Return ResourceManager.GetString("Pro_tPrikazPolozkaValidator_CiastkaMusiBytVacsiaAko0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPrikazPolozkaValidator_KonstantnySymbolMusiBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tPrikazPolozkaValidator_KonstantnySymbolMusiBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPrikazPolozkaValidator_VariabilnySymbolMusiBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tPrikazPolozkaValidator_VariabilnySymbolMusiBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPripad_DokoncenieAVyfakturovanieZakazky() As String
            Get
                Return ResourceManager.GetString("Pro_tPripad_DokoncenieAVyfakturovanieZakazky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPripad_DokoncenieZakazky() As String
            Get
                Return ResourceManager.GetString("Pro_tPripad_DokoncenieZakazky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPripad_Nadpripad() As String
            Get
                Return ResourceManager.GetString("Pro_tPripad_Nadpripad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPripad_OdoslatEmailODokonceniAVyfakturovaniZakazky() As String
            Get
                Return ResourceManager.GetString("Pro_tPripad_OdoslatEmailODokonceniAVyfakturovaniZakazky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPripad_OdoslatEmailODokonceniZakazky() As String
            Get
                Return ResourceManager.GetString("Pro_tPripad_OdoslatEmailODokonceniZakazky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPripad_OdoslatEmailOVytvoreniZakazky() As String
            Get
                Return ResourceManager.GetString("Pro_tPripad_OdoslatEmailOVytvoreniZakazky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPripad_Podpripad() As String
            Get
                Return ResourceManager.GetString("Pro_tPripad_Podpripad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPripad_VyskytolSaErrorPriCitaniCastiSuboruPomockaRegistraturnehoDennikaCsv0() As String
            Get
                Return ResourceManager.GetString("Pro_tPripad_VyskytolSaErrorPriCitaniCastiSuboruPomockaRegistraturnehoDennikaCsv0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPripad_VytvorenieZakazky() As String
            Get
                Return ResourceManager.GetString("Pro_tPripad_VytvorenieZakazky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPripad_ZastupcaPreAdresar() As String
            Get
                Return ResourceManager.GetString("Pro_tPripad_ZastupcaPreAdresar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tRozvozValidator_DatumRozvozuNesmieBytPrazdny() As String
            Get
                Return ResourceManager.GetString("Pro_tRozvozValidator_DatumRozvozuNesmieBytPrazdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tRozvozValidator_RozvozMusiBytPrideleneVozidlo() As String
            Get
                Return ResourceManager.GetString("Pro_tRozvozValidator_RozvozMusiBytPrideleneVozidlo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tTypAktivityValidator_DuplicitnyTypAktivity() As String
            Get
                Return ResourceManager.GetString("Pro_tTypAktivityValidator_DuplicitnyTypAktivity", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tTypOsvedcenieValidator_TypOsvedceniaSTymtoNazvomUzExistuje() As String
            Get
                Return ResourceManager.GetString("Pro_tTypOsvedcenieValidator_TypOsvedceniaSTymtoNazvomUzExistuje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tUloha_EMailODokoncenejUloheNebolOdoslany0() As String
            Get
                Return ResourceManager.GetString("Pro_tUloha_EMailODokoncenejUloheNebolOdoslany0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tUloha_EMailONovejUloheNebolOdoslany0() As String
            Get
                Return ResourceManager.GetString("Pro_tUloha_EMailONovejUloheNebolOdoslany0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tUloha_ErrorPriOdosielaniMailu0() As String
            Get
                Return ResourceManager.GetString("Pro_tUloha_ErrorPriOdosielaniMailu0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tUlohaValidator_AktivitaMusiBytZadana() As String
            Get
                Return ResourceManager.GetString("Pro_tUlohaValidator_AktivitaMusiBytZadana", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tUlohaValidator_OrganizaciaMusiBytVyplnena() As String
            Get
                Return ResourceManager.GetString("Pro_tUlohaValidator_OrganizaciaMusiBytVyplnena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tUlohaValidator_TerminMusiBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tUlohaValidator_TerminMusiBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tUlohaValidator_ZodpovednyMusiBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tUlohaValidator_ZodpovednyMusiBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfs_DokladC01Ciastka2OID3() As String
            Get
                Return ResourceManager.GetString("Pro_tWfs_DokladC01Ciastka2OID3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfs_KoniecKroku() As String
            Get
                Return ResourceManager.GetString("Pro_tWfs_KoniecKroku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfs_KrokC0() As String
            Get
                Return ResourceManager.GetString("Pro_tWfs_KrokC0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfs_Schvalovatel0() As String
            Get
                Return ResourceManager.GetString("Pro_tWfs_Schvalovatel0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfs_Start0() As String
            Get
                Return ResourceManager.GetString("Pro_tWfs_Start0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefinicia_0NemaEMail() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefinicia_0NemaEMail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefinicia_0Z1NemaEMail() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefinicia_0Z1NemaEMail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefinicia_NaKroku01NemajuNiektoriSchvalovateliaZadaneEMailove() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefinicia_NaKroku01NemajuNiektoriSchvalovateliaZadaneEMailove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefinicia_NaKroku01NieSuZadaniSchvalovatelia() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefinicia_NaKroku01NieSuZadaniSchvalovatelia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefinicia_NeexistujuciKrok0VKroku12() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefinicia_NeexistujuciKrok0VKroku12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefinicia_NotifikaciaSchvaleniaChybaEmail() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefinicia_NotifikaciaSchvaleniaChybaEmail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefinicia_NotifikaciaZamietnutiaChybaEmail() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefinicia_NotifikaciaZamietnutiaChybaEmail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefinicia_SchvalovaciProcesJeChybneDefinovanyNikdyNeskonciSchvalenim() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefinicia_SchvalovaciProcesJeChybneDefinovanyNikdyNeskonciSchvalenim", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefinicia_SchvalovaciProcesJeChybneDefinovanyNikdyNeskonciZamietnutim() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefinicia_SchvalovaciProcesJeChybneDefinovanyNikdyNeskonciZamietnutim", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefiniciaKrokValidator_DuplicitneCisloKrokuVTejtoDefinicii() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefiniciaKrokValidator_DuplicitneCisloKrokuVTejtoDefinicii", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefiniciaKrokValidator_KrokNesmieBytPrazdny() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefiniciaKrokValidator_KrokNesmieBytPrazdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefiniciaKrokValidator_KrokPoSchvaleniMensiMozneZacyklenie() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefiniciaKrokValidator_KrokPoSchvaleniMensiMozneZacyklenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefiniciaKrokValidator_KrokPoSchvaleniNeexistuje() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefiniciaKrokValidator_KrokPoSchvaleniNeexistuje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefiniciaKrokValidator_KrokPoSchvaleniNesmieUkazovatSamNaSeba() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefiniciaKrokValidator_KrokPoSchvaleniNesmieUkazovatSamNaSeba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefiniciaKrokValidator_KrokPoZamietnutiMensiMozneZacyklenie() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefiniciaKrokValidator_KrokPoZamietnutiMensiMozneZacyklenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefiniciaKrokValidator_KrokPoZamietnutiNeexistuje() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefiniciaKrokValidator_KrokPoZamietnutiNeexistuje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefiniciaKrokValidator_KrokPoZamietnutiNesmieUkazovatSamNaSeba() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefiniciaKrokValidator_KrokPoZamietnutiNesmieUkazovatSamNaSeba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsDefiniciaKrokValidator_ZadajtePocetDniNaAutomatickeUkoncenie() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsDefiniciaKrokValidator_ZadajtePocetDniNaAutomatickeUkoncenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsKrok_01Automat() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsKrok_01Automat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsKrok_01NotifikaciaOKonecnomStaveKroku23Na() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsKrok_01NotifikaciaOKonecnomStaveKroku23Na", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsKrok_KONIECKROKUC0() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsKrok_KONIECKROKUC0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsKrok_Nereagoval() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsKrok_Nereagoval", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsKrok_OpakovanaVyzvaNaSchvalenie0() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsKrok_OpakovanaVyzvaNaSchvalenie0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsKrok_PocetOsobNaSchvalenie01() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsKrok_PocetOsobNaSchvalenie01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsKrok_UkoncenyAutomatom() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsKrok_UkoncenyAutomatom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsKrok_UlozenyZaznamDoTabulkyTWfsUkon01() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsKrok_UlozenyZaznamDoTabulkyTWfsUkon01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsKrok_VyzvaNaSchvalenie0() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsKrok_VyzvaNaSchvalenie0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsKrok_Ziadatel() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsKrok_Ziadatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsSablonyMailov_SablonyPre0() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsSablonyMailov_SablonyPre0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsUkon_01AutomatickyVybavenaZiadostNaSchvalenieKrok2Na() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsUkon_01AutomatickyVybavenaZiadostNaSchvalenieKrok2Na", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsUkon_01OpakovanaZiadostNaSchvalenieKrokuNaEmail2() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsUkon_01OpakovanaZiadostNaSchvalenieKrokuNaEmail2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsUkon_01ZiadostNaSchvalenieDodavatelaNaEmail23() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsUkon_01ZiadostNaSchvalenieDodavatelaNaEmail23", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsUkon_01ZiadostNaSchvalenieKrokuNaEmail23() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsUkon_01ZiadostNaSchvalenieKrokuNaEmail23", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsUkon_OdoslanyEMail01() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsUkon_OdoslanyEMail01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsUkonValidator_KomentarMusiBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsUkonValidator_KomentarMusiBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsValidator_DuplicitneCisloDokladuPreRovnakehoDodavatela() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsValidator_DuplicitneCisloDokladuPreRovnakehoDodavatela", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsValidator_NazovSchvalovaciehoPripaduNesmieBytPrazdny() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsValidator_NazovSchvalovaciehoPripaduNesmieBytPrazdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsValidator_SchvalujucaOrganizaciaMusiBytVybrana() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsValidator_SchvalujucaOrganizaciaMusiBytVybrana", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsValidator_SumaMusiBytZadana() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsValidator_SumaMusiBytZadana", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsValidator_TypMusiBytVybrany() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsValidator_TypMusiBytVybrany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tWfsValidator_VyberteDefiniciuSchvalovania() As String
            Get
                Return ResourceManager.GetString("Pro_tWfsValidator_VyberteDefiniciuSchvalovania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZariadenieValidator_DuplicitneVyrobneCislo() As String
            Get
                Return ResourceManager.GetString("Pro_tZariadenieValidator_DuplicitneVyrobneCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZariadenieValidator_PopisZariadeniaMozeObsahovatMaximalne255Znakov() As String
            Get
                Return ResourceManager.GetString("Pro_tZariadenieValidator_PopisZariadeniaMozeObsahovatMaximalne255Znakov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZariadenieValidator_PreVyradenieZaradeniaJeNutneDokoncitVsetkyPrehliadky() As String
            Get
                Return ResourceManager.GetString("Pro_tZariadenieValidator_PreVyradenieZaradeniaJeNutneDokoncitVsetkyPrehliadky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZariadenieValidator_ZariadenieNieJeMozneVymazatMaPlanUdrzby() As String
            Get
                Return ResourceManager.GetString("Pro_tZariadenieValidator_ZariadenieNieJeMozneVymazatMaPlanUdrzby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZariadenieValidator_ZariadenieNieJeMozneVymazatMaPoruchy() As String
            Get
                Return ResourceManager.GetString("Pro_tZariadenieValidator_ZariadenieNieJeMozneVymazatMaPoruchy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZariadenieValidator_ZariadenieNieJeMozneVymazatMaPrehliadky() As String
            Get
                Return ResourceManager.GetString("Pro_tZariadenieValidator_ZariadenieNieJeMozneVymazatMaPrehliadky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZiadankaValidator_KedNieJeVyplnenaDefiniciaSchemaSchvalovaniaNaTypeZiadanky() As String
            Get
                Return ResourceManager.GetString("Pro_tZiadankaValidator_KedNieJeVyplnenaDefiniciaSchemaSchvalovaniaNaTypeZiadanky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZiadankaValidator_KedNieJeVyplnenyTypZiadankyNebudeMozneSpustitSchvalovanie() As String
            Get
                Return ResourceManager.GetString("Pro_tZiadankaValidator_KedNieJeVyplnenyTypZiadankyNebudeMozneSpustitSchvalovanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZiadankaValidator_KedZiadankaNemaNaDefiniciiSchemeSchvalovaniaVyplnenyTypPozor() As String
            Get
                Return ResourceManager.GetString("Pro_tZiadankaValidator_KedZiadankaNemaNaDefiniciiSchemeSchvalovaniaVyplnenyTypPozor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZiadankaValidator_KedZvolenaDefiniciaSchemaSchvalovaniaNaTypeZiadankyNemaZiadne() As String
            Get
                Return ResourceManager.GetString("Pro_tZiadankaValidator_KedZvolenaDefiniciaSchemaSchvalovaniaNaTypeZiadankyNemaZiadne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBase_Navrh01() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBase_Navrh01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_CasOdozvyMusiBytVyplneny() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_CasOdozvyMusiBytVyplneny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_CasOpravyMusiBytVyplneny() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_CasOpravyMusiBytVyplneny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_DobaSplatnostiNesmieBytPrazdna() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_DobaSplatnostiNesmieBytPrazdna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_DodavatelMusiBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_DodavatelMusiBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_DodavatelNesmieBytTypuNezdanitelnaOsobaObcanAZarovenMat() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_DodavatelNesmieBytTypuNezdanitelnaOsobaObcanAZarovenMat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_NadradenaZmluvaMusiMatPriznakZlucitSoZmluvami() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_NadradenaZmluvaMusiMatPriznakZlucitSoZmluvami", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_NadradenaZmluvaNemozeBytZlucenaSInouZmluvou() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_NadradenaZmluvaNemozeBytZlucenaSInouZmluvou", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_OdberatelMusiBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_OdberatelMusiBytZadany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_OdberatelNesmieBytTypuNezdanitelnaOsobaObcanAZarovenMat() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_OdberatelNesmieBytTypuNezdanitelnaOsobaObcanAZarovenMat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_OrganizaciaJeNeplatna() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_OrganizaciaJeNeplatna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_OrganizaciaJeUzNeplatna() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_OrganizaciaJeUzNeplatna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_TypDokladuNesmieBytPrazdny() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_TypDokladuNesmieBytPrazdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_ZastupenyMusiBytVyplneny() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_ZastupenyMusiBytVyplneny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_ZlucenaZmluvaNemozeBytNadradenaZmluva() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_ZlucenaZmluvaNemozeBytNadradenaZmluva", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tZmluvaBaseValidator_ZodpovednaOsobaMusiBytVyplnena() As String
            Get
                Return ResourceManager.GetString("Pro_tZmluvaBaseValidator_ZodpovednaOsobaMusiBytVyplnena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_UlohaSablonaHelper_0C12() As String
            Get
                Return ResourceManager.GetString("Pro_UlohaSablonaHelper_0C12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_UlohaSablonaHelper_Ano0Alebo1() As String
            Get
                Return ResourceManager.GetString("Pro_UlohaSablonaHelper_Ano0Alebo1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_UlohaSablonaHelper_C01() As String
            Get
                Return ResourceManager.GetString("Pro_UlohaSablonaHelper_C01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_UlohaSablonaHelper_VytvoritUlohu() As String
            Get
                Return ResourceManager.GetString("Pro_UlohaSablonaHelper_VytvoritUlohu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_UlohaSablonaHelper_VytvoritUlohuC01() As String
            Get
                Return ResourceManager.GetString("Pro_UlohaSablonaHelper_VytvoritUlohuC01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Programátorské_projekty() As String
            Get
                Return ResourceManager.GetString("Programátorské_projekty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Projekty() As String
            Get
                Return ResourceManager.GetString("Projekty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Property_0_neexistuje() As String
            Get
                Return ResourceManager.GetString("Property_0_neexistuje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prázdne_evidencne_čislo() As String
            Get
                Return ResourceManager.GetString("Prázdne_evidencne_čislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prázdne_obdobie() As String
            Get
                Return ResourceManager.GetString("Prázdne_obdobie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prílohy() As String
            Get
                Return ResourceManager.GetString("Prílohy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Revízny_technik() As String
            Get
                Return ResourceManager.GetString("Revízny_technik", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rok_dátumu_začiatku_aj_ukončen() As String
            Get
                Return ResourceManager.GetString("Rok_dátumu_začiatku_aj_ukončen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rok_nenadväzuje_na_predošlý_ro() As String
            Get
                Return ResourceManager.GetString("Rok_nenadväzuje_na_predošlý_ro", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RokyProperty_musí_byť_priraden() As String
            Get
                Return ResourceManager.GetString("RokyProperty_musí_byť_priraden", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozmer() As String
            Get
                Return ResourceManager.GetString("Rozmer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozpracovaná() As String
            Get
                Return ResourceManager.GetString("Rozpracovaná", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozvod() As String
            Get
                Return ResourceManager.GetString("Rozvod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ruský_rubeľ() As String
            Get
                Return ResourceManager.GetString("ruský_rubeľ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Schválená() As String
            Get
                Return ResourceManager.GetString("Schválená", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Schôdzka() As String
            Get
                Return ResourceManager.GetString("Schôdzka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Servisné_prípady() As String
            Get
                Return ResourceManager.GetString("Servisné_prípady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property singapurský_dolár() As String
            Get
                Return ResourceManager.GetString("singapurský_dolár", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Sklad_nesmie_byt_prázdny() As String
            Get
                Return ResourceManager.GetString("Sklad_nesmie_byt_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skonto() As String
            Get
                Return ResourceManager.GetString("Skonto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skrátený_názov_nesmie_byť_práz() As String
            Get
                Return ResourceManager.GetString("Skrátený_názov_nesmie_byť_práz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skype() As String
            Get
                Return ResourceManager.GetString("Skype", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skúšku_zabezpečuje_musí_byť_za() As String
            Get
                Return ResourceManager.GetString("Skúšku_zabezpečuje_musí_byť_za", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Spis() As String
            Get
                Return ResourceManager.GetString("Spis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Spisy() As String
            Get
                Return ResourceManager.GetString("Spisy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Splatnosť_faktúr() As String
            Get
                Return ResourceManager.GetString("Splatnosť_faktúr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Správy() As String
            Get
                Return ResourceManager.GetString("Správy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Subjekt() As String
            Get
                Return ResourceManager.GetString("Subjekt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property subjektu() As String
            Get
                Return ResourceManager.GetString("subjektu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property subjektu0() As String
            Get
                Return ResourceManager.GetString("subjektu0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Subjekty() As String
            Get
                Return ResourceManager.GetString("Subjekty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Suma_cien_reklamácie() As String
            Get
                Return ResourceManager.GetString("Suma_cien_reklamácie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SW_obchodné_prípady() As String
            Get
                Return ResourceManager.GetString("SW_obchodné_prípady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Syntetický_účet() As String
            Get
                Return ResourceManager.GetString("Syntetický_účet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Syntetický_účet_musí_byť_vypln() As String
            Get
                Return ResourceManager.GetString("Syntetický_účet_musí_byť_vypln", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Syntetický_účet_OK() As String
            Get
                Return ResourceManager.GetString("Syntetický_účet_OK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Telefonát() As String
            Get
                Return ResourceManager.GetString("Telefonát", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Telefón() As String
            Get
                Return ResourceManager.GetString("Telefón", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Telefón_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Telefón_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tento_používateľ_je_už_prirade() As String
            Get
                Return ResourceManager.GetString("Tento_používateľ_je_už_prirade", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tento_stav_pošty_nie_je_možné_() As String
            Get
                Return ResourceManager.GetString("Tento_stav_pošty_nie_je_možné_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tento_typ_pošty_nie_je_možné_z() As String
            Get
                Return ResourceManager.GetString("Tento_typ_pošty_nie_je_možné_z", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Termín_by_nemal_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Termín_by_nemal_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property thajský_baht() As String
            Get
                Return ResourceManager.GetString("thajský_baht", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tKarta_musí_byť_priradená_k_tK() As String
            Get
                Return ResourceManager.GetString("tKarta_musí_byť_priradená_k_tK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tlaková_skúška() As String
            Get
                Return ResourceManager.GetString("Tlaková_skúška", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TopKlient() As String
            Get
                Return ResourceManager.GetString("TopKlient", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property turecká_líra() As String
            Get
                Return ResourceManager.GetString("turecká_líra", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Typ_dokladu_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Typ_dokladu_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Typ_klienta() As String
            Get
                Return ResourceManager.GetString("Typ_klienta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Typ_subjektu() As String
            Get
                Return ResourceManager.GetString("Typ_subjektu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypReklamácie() As String
            Get
                Return ResourceManager.GetString("TypReklamácie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Týmto_dátumom_už_končí_iný_účt() As String
            Get
                Return ResourceManager.GetString("Týmto_dátumom_už_končí_iný_účt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Týmto_dátumom_už_začína_iný_úč() As String
            Get
                Return ResourceManager.GetString("Týmto_dátumom_už_začína_iný_úč", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ulica_by_mala_byť_vyplnená() As String
            Get
                Return ResourceManager.GetString("Ulica_by_mala_byť_vyplnená", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ViacnasobnaFakturacia() As String
            Get
                Return ResourceManager.GetString("ViacnasobnaFakturacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vnútorná_prehliadka() As String
            Get
                Return ResourceManager.GetString("Vnútorná_prehliadka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vonkajšia_prehliadka() As String
            Get
                Return ResourceManager.GetString("Vonkajšia_prehliadka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyradené_z_prevádzky() As String
            Get
                Return ResourceManager.GetString("Vyradené_z_prevádzky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyska_uspory() As String
            Get
                Return ResourceManager.GetString("Vyska_uspory", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Väzba() As String
            Get
                Return ResourceManager.GetString("Väzba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Víťaz_výber_konania() As String
            Get
                Return ResourceManager.GetString("Víťaz_výber_konania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výberové_konanie() As String
            Get
                Return ResourceManager.GetString("Výberové_konanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výpovedná_lehota() As String
            Get
                Return ResourceManager.GetString("Výpovedná_lehota", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Web_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Web_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Xerox() As String
            Get
                Return ResourceManager.GetString("Xerox", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Z_r1_môže_byť_prázdne() As String
            Get
                Return ResourceManager.GetString("Z_r1_môže_byť_prázdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadanie_by_malo_byť_definované() As String
            Get
                Return ResourceManager.GetString("Zadanie_by_malo_byť_definované", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ZadrzaniePlatby() As String
            Get
                Return ResourceManager.GetString("ZadrzaniePlatby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ZadrzaniePlatbyDatum() As String
            Get
                Return ResourceManager.GetString("ZadrzaniePlatbyDatum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ZadrzaniePlatbyZadal() As String
            Get
                Return ResourceManager.GetString("ZadrzaniePlatbyZadal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadávateľ_musí_byť_zadaný() As String
            Get
                Return ResourceManager.GetString("Zadávateľ_musí_byť_zadaný", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zaevidovaná() As String
            Get
                Return ResourceManager.GetString("Zaevidovaná", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zapisujem_zmeny_do_databázy() As String
            Get
                Return ResourceManager.GetString("Zapisujem_zmeny_do_databázy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zapisujem_zmeny_do_tProjekt() As String
            Get
                Return ResourceManager.GetString("Zapisujem_zmeny_do_tProjekt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zariadenia0() As String
            Get
                Return ResourceManager.GetString("Zariadenia0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zariadenie0() As String
            Get
                Return ResourceManager.GetString("Zariadenie0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zariadenie_musí_byť_vybrané() As String
            Get
                Return ResourceManager.GetString("Zariadenie_musí_byť_vybrané", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Začiatok_výber_konania() As String
            Get
                Return ResourceManager.GetString("Začiatok_výber_konania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Začiatok_zmluvy() As String
            Get
                Return ResourceManager.GetString("Začiatok_zmluvy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Začiatok_účtovného_roka() As String
            Get
                Return ResourceManager.GetString("Začiatok_účtovného_roka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Začiatok_účtovného_roka_musí_b() As String
            Get
                Return ResourceManager.GetString("Začiatok_účtovného_roka_musí_b", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Začiatok_účtovného_roka_OK() As String
            Get
                Return ResourceManager.GetString("Začiatok_účtovného_roka_OK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ZdrojKontaktu0() As String
            Get
                Return ResourceManager.GetString("ZdrojKontaktu0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ziadatel_nakupu() As String
            Get
                Return ResourceManager.GetString("Ziadatel_nakupu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zmazanie_v_DODOD() As String
            Get
                Return ResourceManager.GetString("Zmazanie_v_DODOD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zmluva() As String
            Get
                Return ResourceManager.GetString("Zmluva", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Znovu_predané_kusy() As String
            Get
                Return ResourceManager.GetString("Znovu_predané_kusy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zodpovedný_by_nemal_byť_prázdn() As String
            Get
                Return ResourceManager.GetString("Zodpovedný_by_nemal_byť_prázdn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Úloha_alebo_aktivita_musí_byť_() As String
            Get
                Return ResourceManager.GetString("Úloha_alebo_aktivita_musí_byť_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Úlohy() As String
            Get
                Return ResourceManager.GetString("Úlohy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Úprava() As String
            Get
                Return ResourceManager.GetString("Úprava", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Úradná_skúška() As String
            Get
                Return ResourceManager.GetString("Úradná_skúška", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Účtovný_rok() As String
            Get
                Return ResourceManager.GetString("Účtovný_rok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Účtovný_rok_musí_byť_vyplnený() As String
            Get
                Return ResourceManager.GetString("Účtovný_rok_musí_byť_vyplnený", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Účtovný_rok_môže_mať_maximálne() As String
            Get
                Return ResourceManager.GetString("Účtovný_rok_môže_mať_maximálne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Účtovný_rok_OK() As String
            Get
                Return ResourceManager.GetString("Účtovný_rok_OK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Účtovný_rok_s_týmto_označením_() As String
            Get
                Return ResourceManager.GetString("Účtovný_rok_s_týmto_označením_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Čaká() As String
            Get
                Return ResourceManager.GetString("Čaká", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Čas_Trasa() As String
            Get
                Return ResourceManager.GetString("Čas_Trasa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property česká_koruna() As String
            Get
                Return ResourceManager.GetString("česká_koruna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property čínsky_jüan() As String
            Get
                Return ResourceManager.GetString("čínsky_jüan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Číslo_dobropisu() As String
            Get
                Return ResourceManager.GetString("Číslo_dobropisu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Číslo_dokladu_musí_byť_zadané_() As String
            Get
                Return ResourceManager.GetString("Číslo_dokladu_musí_byť_zadané_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Číslo_dokladu_nesmie_byť_menši() As String
            Get
                Return ResourceManager.GetString("Číslo_dokladu_nesmie_byť_menši", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Číslo_farby() As String
            Get
                Return ResourceManager.GetString("Číslo_farby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Číslo_nesmie_byť_menšie_ako_1() As String
            Get
                Return ResourceManager.GetString("Číslo_nesmie_byť_menšie_ako_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Číslo_nesmie_byť_prázdne() As String
            Get
                Return ResourceManager.GetString("Číslo_nesmie_byť_prázdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Číslo_spisu() As String
            Get
                Return ResourceManager.GetString("Číslo_spisu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ďalšie_spracovanie() As String
            Get
                Return ResourceManager.GetString("Ďalšie_spracovanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Šablóna() As String
            Get
                Return ResourceManager.GetString("Šablóna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Školenie() As String
            Get
                Return ResourceManager.GetString("Školenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Školenie_vykonané() As String
            Get
                Return ResourceManager.GetString("Školenie_vykonané", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property švajčiarsky_frank() As String
            Get
                Return ResourceManager.GetString("švajčiarsky_frank", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Šírka_role() As String
            Get
                Return ResourceManager.GetString("Šírka_role", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
