Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Friend Module Resources

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NavBarItem() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NavBarItem", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Navigation_Item_Dashboard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Navigation_Item_Dashboard", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Navigation_Item_View() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Navigation_Item_View", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Navrhár_tlačovej_zostavy() As String
            Get
                Return ResourceManager.GetString("Navrhár_tlačovej_zostavy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Názov() As String
            Get
                Return ResourceManager.GetString("Názov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Názov_definičného_súboru_musí_() As String
            Get
                Return ResourceManager.GetString("Názov_definičného_súboru_musí_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Názov_filtra_už_existuje() As String
            Get
                Return ResourceManager.GetString("Názov_filtra_už_existuje", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Názov_okna() As String
            Get
                Return ResourceManager.GetString("Názov_okna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Názov_poľa() As String
            Get
                Return ResourceManager.GetString("Názov_poľa", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Názov_priečinka_nesmie_obsahov() As String
            Get
                Return ResourceManager.GetString("Názov_priečinka_nesmie_obsahov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Názov_šablóny_musí_byť_zadaný() As String
            Get
                Return ResourceManager.GetString("Názov_šablóny_musí_byť_zadaný", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Názov_súboru() As String
            Get
                Return ResourceManager.GetString("Názov_súboru", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Názov_súboru_definície_tlačove() As String
            Get
                Return ResourceManager.GetString("Názov_súboru_definície_tlačove", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Názov_tabuľky() As String
            Get
                Return ResourceManager.GetString("Názov_tabuľky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nebol_vybraný_záznam() As String
            Get
                Return ResourceManager.GetString("Nebol_vybraný_záznam", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nebol_vybratý_žiadny_záznam() As String
            Get
                Return ResourceManager.GetString("Nebol_vybratý_žiadny_záznam", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neboli_nájdené_žiadne_záznamy_() As String
            Get
                Return ResourceManager.GetString("Neboli_nájdené_žiadne_záznamy_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neboli_nájdené_žiadne_záznamy_0() As String
            Get
                Return ResourceManager.GetString("Neboli_nájdené_žiadne_záznamy_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neboli_uložené_žiadne_záznamy_() As String
            Get
                Return ResourceManager.GetString("Neboli_uložené_žiadne_záznamy_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nebudem_zapisovať_do_resource_() As String
            Get
                Return ResourceManager.GetString("Nebudem_zapisovať_do_resource_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nedá_sa_vytvoriť_adresár() As String
            Get
                Return ResourceManager.GetString("Nedá_sa_vytvoriť_adresár", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nedefinované_okno() As String
            Get
                Return ResourceManager.GetString("Nedefinované_okno", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nedostatok_č() As String
            Get
                Return ResourceManager.GetString("Nedostatok_č", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neexistuje() As String
            Get
                Return ResourceManager.GetString("Neexistuje", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neexistuje_adresár() As String
            Get
                Return ResourceManager.GetString("Neexistuje_adresár", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neexistuje_adresár_pre_obrázky() As String
            Get
                Return ResourceManager.GetString("Neexistuje_adresár_pre_obrázky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neexistuje_inštalačný_súbor() As String
            Get
                Return ResourceManager.GetString("Neexistuje_inštalačný_súbor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neexistuje_pole_na_označovanie() As String
            Get
                Return ResourceManager.GetString("Neexistuje_pole_na_označovanie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neexistuje_report() As String
            Get
                Return ResourceManager.GetString("Neexistuje_report", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neexistuje_súbor() As String
            Get
                Return ResourceManager.GetString("Neexistuje_súbor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neexistuje_súbor0() As String
            Get
                Return ResourceManager.GetString("Neexistuje_súbor0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neexistuje_zálohovací_EXE_súbo() As String
            Get
                Return ResourceManager.GetString("Neexistuje_zálohovací_EXE_súbo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neexistuje_zoznam_firiem() As String
            Get
                Return ResourceManager.GetString("Neexistuje_zoznam_firiem", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neexistuje0() As String
            Get
                Return ResourceManager.GetString("Neexistuje0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neidentifikovaný() As String
            Get
                Return ResourceManager.GetString("Neidentifikovaný", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemaju_DXDisplayName() As String
            Get
                Return ResourceManager.GetString("Nemaju_DXDisplayName", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemáte_oprávnenie_na_editovani() As String
            Get
                Return ResourceManager.GetString("Nemáte_oprávnenie_na_editovani", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemáte_oprávnenie_na_formulár() As String
            Get
                Return ResourceManager.GetString("Nemáte_oprávnenie_na_formulár", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemáte_opravnenie_na_túto_voľb() As String
            Get
                Return ResourceManager.GetString("Nemáte_opravnenie_na_túto_voľb", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemáte_oprávnenie_na_vstup_do_() As String
            Get
                Return ResourceManager.GetString("Nemáte_oprávnenie_na_vstup_do_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemáte_oprávnenie_na_zálohovan() As String
            Get
                Return ResourceManager.GetString("Nemáte_oprávnenie_na_zálohovan", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemáte_oprávnenie_na_zmenu_vla() As String
            Get
                Return ResourceManager.GetString("Nemáte_oprávnenie_na_zmenu_vla", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemáte_oprávnenie_zmeniť_globá() As String
            Get
                Return ResourceManager.GetString("Nemáte_oprávnenie_zmeniť_globá", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemáte_oprávnenie_zmeniť_heslo() As String
            Get
                Return ResourceManager.GetString("Nemáte_oprávnenie_zmeniť_heslo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemáte_oprávnenie_zmeniť_zastupujúceho() As String
            Get
                Return ResourceManager.GetString("Nemáte_oprávnenie_zmeniť_zastupujúceho", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemáte_vybraného_prihláseného_() As String
            Get
                Return ResourceManager.GetString("Nemáte_vybraného_prihláseného_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemôžem_sa_pripojiť_k_dátovej_() As String
            Get
                Return ResourceManager.GetString("Nemôžem_sa_pripojiť_k_dátovej_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemôžete_importovať_z_tohto_sú() As String
            Get
                Return ResourceManager.GetString("Nemôžete_importovať_z_tohto_sú", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemôžete_spravovať_skupiny_uží() As String
            Get
                Return ResourceManager.GetString("Nemôžete_spravovať_skupiny_uží", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nemôžete_spravovať_užívateľov_() As String
            Get
                Return ResourceManager.GetString("Nemôžete_spravovať_užívateľov_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nenašiel_som_Layout() As String
            Get
                Return ResourceManager.GetString("Nenašiel_som_Layout", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nenašiel_som_žiadne_stare_klon() As String
            Get
                Return ResourceManager.GetString("Nenašiel_som_žiadne_stare_klon", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nepodarilo_sa_mi_zapísať_defau() As String
            Get
                Return ResourceManager.GetString("Nepodarilo_sa_mi_zapísať_defau", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nepodarilo_sa_mi_zapísať_súbor() As String
            Get
                Return ResourceManager.GetString("Nepodarilo_sa_mi_zapísať_súbor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nepodarilo_sa_mi_zmazať_súbor() As String
            Get
                Return ResourceManager.GetString("Nepodarilo_sa_mi_zmazať_súbor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nepodarilo_sa_mi_zmazať_súbor0() As String
            Get
                Return ResourceManager.GetString("Nepodarilo_sa_mi_zmazať_súbor0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nepodporovaný_typ_databázy_pre() As String
            Get
                Return ResourceManager.GetString("Nepodporovaný_typ_databázy_pre", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nepodporovaný_typ_exportu_do_E() As String
            Get
                Return ResourceManager.GetString("Nepodporovaný_typ_exportu_do_E", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nepoužívané_oprávnenia_boli_vy() As String
            Get
                Return ResourceManager.GetString("Nepoužívané_oprávnenia_boli_vy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nepreložil_som_0_z_celkuoveho_() As String
            Get
                Return ResourceManager.GetString("Nepreložil_som_0_z_celkuoveho_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nespávne_zadané_staré_heslo() As String
            Get
                Return ResourceManager.GetString("Nespávne_zadané_staré_heslo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nesprávna_kontrolná_číslica_Op() As String
            Get
                Return ResourceManager.GetString("Nesprávna_kontrolná_číslica_Op", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nesprávna_verzia_ovládača_0_Po() As String
            Get
                Return ResourceManager.GetString("Nesprávna_verzia_ovládača_0_Po", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nesprávne_heslo() As String
            Get
                Return ResourceManager.GetString("Nesprávne_heslo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nesprávne_heslo0() As String
            Get
                Return ResourceManager.GetString("Nesprávne_heslo0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nesprávne_zadané_kontrolné_hes() As String
            Get
                Return ResourceManager.GetString("Nesprávne_zadané_kontrolné_hes", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nevyhovujú_žiadné_záznamy_prip() As String
            Get
                Return ResourceManager.GetString("Nevyhovujú_žiadné_záznamy_prip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NewsNew() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NewsNew", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property next_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("next_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nezistený() As String
            Get
                Return ResourceManager.GetString("Nezistený", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property neznáma() As String
            Get
                Return ResourceManager.GetString("neznáma", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Neznámy_Report() As String
            Get
                Return ResourceManager.GetString("Neznámy_Report", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie() As String
            Get
                Return ResourceManager.GetString("Nie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie_je_definovany_dátovy_typ_k() As String
            Get
                Return ResourceManager.GetString("Nie_je_definovany_dátovy_typ_k", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie_je_možná_inštalácia_aktual() As String
            Get
                Return ResourceManager.GetString("Nie_je_možná_inštalácia_aktual", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie_je_možná_inštalácia_aktual0() As String
            Get
                Return ResourceManager.GetString("Nie_je_možná_inštalácia_aktual0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie_je_možné_inicializovať_syn() As String
            Get
                Return ResourceManager.GetString("Nie_je_možné_inicializovať_syn", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie_je_možné_načítať_kalendáre() As String
            Get
                Return ResourceManager.GetString("Nie_je_možné_načítať_kalendáre", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie_je_možné_otvoriť_okno_0_1_() As String
            Get
                Return ResourceManager.GetString("Nie_je_možné_otvoriť_okno_0_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie_je_možné_vytvoriť_priečino() As String
            Get
                Return ResourceManager.GetString("Nie_je_možné_vytvoriť_priečino", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie_je_možné_zavrieť_toto_okno() As String
            Get
                Return ResourceManager.GetString("Nie_je_možné_zavrieť_toto_okno", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie_je_možný_zápis_zmeny() As String
            Get
                Return ResourceManager.GetString("Nie_je_možný_zápis_zmeny", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie_je_správne_definované_mies() As String
            Get
                Return ResourceManager.GetString("Nie_je_správne_definované_mies", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie_je_vybraný_žiadny_bod_na_m() As String
            Get
                Return ResourceManager.GetString("Nie_je_vybraný_žiadny_bod_na_m", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie_je_zapnuté_sledovanie_SQL_() As String
            Get
                Return ResourceManager.GetString("Nie_je_zapnuté_sledovanie_SQL_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie_je_zvolený_žiadny_kalendár() As String
            Get
                Return ResourceManager.GetString("Nie_je_zvolený_žiadny_kalendár", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nie_su_vybrané_žiadne_tabuľky() As String
            Get
                Return ResourceManager.GetString("Nie_su_vybrané_žiadne_tabuľky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property NIE0() As String
            Get
                Return ResourceManager.GetString("NIE0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property None_clip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("None_clip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nová_aktivita_CtrlK() As String
            Get
                Return ResourceManager.GetString("Nová_aktivita_CtrlK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nová_kópia() As String
            Get
                Return ResourceManager.GetString("Nová_kópia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nová_položka() As String
            Get
                Return ResourceManager.GetString("Nová_položka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nová_položka_F5() As String
            Get
                Return ResourceManager.GetString("Nová_položka_F5", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nová_šablóna() As String
            Get
                Return ResourceManager.GetString("Nová_šablóna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nova_SDF_je_tu() As String
            Get
                Return ResourceManager.GetString("Nova_SDF_je_tu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nová_spoločná() As String
            Get
                Return ResourceManager.GetString("Nová_spoločná", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nová_vlastná() As String
            Get
                Return ResourceManager.GetString("Nová_vlastná", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nový() As String
            Get
                Return ResourceManager.GetString("Nový", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nový_názov() As String
            Get
                Return ResourceManager.GetString("Nový_názov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Nový_záznam_CtrlN() As String
            Get
                Return ResourceManager.GetString("Nový_záznam_CtrlN", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NovyObneDor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NovyObneDor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NovyObneDor71() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NovyObneDor71", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NovyXNO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NovyXNO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obdobie_OD_musí_byť_menšíe_ako() As String
            Get
                Return ResourceManager.GetString("Obdobie_OD_musí_byť_menšíe_ako", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Objekt_0_1() As String
            Get
                Return ResourceManager.GetString("Objekt_0_1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obľúbené() As String
            Get
                Return ResourceManager.GetString("Obľúbené", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnova_zálohy_aktuálnej_definí() As String
            Get
                Return ResourceManager.GetString("Obnova_zálohy_aktuálnej_definí", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnovené_nastavenie_stĺpcov_vš() As String
            Get
                Return ResourceManager.GetString("Obnovené_nastavenie_stĺpcov_vš", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnovené_nastavenie_stĺpcov_vš0() As String
            Get
                Return ResourceManager.GetString("Obnovené_nastavenie_stĺpcov_vš0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnovené_nastavenie_stĺpcov_z_() As String
            Get
                Return ResourceManager.GetString("Obnovené_nastavenie_stĺpcov_z_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnovené_nastavenie_stĺpcov_z_0() As String
            Get
                Return ResourceManager.GetString("Obnovené_nastavenie_stĺpcov_z_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnovenie_údajov_z_definície_z() As String
            Get
                Return ResourceManager.GetString("Obnovenie_údajov_z_definície_z", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnovenie_údajov_z_SDF_zlyhalo() As String
            Get
                Return ResourceManager.GetString("Obnovenie_údajov_z_SDF_zlyhalo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnoví_sa_preddefinované_rozlo() As String
            Get
                Return ResourceManager.GetString("Obnoví_sa_preddefinované_rozlo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnoviť_pôvodný_názov() As String
            Get
                Return ResourceManager.GetString("Obnoviť_pôvodný_názov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnoviť_prednastavené_rozložen() As String
            Get
                Return ResourceManager.GetString("Obnoviť_prednastavené_rozložen", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnoviť_rozloženie_prvkov() As String
            Get
                Return ResourceManager.GetString("Obnoviť_rozloženie_prvkov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnoviť_rozloženie_stĺpcov() As String
            Get
                Return ResourceManager.GetString("Obnoviť_rozloženie_stĺpcov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnoviť_údaje_z_databázy_Ctrl() As String
            Get
                Return ResourceManager.GetString("Obnoviť_údaje_z_databázy_Ctrl", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnoviť_východzie_nastavenie_f() As String
            Get
                Return ResourceManager.GetString("Obnoviť_východzie_nastavenie_f", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obnoviť_východziu() As String
            Get
                Return ResourceManager.GetString("Obnoviť_východziu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obráťte_sa_na_Administrátora_a() As String
            Get
                Return ResourceManager.GetString("Obráťte_sa_na_Administrátora_a", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Obrazky() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Obrazky", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obrázky_jpg_jpg() As String
            Get
                Return ResourceManager.GetString("Obrázky_jpg_jpg", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obrázok() As String
            Get
                Return ResourceManager.GetString("Obrázok", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Obrázok_nie_je_možné_uložiť() As String
            Get
                Return ResourceManager.GetString("Obrázok_nie_je_možné_uložiť", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Od_0_Komu_1() As String
            Get
                Return ResourceManager.GetString("Od_0_Komu_1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odobrať_adresátov() As String
            Get
                Return ResourceManager.GetString("Odobrať_adresátov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odobrať_stĺpec_z_prehľadu() As String
            Get
                Return ResourceManager.GetString("Odobrať_stĺpec_z_prehľadu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odobrať_všetko_z_obľúbených() As String
            Get
                Return ResourceManager.GetString("Odobrať_všetko_z_obľúbených", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odobrať_z_obľúbených() As String
            Get
                Return ResourceManager.GetString("Odobrať_z_obľúbených", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odosielanie_mobilnej_notifikác() As String
            Get
                Return ResourceManager.GetString("Odosielanie_mobilnej_notifikác", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odstranenie_starých_Devexpres_() As String
            Get
                Return ResourceManager.GetString("Odstranenie_starých_Devexpres_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odstránených() As String
            Get
                Return ResourceManager.GetString("Odstránených", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odstrániť_0() As String
            Get
                Return ResourceManager.GetString("Odstrániť_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odstrániť_a_vypnúť_stĺpec_Alt_() As String
            Get
                Return ResourceManager.GetString("Odstrániť_a_vypnúť_stĺpec_Alt_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odstrániť_aj_ostatné_stĺpce_pr() As String
            Get
                Return ResourceManager.GetString("Odstrániť_aj_ostatné_stĺpce_pr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odstrániť_nadbytočné_0() As String
            Get
                Return ResourceManager.GetString("Odstrániť_nadbytočné_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odstrániť_osobu() As String
            Get
                Return ResourceManager.GetString("Odstrániť_osobu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odstrániť_pole() As String
            Get
                Return ResourceManager.GetString("Odstrániť_pole", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odstrániť_sĺpec_z_pohľadu_Ctrl() As String
            Get
                Return ResourceManager.GetString("Odstrániť_sĺpec_z_pohľadu_Ctrl", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odstrániť_všetky_polia() As String
            Get
                Return ResourceManager.GetString("Odstrániť_všetky_polia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odstraňujem_nepoužívané_oprávn() As String
            Get
                Return ResourceManager.GetString("Odstraňujem_nepoužívané_oprávn", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odznačiť_bod_trasy() As String
            Get
                Return ResourceManager.GetString("Odznačiť_bod_trasy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Odznačiť_všetky() As String
            Get
                Return ResourceManager.GetString("Odznačiť_všetky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Okno() As String
            Get
                Return ResourceManager.GetString("Okno", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Okno0() As String
            Get
                Return ResourceManager.GetString("Okno0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Operácia_môže_pri_väčšej_datab() As String
            Get
                Return ResourceManager.GetString("Operácia_môže_pri_väčšej_datab", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Operácia_môže_trvať_niekoľko_m() As String
            Get
                Return ResourceManager.GetString("Operácia_môže_trvať_niekoľko_m", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Operácia_môže_trvať_pár_minút() As String
            Get
                Return ResourceManager.GetString("Operácia_môže_trvať_pár_minút", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Opis_prehľadu() As String
            Get
                Return ResourceManager.GetString("Opis_prehľadu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Oprav() As String
            Get
                Return ResourceManager.GetString("Oprav", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Oprava_záznamu_CtrlO() As String
            Get
                Return ResourceManager.GetString("Oprava_záznamu_CtrlO", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OpravaXNO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OpravaXNO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Opravnenia() As String
            Get
                Return ResourceManager.GetString("Opravnenia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Optimalizácia_ukončená() As String
            Get
                Return ResourceManager.GetString("Optimalizácia_ukončená", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property order_properties() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("order_properties", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Originálny_názov() As String
            Get
                Return ResourceManager.GetString("Originálny_názov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otázka() As String
            Get
                Return ResourceManager.GetString("Otázka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otvára_sa_návrhár_šablón() As String
            Get
                Return ResourceManager.GetString("Otvára_sa_návrhár_šablón", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otvára_sa_návrhár_zostáv() As String
            Get
                Return ResourceManager.GetString("Otvára_sa_návrhár_zostáv", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otváram_návrhár_zostáv_pre() As String
            Get
                Return ResourceManager.GetString("Otváram_návrhár_zostáv_pre", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otváram_okno() As String
            Get
                Return ResourceManager.GetString("Otváram_okno", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otvorí_editačný_formulár_s_akt() As String
            Get
                Return ResourceManager.GetString("Otvorí_editačný_formulár_s_akt", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otvorí_editačný_formulár_s_nov() As String
            Get
                Return ResourceManager.GetString("Otvorí_editačný_formulár_s_nov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otvorí_spoločný_pohľad_0_formu() As String
            Get
                Return ResourceManager.GetString("Otvorí_spoločný_pohľad_0_formu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otvorí_vlastný_pohľad_0_formul() As String
            Get
                Return ResourceManager.GetString("Otvorí_vlastný_pohľad_0_formul", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otvorí_základný_pohľad_formulá() As String
            Get
                Return ResourceManager.GetString("Otvorí_základný_pohľad_formulá", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otvoriť() As String
            Get
                Return ResourceManager.GetString("Otvoriť", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otvoriť_stránku_na_stiahnutie_() As String
            Get
                Return ResourceManager.GetString("Otvoriť_stránku_na_stiahnutie_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otvoriť_súbor() As String
            Get
                Return ResourceManager.GetString("Otvoriť_súbor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otvoriť_súbore_Ano_aleho_prepi() As String
            Get
                Return ResourceManager.GetString("Otvoriť_súbore_Ano_aleho_prepi", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Otvoriť_záznam() As String
            Get
                Return ResourceManager.GetString("Otvoriť_záznam", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook161() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Outlook161", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Ovládač_VPFOLEDDB() As String
            Get
                Return ResourceManager.GetString("Ovládač_VPFOLEDDB", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property označené() As String
            Get
                Return ResourceManager.GetString("označené", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property označené_stĺpce() As String
            Get
                Return ResourceManager.GetString("označené_stĺpce", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property označený() As String
            Get
                Return ResourceManager.GetString("označený", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property označených() As String
            Get
                Return ResourceManager.GetString("označených", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Označí_vybrané_záznamy_ako_pre() As String
            Get
                Return ResourceManager.GetString("Označí_vybrané_záznamy_ako_pre", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Označiť_ako_bod_trasy() As String
            Get
                Return ResourceManager.GetString("Označiť_ako_bod_trasy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Označiť_ako_prečítané__nepreč() As String
            Get
                Return ResourceManager.GetString("Označiť_ako_prečítané__nepreč", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
