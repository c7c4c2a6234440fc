Option Strict On
Option Explicit On


Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property Vlastné() As String
            Get
                Return ResourceManager.GetString("Vlastné", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vlastné_nastavenie_stlpcov_F2() As String
            Get
                Return ResourceManager.GetString("Vlastné_nastavenie_stlpcov_F2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vlastné_nastavenie_stĺpcov_F2() As String
            Get
                Return ResourceManager.GetString("Vlastné_nastavenie_stĺpcov_F2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vlastné_pohľady() As String
            Get
                Return ResourceManager.GetString("Vlastné_pohľady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vlastne0() As String
            Get
                Return ResourceManager.GetString("Vlastne0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vlastnik_zaznamu() As String
            Get
                Return ResourceManager.GetString("Vlastnik_zaznamu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vlastnosti_stĺpca() As String
            Get
                Return ResourceManager.GetString("Vlastnosti_stĺpca", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property vlastnú_zostavu() As String
            Get
                Return ResourceManager.GetString("vlastnú_zostavu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vlastny() As String
            Get
                Return ResourceManager.GetString("Vlastny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vlastný_názov() As String
            Get
                Return ResourceManager.GetString("Vlastný_názov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vložiť() As String
            Get
                Return ResourceManager.GetString("Vložiť", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Voľba_odstráni_zo_zoznamu_ozna() As String
            Get
                Return ResourceManager.GetString("Voľba_odstráni_zo_zoznamu_ozna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Voľba_umožní_hromadnú_zmenu_ni() As String
            Get
                Return ResourceManager.GetString("Voľba_umožní_hromadnú_zmenu_ni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Voľba_zobrazí_distribučné_zozn() As String
            Get
                Return ResourceManager.GetString("Voľba_zobrazí_distribučné_zozn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Voľba_zobrazí_zoznam__mailovýc() As String
            Get
                Return ResourceManager.GetString("Voľba_zobrazí_zoznam__mailovýc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Voľba_zobrazí_zoznam_mailových() As String
            Get
                Return ResourceManager.GetString("Voľba_zobrazí_zoznam_mailových", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Voľba_zrušená() As String
            Get
                Return ResourceManager.GetString("Voľba_zrušená", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Všetci_používatelia_majú_nasta() As String
            Get
                Return ResourceManager.GetString("Všetci_používatelia_majú_nasta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Všetci_používatelia_musia_pred() As String
            Get
                Return ResourceManager.GetString("Všetci_používatelia_musia_pred", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Všetky_hodnoty() As String
            Get
                Return ResourceManager.GetString("Všetky_hodnoty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Všetky_prílohy_boli_presunuté_() As String
            Get
                Return ResourceManager.GetString("Všetky_prílohy_boli_presunuté_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property všetky_stĺpce() As String
            Get
                Return ResourceManager.GetString("všetky_stĺpce", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Všetky_súbory() As String
            Get
                Return ResourceManager.GetString("Všetky_súbory", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Všetky_užívateľské_zmeny_rozlo() As String
            Get
                Return ResourceManager.GetString("Všetky_užívateľské_zmeny_rozlo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Všetky_zmeny_v_nastavení_prvko() As String
            Get
                Return ResourceManager.GetString("Všetky_zmeny_v_nastavení_prvko", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výber_0() As String
            Get
                Return ResourceManager.GetString("Výber_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výber_poli() As String
            Get
                Return ResourceManager.GetString("Výber_poli", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výber_stĺpca() As String
            Get
                Return ResourceManager.GetString("Výber_stĺpca", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výber_stĺpcov() As String
            Get
                Return ResourceManager.GetString("Výber_stĺpcov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výber_úloh_podľa_priradenia_k_() As String
            Get
                Return ResourceManager.GetString("Výber_úloh_podľa_priradenia_k_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výber_z_číselníka() As String
            Get
                Return ResourceManager.GetString("Výber_z_číselníka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výber_z_uložených_rozložení_po() As String
            Get
                Return ResourceManager.GetString("Výber_z_uložených_rozložení_po", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výber_záznamov_podľa_dokončeni() As String
            Get
                Return ResourceManager.GetString("Výber_záznamov_podľa_dokončeni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výber_záznamov_podľa_zadávateľ() As String
            Get
                Return ResourceManager.GetString("Výber_záznamov_podľa_zadávateľ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_adresár_APK_inštalačné() As String
            Get
                Return ResourceManager.GetString("Vyberte_adresár_APK_inštalačné", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_adresár_so_službou() As String
            Get
                Return ResourceManager.GetString("Vyberte_adresár_so_službou", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_adresár_XML_konfigurač() As String
            Get
                Return ResourceManager.GetString("Vyberte_adresár_XML_konfigurač", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_cestu_pre_pracu_0() As String
            Get
                Return ResourceManager.GetString("Vyberte_cestu_pre_pracu_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_hodnotu() As String
            Get
                Return ResourceManager.GetString("Vyberte_hodnotu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_požadovaný_údaj_zo_zoz() As String
            Get
                Return ResourceManager.GetString("Vyberte_požadovaný_údaj_zo_zoz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_priečinok_pre_uloženie() As String
            Get
                Return ResourceManager.GetString("Vyberte_priečinok_pre_uloženie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_priečinok_pre_umiestne() As String
            Get
                Return ResourceManager.GetString("Vyberte_priečinok_pre_umiestne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_si_postfix_k_suboru() As String
            Get
                Return ResourceManager.GetString("Vyberte_si_postfix_k_suboru", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_si_súbor() As String
            Get
                Return ResourceManager.GetString("Vyberte_si_súbor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_si_záznam() As String
            Get
                Return ResourceManager.GetString("Vyberte_si_záznam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_si_záznam_k_ktorému_ch() As String
            Get
                Return ResourceManager.GetString("Vyberte_si_záznam_k_ktorému_ch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_si_záznam_na_zmazanie() As String
            Get
                Return ResourceManager.GetString("Vyberte_si_záznam_na_zmazanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_si_záznam0() As String
            Get
                Return ResourceManager.GetString("Vyberte_si_záznam0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_starú_databázu_dátovýc() As String
            Get
                Return ResourceManager.GetString("Vyberte_starú_databázu_dátovýc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyberte_vzorové_dátove_prostre() As String
            Get
                Return ResourceManager.GetString("Vyberte_vzorové_dátove_prostre", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vybrali_ste_nesprávny_priečino() As String
            Get
                Return ResourceManager.GetString("Vybrali_ste_nesprávny_priečino", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vybrali_ste_nesprávny_priečino0() As String
            Get
                Return ResourceManager.GetString("Vybrali_ste_nesprávny_priečino0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vybrané_rozloženie_0_nebolo_na() As String
            Get
                Return ResourceManager.GetString("Vybrané_rozloženie_0_nebolo_na", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vybraný_súbor_neexistuje() As String
            Get
                Return ResourceManager.GetString("Vybraný_súbor_neexistuje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyexportuje_do_Excelu_viditeľn() As String
            Get
                Return ResourceManager.GetString("Vyexportuje_do_Excelu_viditeľn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vygenerovať_report_z_aktuálnéh() As String
            Get
                Return ResourceManager.GetString("Vygenerovať_report_z_aktuálnéh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyhľadanie_zadaného_reťazca_vo() As String
            Get
                Return ResourceManager.GetString("Vyhľadanie_zadaného_reťazca_vo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyhľadať() As String
            Get
                Return ResourceManager.GetString("Vyhľadať", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyhladat_text_CtrlT() As String
            Get
                Return ResourceManager.GetString("Vyhladat_text_CtrlT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyhľadať_text_CtrlT() As String
            Get
                Return ResourceManager.GetString("Vyhľadať_text_CtrlT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výmaz_Delete() As String
            Get
                Return ResourceManager.GetString("Výmaz_Delete", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výmaz_označených_záznamov() As String
            Get
                Return ResourceManager.GetString("Výmaz_označených_záznamov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výmaz_oznacených_záznamov_z_ta() As String
            Get
                Return ResourceManager.GetString("Výmaz_oznacených_záznamov_z_ta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výmaz_označených_záznamov_z_ta() As String
            Get
                Return ResourceManager.GetString("Výmaz_označených_záznamov_z_ta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vymazanie_nie_je_možné() As String
            Get
                Return ResourceManager.GetString("Vymazanie_nie_je_možné", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vymazaný_záznam() As String
            Get
                Return ResourceManager.GetString("Vymazaný_záznam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vymazať() As String
            Get
                Return ResourceManager.GetString("Vymazať", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vymazať_0() As String
            Get
                Return ResourceManager.GetString("Vymazať_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vymazať_0_selected_záznamy() As String
            Get
                Return ResourceManager.GetString("Vymazať_0_selected_záznamy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vymazať_0_selected_záznamy0() As String
            Get
                Return ResourceManager.GetString("Vymazať_0_selected_záznamy0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vymazať_dátové_prostredie_0() As String
            Get
                Return ResourceManager.GetString("Vymazať_dátové_prostredie_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vymazať_obsah_Windows_Temp_adr() As String
            Get
                Return ResourceManager.GetString("Vymazať_obsah_Windows_Temp_adr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vymazať_referenčné_indexy() As String
            Get
                Return ResourceManager.GetString("Vymazať_referenčné_indexy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vymazať_šablónu_0() As String
            Get
                Return ResourceManager.GetString("Vymazať_šablónu_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vymazať_záznam_0() As String
            Get
                Return ResourceManager.GetString("Vymazať_záznam_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vypnúť() As String
            Get
                Return ResourceManager.GetString("Vypnúť", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vypnúť_celkovú_konverziu() As String
            Get
                Return ResourceManager.GetString("Vypnúť_celkovú_konverziu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vypnúť_konverziu_Ctrl() As String
            Get
                Return ResourceManager.GetString("Vypnúť_konverziu_Ctrl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vypnúť_servisný_mód() As String
            Get
                Return ResourceManager.GetString("Vypnúť_servisný_mód", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Výraz() As String
            Get
                Return ResourceManager.GetString("Výraz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyskytla_sa_chyba_pri_načítaní() As String
            Get
                Return ResourceManager.GetString("Vyskytla_sa_chyba_pri_načítaní", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyskytla_sa_chyba_pri_sťahovan() As String
            Get
                Return ResourceManager.GetString("Vyskytla_sa_chyba_pri_sťahovan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyskytla_sa_chyba_pri_vytváran() As String
            Get
                Return ResourceManager.GetString("Vyskytla_sa_chyba_pri_vytváran", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vytváram_náhľad_zostavy() As String
            Get
                Return ResourceManager.GetString("Vytváram_náhľad_zostavy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vytvorí_novú_aktivitu_bez_úloh() As String
            Get
                Return ResourceManager.GetString("Vytvorí_novú_aktivitu_bez_úloh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vývojársky_mód() As String
            Get
                Return ResourceManager.GetString("Vývojársky_mód", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vývojársky_mód_bol_vypnutý() As String
            Get
                Return ResourceManager.GetString("Vývojársky_mód_bol_vypnutý", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vývojársky_mód_bol_zapnutý() As String
            Get
                Return ResourceManager.GetString("Vývojársky_mód_bol_zapnutý", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vývojársky_mód_nebol_zapnutý() As String
            Get
                Return ResourceManager.GetString("Vývojársky_mód_nebol_zapnutý", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vývojársky_mód_nebol_zapnutý0() As String
            Get
                Return ResourceManager.GetString("Vývojársky_mód_nebol_zapnutý0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WEB_adresa_servera_nie_je_nast() As String
            Get
                Return ResourceManager.GetString("WEB_adresa_servera_nie_je_nast", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Web_viditeľné() As String
            Get
                Return ResourceManager.GetString("Web_viditeľné", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property XafBarLinkContainerItem() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("XafBarLinkContainerItem", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property XLS_dokument_xls_xls_XLSX_doku() As String
            Get
                Return ResourceManager.GetString("XLS_dokument_xls_xls_XLSX_doku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property XML_súbol_bol_úspešne_vygenero() As String
            Get
                Return ResourceManager.GetString("XML_súbol_bol_úspešne_vygenero", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Z_používateľa() As String
            Get
                Return ResourceManager.GetString("Z_používateľa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_adresár_pre_Settings_x() As String
            Get
                Return ResourceManager.GetString("Zadajte_adresár_pre_Settings_x", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_dátum_DO() As String
            Get
                Return ResourceManager.GetString("Zadajte_dátum_DO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_dátum_OD() As String
            Get
                Return ResourceManager.GetString("Zadajte_dátum_OD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_emailovú_adresu() As String
            Get
                Return ResourceManager.GetString("Zadajte_emailovú_adresu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_heslo() As String
            Get
                Return ResourceManager.GetString("Zadajte_heslo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_heslo_pre_ZIP_súbory() As String
            Get
                Return ResourceManager.GetString("Zadajte_heslo_pre_ZIP_súbory", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_hľadaný_text() As String
            Get
                Return ResourceManager.GetString("Zadajte_hľadaný_text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_názov() As String
            Get
                Return ResourceManager.GetString("Zadajte_názov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_názov_filtra() As String
            Get
                Return ResourceManager.GetString("Zadajte_názov_filtra", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_názov_hľadaného_stĺpca() As String
            Get
                Return ResourceManager.GetString("Zadajte_názov_hľadaného_stĺpca", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_názov_okna() As String
            Get
                Return ResourceManager.GetString("Zadajte_názov_okna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_názov_súboru() As String
            Get
                Return ResourceManager.GetString("Zadajte_názov_súboru", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_obdobie_DO() As String
            Get
                Return ResourceManager.GetString("Zadajte_obdobie_DO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_obdobie_OD() As String
            Get
                Return ResourceManager.GetString("Zadajte_obdobie_OD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_rok_DO() As String
            Get
                Return ResourceManager.GetString("Zadajte_rok_DO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_rok_Z() As String
            Get
                Return ResourceManager.GetString("Zadajte_rok_Z", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_staré_heslo() As String
            Get
                Return ResourceManager.GetString("Zadajte_staré_heslo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_text_správy() As String
            Get
                Return ResourceManager.GetString("Zadajte_text_správy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_URL() As String
            Get
                Return ResourceManager.GetString("Zadajte_URL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadajte_vaše_heslo_do_aplikáci() As String
            Get
                Return ResourceManager.GetString("Zadajte_vaše_heslo_do_aplikáci", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadané_heslo_nie_je_správne() As String
            Get
                Return ResourceManager.GetString("Zadané_heslo_nie_je_správne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadaný_názov_šablóny_už_existu() As String
            Get
                Return ResourceManager.GetString("Zadaný_názov_šablóny_už_existu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zadaný_názov_šablóny_už_existu0() As String
            Get
                Return ResourceManager.GetString("Zadaný_názov_šablóny_už_existu0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zakázaná_konverzia_dát() As String
            Get
                Return ResourceManager.GetString("Zakázaná_konverzia_dát", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ZakladneRozlozenie() As String
            Get
                Return ResourceManager.GetString("ZakladneRozlozenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property základnú_zostavu() As String
            Get
                Return ResourceManager.GetString("základnú_zostavu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Záloha_aktuálnej_definície() As String
            Get
                Return ResourceManager.GetString("Záloha_aktuálnej_definície", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zálohovanie_dokončené() As String
            Get
                Return ResourceManager.GetString("Zálohovanie_dokončené", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zálohovať() As String
            Get
                Return ResourceManager.GetString("Zálohovať", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zálohovať_za_0_s() As String
            Get
                Return ResourceManager.GetString("Zálohovať_za_0_s", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zálohujem_priečinok_nastavení() As String
            Get
                Return ResourceManager.GetString("Zálohujem_priečinok_nastavení", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zálohujem_priečinok_príloh() As String
            Get
                Return ResourceManager.GetString("Zálohujem_priečinok_príloh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Záložka() As String
            Get
                Return ResourceManager.GetString("Záložka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zapnúť() As String
            Get
                Return ResourceManager.GetString("Zapnúť", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zapnúť_celkovú_konverziu() As String
            Get
                Return ResourceManager.GetString("Zapnúť_celkovú_konverziu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zapnúť_konverziu_Ctrl() As String
            Get
                Return ResourceManager.GetString("Zapnúť_konverziu_Ctrl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zapnúť_servisný_mód() As String
            Get
                Return ResourceManager.GetString("Zapnúť_servisný_mód", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zapnúť_vypnúť_záložky() As String
            Get
                Return ResourceManager.GetString("Zapnúť_vypnúť_záložky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zapnutie_vývojárskeho_módu() As String
            Get
                Return ResourceManager.GetString("Zapnutie_vývojárskeho_módu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zastávka_nemôže_byť_kratšia_ak() As String
            Get
                Return ResourceManager.GetString("Zastávka_nemôže_byť_kratšia_ak", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zatvoriť_všetky_okná() As String
            Get
                Return ResourceManager.GetString("Zatvoriť_všetky_okná", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zavrie_formulár_bez_uloženia_z() As String
            Get
                Return ResourceManager.GetString("Zavrie_formulár_bez_uloženia_z", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property záznam() As String
            Get
                Return ResourceManager.GetString("záznam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Záznam_nemôže_byť_uložený_lebo() As String
            Get
                Return ResourceManager.GetString("Záznam_nemôže_byť_uložený_lebo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Záznam_nemôže_byť_vymazaný() As String
            Get
                Return ResourceManager.GetString("Záznam_nemôže_byť_vymazaný", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Záznam_nemôže_byť_vymazaný_pre() As String
            Get
                Return ResourceManager.GetString("Záznam_nemôže_byť_vymazaný_pre", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property záznamov() As String
            Get
                Return ResourceManager.GetString("záznamov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property záznamy() As String
            Get
                Return ResourceManager.GetString("záznamy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zbaliť_aktuálne() As String
            Get
                Return ResourceManager.GetString("Zbaliť_aktuálne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zbaliť_všetko() As String
            Get
                Return ResourceManager.GetString("Zbaliť_všetko", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zbaliť_všetky_položky() As String
            Get
                Return ResourceManager.GetString("Zbaliť_všetky_položky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zdrojové_dáta_k_vybranej_bunke() As String
            Get
                Return ResourceManager.GetString("Zdrojové_dáta_k_vybranej_bunke", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property žiadna() As String
            Get
                Return ResourceManager.GetString("žiadna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zmazané_nastavenie_stĺpcov_z_d() As String
            Get
                Return ResourceManager.GetString("Zmazané_nastavenie_stĺpcov_z_d", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zmazané_všetky_nastavenia_stĺp() As String
            Get
                Return ResourceManager.GetString("Zmazané_všetky_nastavenia_stĺp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zmazať_aktuálnu() As String
            Get
                Return ResourceManager.GetString("Zmazať_aktuálnu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zmazať_aktuálnu_položku() As String
            Get
                Return ResourceManager.GetString("Zmazať_aktuálnu_položku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zmena_automatického_prihláseni() As String
            Get
                Return ResourceManager.GetString("Zmena_automatického_prihláseni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zmena_hesla_nebude_vykonaná() As String
            Get
                Return ResourceManager.GetString("Zmena_hesla_nebude_vykonaná", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zmena_nastavenia_nebude_vykona() As String
            Get
                Return ResourceManager.GetString("Zmena_nastavenia_nebude_vykona", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zmena_zastupujúceho_nebude_vykonaná() As String
            Get
                Return ResourceManager.GetString("Zmena_zastupujúceho_nebude_vykonaná", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zmeniť_názov_okna() As String
            Get
                Return ResourceManager.GetString("Zmeniť_názov_okna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zmeňte_prosím_oprávnenia_pre_m() As String
            Get
                Return ResourceManager.GetString("Zmeňte_prosím_oprávnenia_pre_m", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zo_skupiny_používateľov() As String
            Get
                Return ResourceManager.GetString("Zo_skupiny_používateľov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobraz_názov_okna() As String
            Get
                Return ResourceManager.GetString("Zobraz_názov_okna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobrazí_dáta_z_OASISu_faktúr() As String
            Get
                Return ResourceManager.GetString("Zobrazí_dáta_z_OASISu_faktúr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobrazí_formulár_pre_vytvoreni() As String
            Get
                Return ResourceManager.GetString("Zobrazí_formulár_pre_vytvoreni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobrazí_formulár_so_správami_k() As String
            Get
                Return ResourceManager.GetString("Zobrazí_formulár_so_správami_k", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobrazí_iba_tie_záznamy_ktoré_() As String
            Get
                Return ResourceManager.GetString("Zobrazí_iba_tie_záznamy_ktoré_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobrazí_riadok_pre_zadanie_výr() As String
            Get
                Return ResourceManager.GetString("Zobrazí_riadok_pre_zadanie_výr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobrazí_sumarizačný_prehľad_k() As String
            Get
                Return ResourceManager.GetString("Zobrazí_sumarizačný_prehľad_k", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobrazí_zoznam_stĺpcov__potia() As String
            Get
                Return ResourceManager.GetString("Zobrazí_zoznam_stĺpcov__potia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobraziť_menu_aplikácie() As String
            Get
                Return ResourceManager.GetString("Zobraziť_menu_aplikácie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobraziť_navigačnú_lištu_obľúb() As String
            Get
                Return ResourceManager.GetString("Zobraziť_navigačnú_lištu_obľúb", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobraziť_obrázok() As String
            Get
                Return ResourceManager.GetString("Zobraziť_obrázok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobraziť_panel_zoskupovania() As String
            Get
                Return ResourceManager.GetString("Zobraziť_panel_zoskupovania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobraziť_súčty() As String
            Get
                Return ResourceManager.GetString("Zobraziť_súčty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobraziť_zoznam_použití() As String
            Get
                Return ResourceManager.GetString("Zobraziť_zoznam_použití", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zobrazované_typy_obrázkov() As String
            Get
                Return ResourceManager.GetString("Zobrazované_typy_obrázkov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zostava_SNAP_pre_tabuľku_0() As String
            Get
                Return ResourceManager.GetString("Zostava_SNAP_pre_tabuľku_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zrušiť_automatické_prihlásenie() As String
            Get
                Return ResourceManager.GetString("Zrušiť_automatické_prihlásenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zrušiť_Esc() As String
            Get
                Return ResourceManager.GetString("Zrušiť_Esc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zrušiť_hľadanie() As String
            Get
                Return ResourceManager.GetString("Zrušiť_hľadanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zrušiť_sťahovanie() As String
            Get
                Return ResourceManager.GetString("Zrušiť_sťahovanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zvolené_dátové_prostredie_je_u() As String
            Get
                Return ResourceManager.GetString("Zvolené_dátové_prostredie_je_u", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zvolené_dátové_prostredie_nie_() As String
            Get
                Return ResourceManager.GetString("Zvolené_dátové_prostredie_nie_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zvolený_skin_0() As String
            Get
                Return ResourceManager.GetString("Zvolený_skin_0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property BiDashboardChybaNacitania() As String
            Get
                Return ResourceManager.GetString("BiDashboardChybaNacitania", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property BiExcelAktivnyZositNedostupny() As String
            Get
                Return ResourceManager.GetString("BiExcelAktivnyZositNedostupny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property BiExcelChybaInstancie() As String
            Get
                Return ResourceManager.GetString("BiExcelChybaInstancie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property BiExcelChybaSpojenia() As String
            Get
                Return ResourceManager.GetString("BiExcelChybaSpojenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property BiExcelNezhodnePripojenie() As String
            Get
                Return ResourceManager.GetString("BiExcelNezhodnePripojenie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property BiExcelNezhodnyPrikaz() As String
            Get
                Return ResourceManager.GetString("BiExcelNezhodnyPrikaz", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property BiExcelSuborUzOtvoreny() As String
            Get
                Return ResourceManager.GetString("BiExcelSuborUzOtvoreny", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
