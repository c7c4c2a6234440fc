Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ObneDor.Fw.Data.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property _0_chyba_GUID_1_Popis_2() As String
            Get
                Return ResourceManager.GetString("_0_chyba_GUID_1_Popis_2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_Export_databázy_bol_predčas() As String
            Get
                Return ResourceManager.GetString("_0_Export_databázy_bol_predčas", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_Kopíruje_sa_tabuľka_1_ktorá() As String
            Get
                Return ResourceManager.GetString("_0_Kopíruje_sa_tabuľka_1_ktorá", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Export_do_databazy_0_ukončený() As String
            Get
                Return ResourceManager.GetString("_Export_do_databazy_0_ukončený", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _musí_byť_vyplnené() As String
            Get
                Return ResourceManager.GetString("_musí_byť_vyplnené", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _nesmie_byt_prazdny() As String
            Get
                Return ResourceManager.GetString("_nesmie_byt_prazdny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Štartuje_export_do_databazy_0() As String
            Get
                Return ResourceManager.GetString("_Štartuje_export_do_databazy_0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _stlpec_0_1() As String
            Get
                Return ResourceManager.GetString("_stlpec_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _tabuľka_0_1() As String
            Get
                Return ResourceManager.GetString("_tabuľka_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Typ_SQL() As String
            Get
                Return ResourceManager.GetString("_Typ_SQL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Administrácia_systému() As String
            Get
                Return ResourceManager.GetString("Administrácia_systému", resourceCulture)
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
        
        Friend ReadOnly Property Agenda() As String
            Get
                Return ResourceManager.GetString("Agenda", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aktualizácia_dát() As String
            Get
                Return ResourceManager.GetString("Aktualizácia_dát", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aktualna() As String
            Get
                Return ResourceManager.GetString("Aktualna", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aplikácia_0_má_zamknutý_rok_1() As String
            Get
                Return ResourceManager.GetString("Aplikácia_0_má_zamknutý_rok_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bez_tabuľky() As String
            Get
                Return ResourceManager.GetString("Bez_tabuľky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Chyba() As String
            Get
                Return ResourceManager.GetString("Chyba", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Chyba_pri_výmaze() As String
            Get
                Return ResourceManager.GetString("Chyba_pri_výmaze", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Chyba0() As String
            Get
                Return ResourceManager.GetString("Chyba0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Číselníky() As String
            Get
                Return ResourceManager.GetString("Číselníky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Citanie() As String
            Get
                Return ResourceManager.GetString("Citanie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Databaza() As String
            Get
                Return ResourceManager.GetString("Databaza", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dátum_0() As String
            Get
                Return ResourceManager.GetString("Dátum_0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dátum_dokladu_musí_byť_v_roku_() As String
            Get
                Return ResourceManager.GetString("Dátum_dokladu_musí_byť_v_roku_", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DB_spojenie_0_V_1() As String
            Get
                Return ResourceManager.GetString("DB_spojenie_0_V_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Def_výraz() As String
            Get
                Return ResourceManager.GetString("Def_výraz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Def_výraz0() As String
            Get
                Return ResourceManager.GetString("Def_výraz0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Defaultne() As String
            Get
                Return ResourceManager.GetString("Defaultne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dovolí_editovať_datové_prostre() As String
            Get
                Return ResourceManager.GetString("Dovolí_editovať_datové_prostre", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dovolí_exportovať_databázu() As String
            Get
                Return ResourceManager.GetString("Dovolí_exportovať_databázu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dovolí_hromadné_schvaľovanie() As String
            Get
                Return ResourceManager.GetString("Dovolí_hromadné_schvaľovanie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dovolí_vykonať_hromadnú_zmenu_() As String
            Get
                Return ResourceManager.GetString("Dovolí_vykonať_hromadnú_zmenu_", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dovolí_zmenu_spoločných_pohľad() As String
            Get
                Return ResourceManager.GetString("Dovolí_zmenu_spoločných_pohľad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Duplicitná_hodnota_kľúčových_d() As String
            Get
                Return ResourceManager.GetString("Duplicitná_hodnota_kľúčových_d", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Duplicitné_login_meno() As String
            Get
                Return ResourceManager.GetString("Duplicitné_login_meno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Duplicitné_meno_skupiny() As String
            Get
                Return ResourceManager.GetString("Duplicitné_meno_skupiny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Duplicitný_text() As String
            Get
                Return ResourceManager.GetString("Duplicitný_text", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Funkcia_0() As String
            Get
                Return ResourceManager.GetString("Funkcia_0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Funkcia_bola_presunutá_do_SunS() As String
            Get
                Return ResourceManager.GetString("Funkcia_bola_presunutá_do_SunS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Hľadané_DLL_súbory() As String
            Get
                Return ResourceManager.GetString("Hľadané_DLL_súbory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Hľadanie_v_tabuľkách() As String
            Get
                Return ResourceManager.GetString("Hľadanie_v_tabuľkách", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Hlavné_nastavenia_aplikácie() As String
            Get
                Return ResourceManager.GetString("Hlavné_nastavenia_aplikácie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ignorovať_oprávnenia() As String
            Get
                Return ResourceManager.GetString("Ignorovať_oprávnenia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Import_Export() As String
            Get
                Return ResourceManager.GetString("Import_Export", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Import_Export_do_Navision() As String
            Get
                Return ResourceManager.GetString("Import_Export_do_Navision", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Import_nastavení_iným_používat() As String
            Get
                Return ResourceManager.GetString("Import_nastavení_iným_používat", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Import_z_XLS() As String
            Get
                Return ResourceManager.GetString("Import_z_XLS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Informacia_o_priebehu_1_0() As String
            Get
                Return ResourceManager.GetString("Informacia_o_priebehu_1_0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Koniec_0_dd_MM_yyy_HH_mm_ss_2_() As String
            Get
                Return ResourceManager.GetString("Koniec_0_dd_MM_yyy_HH_mm_ss_2_", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Konverzia_tabuľky_neprebehla() As String
            Get
                Return ResourceManager.GetString("Konverzia_tabuľky_neprebehla", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Kopia() As String
            Get
                Return ResourceManager.GetString("Kopia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LogDatumVytvorenia() As String
            Get
                Return ResourceManager.GetString("LogDatumVytvorenia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LogDatumZmeny() As String
            Get
                Return ResourceManager.GetString("LogDatumZmeny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Login_meno_nesmie_byť_prázdne() As String
            Get
                Return ResourceManager.GetString("Login_meno_nesmie_byť_prázdne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LogVytvorilLogin() As String
            Get
                Return ResourceManager.GetString("LogVytvorilLogin", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LogZmenilLogin() As String
            Get
                Return ResourceManager.GetString("LogZmenilLogin", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Max() As String
            Get
                Return ResourceManager.GetString("Max", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Meniť_nastavenie_ukladania_prí() As String
            Get
                Return ResourceManager.GetString("Meniť_nastavenie_ukladania_prí", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Meno_skupiny_nesmie_byť_prázdn() As String
            Get
                Return ResourceManager.GetString("Meno_skupiny_nesmie_byť_prázdn", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Min() As String
            Get
                Return ResourceManager.GetString("Min", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Modifikovat_Oasis_polia_v_CRM() As String
            Get
                Return ResourceManager.GetString("Modifikovat_Oasis_polia_v_CRM", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nastaviť_automatické_prihlásen() As String
            Get
                Return ResourceManager.GetString("Nastaviť_automatické_prihlásen", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nastaviť_externý_prístup_použí() As String
            Get
                Return ResourceManager.GetString("Nastaviť_externý_prístup_použí", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nazov() As String
            Get
                Return ResourceManager.GetString("Nazov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Názov_dátového_prostredia_nesm() As String
            Get
                Return ResourceManager.GetString("Názov_dátového_prostredia_nesm", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neexistuje() As String
            Get
                Return ResourceManager.GetString("Neexistuje", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nekontrolujem_kontrola_uz_preb() As String
            Get
                Return ResourceManager.GetString("Nekontrolujem_kontrola_uz_preb", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nemám_žiadny_SQL_príkaz() As String
            Get
                Return ResourceManager.GetString("Nemám_žiadny_SQL_príkaz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nemáte_oprávnenie_meniť_tento_() As String
            Get
                Return ResourceManager.GetString("Nemáte_oprávnenie_meniť_tento_", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nemáte_oprávnenie_zapisovať_no() As String
            Get
                Return ResourceManager.GetString("Nemáte_oprávnenie_zapisovať_no", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nemáte_oprávnenie_zrušiť_tento() As String
            Get
                Return ResourceManager.GetString("Nemáte_oprávnenie_zrušiť_tento", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nemôžte_výmazať_0_skupinu() As String
            Get
                Return ResourceManager.GetString("Nemôžte_výmazať_0_skupinu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nemôžte_výmazať_0_užívateľa() As String
            Get
                Return ResourceManager.GetString("Nemôžte_výmazať_0_užívateľa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nemôžte_výmazať_tuto_skupinu_j() As String
            Get
                Return ResourceManager.GetString("Nemôžte_výmazať_tuto_skupinu_j", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nemôžte_výmazavať_skupiny_užív() As String
            Get
                Return ResourceManager.GetString("Nemôžte_výmazavať_skupiny_užív", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nemôžte_výmazavať_užívateľov_N() As String
            Get
                Return ResourceManager.GetString("Nemôžte_výmazavať_užívateľov_N", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nenačítal_0() As String
            Get
                Return ResourceManager.GetString("Nenačítal_0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nenašiel_som_staršie_verzie_De() As String
            Get
                Return ResourceManager.GetString("Nenašiel_som_staršie_verzie_De", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nepodarilo_sa_importovať_nasta() As String
            Get
                Return ResourceManager.GetString("Nepodarilo_sa_importovať_nasta", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nepodarilo_sa_pridať_enum_0_do() As String
            Get
                Return ResourceManager.GetString("Nepodarilo_sa_pridať_enum_0_do", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nepodarilo_sa_pridať_väzbu_0_d() As String
            Get
                Return ResourceManager.GetString("Nepodarilo_sa_pridať_väzbu_0_d", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nepodarilo_sa_skomprimovať_nas() As String
            Get
                Return ResourceManager.GetString("Nepodarilo_sa_skomprimovať_nas", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nepodarilo_sa_zálohovať_nastav() As String
            Get
                Return ResourceManager.GetString("Nepodarilo_sa_zálohovať_nastav", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neprebehol_0() As String
            Get
                Return ResourceManager.GetString("Neprebehol_0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neprebehol_0_1_2() As String
            Get
                Return ResourceManager.GetString("Neprebehol_0_1_2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nesprávny_commit_zápisu() As String
            Get
                Return ResourceManager.GetString("Nesprávny_commit_zápisu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neuviedli_ste_nazov_konvertova() As String
            Get
                Return ResourceManager.GetString("Neuviedli_ste_nazov_konvertova", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neznamy() As String
            Get
                Return ResourceManager.GetString("Neznamy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nic() As String
            Get
                Return ResourceManager.GetString("Nic", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nie() As String
            Get
                Return ResourceManager.GetString("Nie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nie_je_možné_pripojenie_na_dat() As String
            Get
                Return ResourceManager.GetString("Nie_je_možné_pripojenie_na_dat", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nie_je_možné_spojenie_na_defau() As String
            Get
                Return ResourceManager.GetString("Nie_je_možné_spojenie_na_defau", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nie_je_zadaný_SQL_vyberový_výr() As String
            Get
                Return ResourceManager.GetString("Nie_je_zadaný_SQL_vyberový_výr", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nie_možné_uložiť_niektoré_dáta() As String
            Get
                Return ResourceManager.GetString("Nie_možné_uložiť_niektoré_dáta", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nízka() As String
            Get
                Return ResourceManager.GetString("Nízka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Normálna() As String
            Get
                Return ResourceManager.GetString("Normálna", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Novy() As String
            Get
                Return ResourceManager.GetString("Novy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Opakovat() As String
            Get
                Return ResourceManager.GetString("Opakovat", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Oprava() As String
            Get
                Return ResourceManager.GetString("Oprava", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OpravnenieDPH() As String
            Get
                Return ResourceManager.GetString("OpravnenieDPH", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Osoby() As String
            Get
                Return ResourceManager.GetString("Osoby", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Oznam() As String
            Get
                Return ResourceManager.GetString("Oznam", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Počet() As String
            Get
                Return ResourceManager.GetString("Počet", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Počet_zmenených_záznamov() As String
            Get
                Return ResourceManager.GetString("Počet_zmenených_záznamov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Počet0() As String
            Get
                Return ResourceManager.GetString("Počet0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pole_0_má_neplatnú_hodnotu() As String
            Get
                Return ResourceManager.GetString("Pole_0_má_neplatnú_hodnotu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pole_0_v_tabuľke_1_neexistuje() As String
            Get
                Return ResourceManager.GetString("Pole_0_v_tabuľke_1_neexistuje", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PoslatSpravu() As String
            Get
                Return ResourceManager.GetString("PoslatSpravu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property použité() As String
            Get
                Return ResourceManager.GetString("použité", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Používateľ_0() As String
            Get
                Return ResourceManager.GetString("Používateľ_0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Používateľ_musí_byť_vybraný() As String
            Get
                Return ResourceManager.GetString("Používateľ_musí_byť_vybraný", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Používateľ_nemá_právo_na_mazan() As String
            Get
                Return ResourceManager.GetString("Používateľ_nemá_právo_na_mazan", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pouzivatelia() As String
            Get
                Return ResourceManager.GetString("Pouzivatelia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Povolené() As String
            Get
                Return ResourceManager.GetString("Povolené", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Povoliť_schvaľovanie() As String
            Get
                Return ResourceManager.GetString("Povoliť_schvaľovanie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pracovne_zaradenie() As String
            Get
                Return ResourceManager.GetString("Pracovne_zaradenie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Práve_prebieha_konverzia() As String
            Get
                Return ResourceManager.GetString("Práve_prebieha_konverzia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prazdne() As String
            Get
                Return ResourceManager.GetString("Prazdne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prebieha_inicializácia_číselní() As String
            Get
                Return ResourceManager.GetString("Prebieha_inicializácia_číselní", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prebieha_inicializácia_oprávne() As String
            Get
                Return ResourceManager.GetString("Prebieha_inicializácia_oprávne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prebieha_inicializácia_oprávne0() As String
            Get
                Return ResourceManager.GetString("Prebieha_inicializácia_oprávne0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prebieha_konverzia_tabuliek() As String
            Get
                Return ResourceManager.GetString("Prebieha_konverzia_tabuliek", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prebieha_načitavanie_zoznamu_t() As String
            Get
                Return ResourceManager.GetString("Prebieha_načitavanie_zoznamu_t", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prebieha_výmaz_indexov() As String
            Get
                Return ResourceManager.GetString("Prebieha_výmaz_indexov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prebieha_výmaz_referenčných_in() As String
            Get
                Return ResourceManager.GetString("Prebieha_výmaz_referenčných_in", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PredajShop() As String
            Get
                Return ResourceManager.GetString("PredajShop", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prezeranie() As String
            Get
                Return ResourceManager.GetString("Prezeranie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Priebeh_doplnania_stlpcov() As String
            Get
                Return ResourceManager.GetString("Priebeh_doplnania_stlpcov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Priebeh_ročnej_uzávierky() As String
            Get
                Return ResourceManager.GetString("Priebeh_ročnej_uzávierky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Priemer() As String
            Get
                Return ResourceManager.GetString("Priemer", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prístup_do_agendy_CMMS() As String
            Get
                Return ResourceManager.GetString("Prístup_do_agendy_CMMS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prístup_do_agendy_CRM() As String
            Get
                Return ResourceManager.GetString("Prístup_do_agendy_CRM", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prístup_do_agendy_MELVAVEL() As String
            Get
                Return ResourceManager.GetString("Prístup_do_agendy_MELVAVEL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prístup_do_agendy_ESC() As String
            Get
                Return ResourceManager.GetString("Prístup_do_agendy_ESC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prístup_do_agendy_ESW() As String
            Get
                Return ResourceManager.GetString("Prístup_do_agendy_ESW", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prístup_do_agendy_JU() As String
            Get
                Return ResourceManager.GetString("Prístup_do_agendy_JU", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prístup_do_agendy_OASIS() As String
            Get
                Return ResourceManager.GetString("Prístup_do_agendy_OASIS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prístup_do_agendy_PAM() As String
            Get
                Return ResourceManager.GetString("Prístup_do_agendy_PAM", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prístup_do_agendy_PRO() As String
            Get
                Return ResourceManager.GetString("Prístup_do_agendy_PRO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prístup_do_agendy_PU() As String
            Get
                Return ResourceManager.GetString("Prístup_do_agendy_PU", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prístup_do_agendy_SHOP() As String
            Get
                Return ResourceManager.GetString("Prístup_do_agendy_SHOP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prístup_do_agendy_UTZ() As String
            Get
                Return ResourceManager.GetString("Prístup_do_agendy_UTZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prístup_do_agendy_VTZ() As String
            Get
                Return ResourceManager.GetString("Prístup_do_agendy_VTZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prístup_do_správy_všetkých_tab() As String
            Get
                Return ResourceManager.GetString("Prístup_do_správy_všetkých_tab", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Problémy_pri_konverzii() As String
            Get
                Return ResourceManager.GetString("Problémy_pri_konverzii", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prostredie() As String
            Get
                Return ResourceManager.GetString("Prostredie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Režim() As String
            Get
                Return ResourceManager.GetString("Režim", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Schvalovanie() As String
            Get
                Return ResourceManager.GetString("Schvalovanie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Skupina() As String
            Get
                Return ResourceManager.GetString("Skupina", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Skúste_odstrániť_zámok_ReadOnl() As String
            Get
                Return ResourceManager.GetString("Skúste_odstrániť_zámok_ReadOnl", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Spolocne() As String
            Get
                Return ResourceManager.GetString("Spolocne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Spolu_bolo_exportovanch_0_tabu() As String
            Get
                Return ResourceManager.GetString("Spolu_bolo_exportovanch_0_tabu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Správa_oprávnení() As String
            Get
                Return ResourceManager.GetString("Správa_oprávnení", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Správa_oprávnení_na_zázname() As String
            Get
                Return ResourceManager.GetString("Správa_oprávnení_na_zázname", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Správa_používateľov() As String
            Get
                Return ResourceManager.GetString("Správa_používateľov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Správa_stĺpcov() As String
            Get
                Return ResourceManager.GetString("Správa_stĺpcov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Spravovat_ciselnik_DPH() As String
            Get
                Return ResourceManager.GetString("Spravovat_ciselnik_DPH", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SQL_vyraz_SELECT() As String
            Get
                Return ResourceManager.GetString("SQL_vyraz_SELECT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Stav_spojenia_0() As String
            Get
                Return ResourceManager.GetString("Stav_spojenia_0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Súbor_je_zamknutý() As String
            Get
                Return ResourceManager.GetString("Súbor_je_zamknutý", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Súbor_mal_neplatný_názov() As String
            Get
                Return ResourceManager.GetString("Súbor_mal_neplatný_názov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sum() As String
            Get
                Return ResourceManager.GetString("Sum", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property System() As String
            Get
                Return ResourceManager.GetString("System", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Systém() As String
            Get
                Return ResourceManager.GetString("Systém", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Systémové_oprávnenia() As String
            Get
                Return ResourceManager.GetString("Systémové_oprávnenia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Tabuľka() As String
            Get
                Return ResourceManager.GetString("Tabuľka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Telefón_0() As String
            Get
                Return ResourceManager.GetString("Telefón_0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Tento_záznam_je_použitý_ako_re() As String
            Get
                Return ResourceManager.GetString("Tento_záznam_je_použitý_ako_re", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Text_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text_obsahuje_nepovolené_znaky() As String
            Get
                Return ResourceManager.GetString("Text_obsahuje_nepovolené_znaky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Tlaková_skúška() As String
            Get
                Return ResourceManager.GetString("Tlaková_skúška", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Typ_databázy() As String
            Get
                Return ResourceManager.GetString("Typ_databázy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Typ_nesmie_byť_nulový() As String
            Get
                Return ResourceManager.GetString("Typ_nesmie_byť_nulový", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ukladám_dáta() As String
            Get
                Return ResourceManager.GetString("Ukladám_dáta", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Umožní_nastaviť_zastupovanie_iným_používateľom() As String
            Get
                Return ResourceManager.GetString("Umožní_nastaviť_zastupovanie_iným_používateľom", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Umožní_zmeniť_heslo() As String
            Get
                Return ResourceManager.GetString("Umožní_zmeniť_heslo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Update() As String
            Get
                Return ResourceManager.GetString("Update", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Upgrade() As String
            Get
                Return ResourceManager.GetString("Upgrade", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Verzia_EXE_0_DX_1() As String
            Get
                Return ResourceManager.GetString("Verzia_EXE_0_DX_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VFP() As String
            Get
                Return ResourceManager.GetString("VFP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vidieť_maržu() As String
            Get
                Return ResourceManager.GetString("Vidieť_maržu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Viditelnost() As String
            Get
                Return ResourceManager.GetString("Viditelnost", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vlastná_organizácia_0() As String
            Get
                Return ResourceManager.GetString("Vlastná_organizácia_0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vlastne() As String
            Get
                Return ResourceManager.GetString("Vlastne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vlastné() As String
            Get
                Return ResourceManager.GetString("Vlastné", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VlastnéSkupina() As String
            Get
                Return ResourceManager.GetString("VlastnéSkupina", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vlastník_záznamu() As String
            Get
                Return ResourceManager.GetString("Vlastník_záznamu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Všetky() As String
            Get
                Return ResourceManager.GetString("Všetky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vymaz() As String
            Get
                Return ResourceManager.GetString("Vymaz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Výraz() As String
            Get
                Return ResourceManager.GetString("Výraz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vysoká() As String
            Get
                Return ResourceManager.GetString("Vysoká", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vystraha() As String
            Get
                Return ResourceManager.GetString("Vystraha", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property XpoServerCollectionFlagger_nem() As String
            Get
                Return ResourceManager.GetString("XpoServerCollectionFlagger_nem", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Začiatok_0_dd_MM_yyy_HH_mm_ss_() As String
            Get
                Return ResourceManager.GetString("Začiatok_0_dd_MM_yyy_HH_mm_ss_", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zakaz() As String
            Get
                Return ResourceManager.GetString("Zakaz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zakázané() As String
            Get
                Return ResourceManager.GetString("Zakázané", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zálohovanie() As String
            Get
                Return ResourceManager.GetString("Zálohovanie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zapis() As String
            Get
                Return ResourceManager.GetString("Zapis", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property záznam() As String
            Get
                Return ResourceManager.GetString("záznam", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Záznam_1_0_2_Oid_3_nie_je_možn() As String
            Get
                Return ResourceManager.GetString("Záznam_1_0_2_Oid_3_nie_je_možn", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Záznam_je_použitý_ako_referenc() As String
            Get
                Return ResourceManager.GetString("Záznam_je_použitý_ako_referenc", resourceCulture)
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
        
        Friend ReadOnly Property Žiadne() As String
            Get
                Return ResourceManager.GetString("Žiadne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zlý_Web_DB_provider() As String
            Get
                Return ResourceManager.GetString("Zlý_Web_DB_provider", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zobraziť_ceny_v_zariadeniach_p() As String
            Get
                Return ResourceManager.GetString("Zobraziť_ceny_v_zariadeniach_p", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zobraziť_tlačidlo_Už_nepripomí() As String
            Get
                Return ResourceManager.GetString("Zobraziť_tlačidlo_Už_nepripomí", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zrusit() As String
            Get
                Return ResourceManager.GetString("Zrusit", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
