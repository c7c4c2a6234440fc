Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property Označiť_všetky() As String
            Get
                Return ResourceManager.GetString("Označiť_všetky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Označte_položku_na_výmaz() As String
            Get
                Return ResourceManager.GetString("Označte_položku_na_výmaz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Oznam() As String
            Get
                Return ResourceManager.GetString("Oznam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Oznámte_to_používateľovi() As String
            Get
                Return ResourceManager.GetString("Oznámte_to_používateľovi", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Paper_Clip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Paper_Clip", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Parametre() As String
            Get
                Return ResourceManager.GetString("Parametre", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pause() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pause", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PDF_súbory_pdf_pdf() As String
            Get
                Return ResourceManager.GetString("PDF_súbory_pdf_pdf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pevný_filter() As String
            Get
                Return ResourceManager.GetString("Pevný_filter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PivotGridControl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PivotGridControl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("play", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Po_výmaze_indexov_sa_spustí_ko() As String
            Get
                Return ResourceManager.GetString("Po_výmaze_indexov_sa_spustí_ko", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Po_vypnuti_tohto_okna_a_navrat() As String
            Get
                Return ResourceManager.GetString("Po_vypnuti_tohto_okna_a_navrat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poč_0() As String
            Get
                Return ResourceManager.GetString("Poč_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_FK() As String
            Get
                Return ResourceManager.GetString("Počet_FK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_indexov() As String
            Get
                Return ResourceManager.GetString("Počet_indexov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_neposlaných() As String
            Get
                Return ResourceManager.GetString("Počet_neposlaných", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_stĺpcov() As String
            Get
                Return ResourceManager.GetString("Počet_stĺpcov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Počet_tabuliek_0_Počet_riadkov() As String
            Get
                Return ResourceManager.GetString("Počet_tabuliek_0_Počet_riadkov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Podmienené_formátovanie_Ctrl() As String
            Get
                Return ResourceManager.GetString("Podmienené_formátovanie_Ctrl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Podmienka_Index_0() As String
            Get
                Return ResourceManager.GetString("Podmienka_Index_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Podporované_jazyky() As String
            Get
                Return ResourceManager.GetString("Podporované_jazyky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pokračovať() As String
            Get
                Return ResourceManager.GetString("Pokračovať", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pokračovať_v_inštalácii() As String
            Get
                Return ResourceManager.GetString("Pokračovať_v_inštalácii", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole() As String
            Get
                Return ResourceManager.GetString("Pole", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Položka_obľúbené() As String
            Get
                Return ResourceManager.GetString("Položka_obľúbené", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pomenovanie_tabuľky() As String
            Get
                Return ResourceManager.GetString("Pomenovanie_tabuľky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Porušené_pravidlá() As String
            Get
                Return ResourceManager.GetString("Porušené_pravidlá", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Porušené_validačné_pravidlá_na() As String
            Get
                Return ResourceManager.GetString("Porušené_validačné_pravidlá_na", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Posielam_skúšobnú_mobilnú_noti() As String
            Get
                Return ResourceManager.GetString("Posielam_skúšobnú_mobilnú_noti", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poskytuje_prístup_ku_všetkým_f() As String
            Get
                Return ResourceManager.GetString("Poskytuje_prístup_ku_všetkým_f", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poslať() As String
            Get
                Return ResourceManager.GetString("Poslať", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poslať_správu() As String
            Get
                Return ResourceManager.GetString("Poslať_správu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poslať_správu_k_úlohe() As String
            Get
                Return ResourceManager.GetString("Poslať_správu_k_úlohe", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Potom_spustiť_tuto_voľbu_znova() As String
            Get
                Return ResourceManager.GetString("Potom_spustiť_tuto_voľbu_znova", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Používaná_verzia_0_je_aktuálna() As String
            Get
                Return ResourceManager.GetString("Používaná_verzia_0_je_aktuálna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Používaná_verzia_programu_0_1_() As String
            Get
                Return ResourceManager.GetString("Používaná_verzia_programu_0_1_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Používateľ_0() As String
            Get
                Return ResourceManager.GetString("Používateľ_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Používateľ_0_ID_1_nemá_heslo() As String
            Get
                Return ResourceManager.GetString("Používateľ_0_ID_1_nemá_heslo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Používateľ_1_ID_2_staré_heslo_() As String
            Get
                Return ResourceManager.GetString("Používateľ_1_ID_2_staré_heslo_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Používateľ_je_už_prihlásený() As String
            Get
                Return ResourceManager.GetString("Používateľ_je_už_prihlásený", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Používateľ_nemá_heslo() As String
            Get
                Return ResourceManager.GetString("Používateľ_nemá_heslo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property POUŽÍVATEĽ_SIEŤ() As String
            Get
                Return ResourceManager.GetString("POUŽÍVATEĽ_SIEŤ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Používateľovi() As String
            Get
                Return ResourceManager.GetString("Používateľovi", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Používateľovi_Administrátor_a_() As String
            Get
                Return ResourceManager.GetString("Používateľovi_Administrátor_a_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoziadajteOZmenuHesla() As String
            Get
                Return ResourceManager.GetString("PoziadajteOZmenuHesla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poznámka_k_adresátovi() As String
            Get
                Return ResourceManager.GetString("Poznámka_k_adresátovi", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pozor() As String
            Get
                Return ResourceManager.GetString("Pozor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pozor_súbor_je_zamknutý_v_Sour() As String
            Get
                Return ResourceManager.GetString("Pozor_súbor_je_zamknutý_v_Sour", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pozor_súbor_sa_nedá_otvoriť() As String
            Get
                Return ResourceManager.GetString("Pozor_súbor_sa_nedá_otvoriť", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pozor_takýto_súbor_už_existuje() As String
            Get
                Return ResourceManager.GetString("Pozor_takýto_súbor_už_existuje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pozor_všetky_aktuálne_prvky_z_() As String
            Get
                Return ResourceManager.GetString("Pozor_všetky_aktuálne_prvky_z_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pozor_vymazané_záznamy_nie_je() As String
            Get
                Return ResourceManager.GetString("Pozor_vymazané_záznamy_nie_je", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property POZOR_Zoznam_dostupných_stĺpco() As String
            Get
                Return ResourceManager.GetString("POZOR_Zoznam_dostupných_stĺpco", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pracujem() As String
            Get
                Return ResourceManager.GetString("Pracujem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PravidlaPrePlatneHeslo() As String
            Get
                Return ResourceManager.GetString("PravidlaPrePlatneHeslo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prázdna_podmienka_0() As String
            Get
                Return ResourceManager.GetString("Prázdna_podmienka_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prázdne() As String
            Get
                Return ResourceManager.GetString("Prázdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrazdneKoliesko() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PrazdneKoliesko", resourceCulture)
                Return If(CType(obj, System.Drawing.Bitmap), New System.Drawing.Bitmap(16, 16)) ' the image is absent: a blank one (the grid column header adds it to its image list)
            End Get
        End Property

        Friend ReadOnly Property Prázdny_zoznam() As String
            Get
                Return ResourceManager.GetString("Prázdny_zoznam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pre_túto_definíciu_neexistuje_() As String
            Get
                Return ResourceManager.GetString("Pre_túto_definíciu_neexistuje_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prebehne_inštalácia_aktualizác() As String
            Get
                Return ResourceManager.GetString("Prebehne_inštalácia_aktualizác", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prebieha_spracovanie() As String
            Get
                Return ResourceManager.GetString("Prebieha_spracovanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prebieha_štart_aplikácie() As String
            Get
                Return ResourceManager.GetString("Prebieha_štart_aplikácie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prebieha_výmaz_záznamu_0_1() As String
            Get
                Return ResourceManager.GetString("Prebieha_výmaz_záznamu_0_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prebieha_záloha() As String
            Get
                Return ResourceManager.GetString("Prebieha_záloha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prebieha_záloha_dát() As String
            Get
                Return ResourceManager.GetString("Prebieha_záloha_dát", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prebieha_záloha_databázy() As String
            Get
                Return ResourceManager.GetString("Prebieha_záloha_databázy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prebieha_záloha_príloh() As String
            Get
                Return ResourceManager.GetString("Prebieha_záloha_príloh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prebieha_záloha_settingov() As String
            Get
                Return ResourceManager.GetString("Prebieha_záloha_settingov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pred_spustením_tejto_funkcie_o() As String
            Get
                Return ResourceManager.GetString("Pred_spustením_tejto_funkcie_o", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Preddefinované() As String
            Get
                Return ResourceManager.GetString("Preddefinované", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prednastavené() As String
            Get
                Return ResourceManager.GetString("Prednastavené", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prehľad_dát() As String
            Get
                Return ResourceManager.GetString("Prehľad_dát", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prejsť_na_záznam() As String
            Get
                Return ResourceManager.GetString("Prejsť_na_záznam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Preložil_som_0_z_celkuoveho_po() As String
            Get
                Return ResourceManager.GetString("Preložil_som_0_z_celkuoveho_po", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Premenovanie_šablóny() As String
            Get
                Return ResourceManager.GetString("Premenovanie_šablóny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Premenovať() As String
            Get
                Return ResourceManager.GetString("Premenovať", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Premenovať_záložku() As String
            Get
                Return ResourceManager.GetString("Premenovať_záložku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Premenovať0() As String
            Get
                Return ResourceManager.GetString("Premenovať0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prepísať_súbor_0() As String
            Get
                Return ResourceManager.GetString("Prepísať_súbor_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prerušené() As String
            Get
                Return ResourceManager.GetString("Prerušené", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Presún_súborov_do_adresára() As String
            Get
                Return ResourceManager.GetString("Presún_súborov_do_adresára", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Presunúť_0_do() As String
            Get
                Return ResourceManager.GetString("Presunúť_0_do", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Presunúť_0_do_1() As String
            Get
                Return ResourceManager.GetString("Presunúť_0_do_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Presunúť_dole() As String
            Get
                Return ResourceManager.GetString("Presunúť_dole", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Presunúť_hore() As String
            Get
                Return ResourceManager.GetString("Presunúť_hore", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Presunúť_na_koniec() As String
            Get
                Return ResourceManager.GetString("Presunúť_na_koniec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Presunúť_na_začiatok() As String
            Get
                Return ResourceManager.GetString("Presunúť_na_začiatok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property prev_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prev_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pri_práci_z_súborom_došlo_k_ch() As String
            Get
                Return ResourceManager.GetString("Pri_práci_z_súborom_došlo_k_ch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pri_práci_z_súborom_došlo_k_ch0() As String
            Get
                Return ResourceManager.GetString("Pri_práci_z_súborom_došlo_k_ch0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pridať_0() As String
            Get
                Return ResourceManager.GetString("Pridať_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pridať_adresátov() As String
            Get
                Return ResourceManager.GetString("Pridať_adresátov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pridať_adresátov_z_distribučné() As String
            Get
                Return ResourceManager.GetString("Pridať_adresátov_z_distribučné", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pridať_do_obľúbených() As String
            Get
                Return ResourceManager.GetString("Pridať_do_obľúbených", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pridať_nadbytočné_0() As String
            Get
                Return ResourceManager.GetString("Pridať_nadbytočné_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pridať_stĺpec_do_prehľadu() As String
            Get
                Return ResourceManager.GetString("Pridať_stĺpec_do_prehľadu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pridelené_používateľovi() As String
            Get
                Return ResourceManager.GetString("Pridelené_používateľovi", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pridelené_skupine() As String
            Get
                Return ResourceManager.GetString("Pridelené_skupine", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priebeh_vkladania_súborov_ako_() As String
            Get
                Return ResourceManager.GetString("Priebeh_vkladania_súborov_ako_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priebeh_zmeny_RTF_na_TXT() As String
            Get
                Return ResourceManager.GetString("Priebeh_zmeny_RTF_na_TXT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priem_0_n2() As String
            Get
                Return ResourceManager.GetString("Priem_0_n2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prihlásený_používateľ_synchron() As String
            Get
                Return ResourceManager.GetString("Prihlásený_používateľ_synchron", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prihlásených() As String
            Get
                Return ResourceManager.GetString("Prihlásených", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prihlásených_používateľov_uvid() As String
            Get
                Return ResourceManager.GetString("Prihlásených_používateľov_uvid", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prihláste_sa_pod_iným_kontom_a() As String
            Get
                Return ResourceManager.GetString("Prihláste_sa_pod_iným_kontom_a", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Príloha_má_viac_ako_10MB() As String
            Get
                Return ResourceManager.GetString("Príloha_má_viac_ako_10MB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Príloha_nie_je_zo_šablóny() As String
            Get
                Return ResourceManager.GetString("Príloha_nie_je_zo_šablóny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property prior0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prior0", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property prior1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prior1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property prior2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prior2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pripájanie_na_dátové_prostredi() As String
            Get
                Return ResourceManager.GetString("Pripájanie_na_dátové_prostredi", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pripojenie_na_dátové_prostredi() As String
            Get
                Return ResourceManager.GetString("Pripojenie_na_dátové_prostredi", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pripojenie_na_dátové_prostredi0() As String
            Get
                Return ResourceManager.GetString("Pripojenie_na_dátové_prostredi0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pripojiť_všetky_plávajúce_okná() As String
            Get
                Return ResourceManager.GetString("Pripojiť_všetky_plávajúce_okná", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Problem_pri_zobrazení() As String
            Get
                Return ResourceManager.GetString("Problem_pri_zobrazení", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Problém_pri_zobrazení() As String
            Get
                Return ResourceManager.GetString("Problém_pri_zobrazení", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PROGRAM() As String
            Get
                Return ResourceManager.GetString("PROGRAM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Program_0_1() As String
            Get
                Return ResourceManager.GetString("Program_0_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property protection_employee() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("protection-employee", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PrveOkno16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PrveOkno16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property QuickSearch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QuickSearch", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Reload_permissions() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Reload_permissions", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("remove", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remove_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("remove_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remove_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("remove_32x32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reset_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reset_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Reset_stĺpcov() As String
            Get
                Return ResourceManager.GetString("Reset_stĺpcov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Reset_záložiek() As String
            Get
                Return ResourceManager.GetString("Reset_záložiek", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Resetovať_priradenie_MS_Outloo() As String
            Get
                Return ResourceManager.GetString("Resetovať_priradenie_MS_Outloo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Riadok_0_Pozícia_1() As String
            Get
                Return ResourceManager.GetString("Riadok_0_Pozícia_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("right", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property right_40x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("right_40x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Rok() As String
            Get
                Return ResourceManager.GetString("Rok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RouteLegyVypocitatCasy_chyba() As String
            Get
                Return ResourceManager.GetString("RouteLegyVypocitatCasy_chyba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozbaliť_aktuálne() As String
            Get
                Return ResourceManager.GetString("Rozbaliť_aktuálne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozbaliť_všetko() As String
            Get
                Return ResourceManager.GetString("Rozbaliť_všetko", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozbaliť_všetky_položky() As String
            Get
                Return ResourceManager.GetString("Rozbaliť_všetky_položky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozloženia_pohľadu() As String
            Get
                Return ResourceManager.GetString("Rozloženia_pohľadu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozloženia_pohľadu_je_možné_sp() As String
            Get
                Return ResourceManager.GetString("Rozloženia_pohľadu_je_možné_sp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozloženie() As String
            Get
                Return ResourceManager.GetString("Rozloženie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RTF_stĺpce_0() As String
            Get
                Return ResourceManager.GetString("RTF_stĺpce_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RTF_súbory_rtf_rtf_Všetky_súbo() As String
            Get
                Return ResourceManager.GetString("RTF_súbory_rtf_rtf_Všetky_súbo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property šablóna() As String
            Get
                Return ResourceManager.GetString("šablóna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Šablóna_dokumentu_je_zamknutá() As String
            Get
                Return ResourceManager.GetString("Šablóna_dokumentu_je_zamknutá", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Šablóna_dokumentu_je_zamknutá_() As String
            Get
                Return ResourceManager.GetString("Šablóna_dokumentu_je_zamknutá_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Šablóna_dokumentu_je_zamknutá_0() As String
            Get
                Return ResourceManager.GetString("Šablóna_dokumentu_je_zamknutá_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Šablóna_dokumentu_je_zamknutá_1() As String
            Get
                Return ResourceManager.GetString("Šablóna_dokumentu_je_zamknutá_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property šablónu() As String
            Get
                Return ResourceManager.GetString("šablónu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Šablónu_nie_je_možné_meniť() As String
            Get
                Return ResourceManager.GetString("Šablónu_nie_je_možné_meniť", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property šablóny() As String
            Get
                Return ResourceManager.GetString("šablóny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property šablóny0() As String
            Get
                Return ResourceManager.GetString("šablóny0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Save_default_columns() As String
            Get
                Return ResourceManager.GetString("Save_default_columns", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Schema_needs_to_be_updated_Con() As String
            Get
                Return ResourceManager.GetString("Schema_needs_to_be_updated_Con", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Search() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Search", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property security_lock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("security_lock", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property selectdatamember_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("selectdatamember_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property selectdatamember_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("selectdatamember_32x32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Sem_presuňte_vybraný_stĺpec() As String
            Get
                Return ResourceManager.GetString("Sem_presuňte_vybraný_stĺpec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Server_názov_IP() As String
            Get
                Return ResourceManager.GetString("Server_názov_IP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Servisný_mód() As String
            Get
                Return ResourceManager.GetString("Servisný_mód", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Servisný_mód_bol_vypnutý() As String
            Get
                Return ResourceManager.GetString("Servisný_mód_bol_vypnutý", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Servisný_mód_bol_zapnutý() As String
            Get
                Return ResourceManager.GetString("Servisný_mód_bol_zapnutý", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ShowPassword16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ShowPassword16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sk_SK() As String
            Get
                Return ResourceManager.GetString("sk_SK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skončilo_trvale_vymazanie_ozna() As String
            Get
                Return ResourceManager.GetString("Skončilo_trvale_vymazanie_ozna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skryť_menu_aplikácie() As String
            Get
                Return ResourceManager.GetString("Skryť_menu_aplikácie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skryť_navigačnú_lištu_obľúbené() As String
            Get
                Return ResourceManager.GetString("Skryť_navigačnú_lištu_obľúbené", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skryť_panel_zoskupovania() As String
            Get
                Return ResourceManager.GetString("Skryť_panel_zoskupovania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skryť_súčty() As String
            Get
                Return ResourceManager.GetString("Skryť_súčty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skupina_0_s_definovanými_pohľa() As String
            Get
                Return ResourceManager.GetString("Skupina_0_s_definovanými_pohľa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkupinaOpravnenia() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SkupinaOpravnenia", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SkupinaOpravnenia1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SkupinaOpravnenia1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Skupine_používateľov() As String
            Get
                Return ResourceManager.GetString("Skupine_používateľov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skúste_odstrániť_tento_zámok() As String
            Get
                Return ResourceManager.GetString("Skúste_odstrániť_tento_zámok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skúste_odstrániť_zámok_ReadOnl() As String
            Get
                Return ResourceManager.GetString("Skúste_odstrániť_zámok_ReadOnl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skutočne_ju_pridať_do_dát() As String
            Get
                Return ResourceManager.GetString("Skutočne_ju_pridať_do_dát", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skutočne_zmeniť_údaje_na_0_ozn() As String
            Get
                Return ResourceManager.GetString("Skutočne_zmeniť_údaje_na_0_ozn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sms() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sms", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
