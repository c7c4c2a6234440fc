Option Strict On
Option Explicit On

Namespace My.Resources
    
    Partial Friend Module Resources
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calendar_selection_month() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calendar_selection_month", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Card_Edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Card_Edit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;čas&apos;.
        '''</summary>
        Friend ReadOnly Property čas() As String
            Get
                Return ResourceManager.GetString("čas", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Categories() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Categories", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Celkové trvanie: {0} (hh:mm:ss.fff)&apos;.
        '''</summary>
        Friend ReadOnly Property Celkové_trvanie_0_hh_mm_ss_fff() As String
            Get
                Return ResourceManager.GetString("Celkové_trvanie_0_hh_mm_ss_fff", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Celkový počet príloh: {0} (z toho inline: {1})&apos;.
        '''</summary>
        Friend ReadOnly Property Celkový_počet_príloh_0_z_toho_() As String
            Get
                Return ResourceManager.GetString("Celkový_počet_príloh_0_z_toho_", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;cesta&apos;.
        '''</summary>
        Friend ReadOnly Property Cesta() As String
            Get
                Return ResourceManager.GetString("Cesta", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cesta_0_1() As String
            Get
                Return ResourceManager.GetString("Cesta_0_1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Cesta a databáza&apos;.
        '''</summary>
        Friend ReadOnly Property Cesta_a_databáza() As String
            Get
                Return ResourceManager.GetString("Cesta_a_databáza", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Cesta k súboru&apos;.
        '''</summary>
        Friend ReadOnly Property Cesta_k_súboru() As String
            Get
                Return ResourceManager.GetString("Cesta_k_súboru", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Cesta k súboru: 
        '''&apos;.
        '''</summary>
        Friend ReadOnly Property Cesta_k_súboru0() As String
            Get
                Return ResourceManager.GetString("Cesta_k_súboru0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cesta_trvanie_0_n0_1_00() As String
            Get
                Return ResourceManager.GetString("Cesta_trvanie_0_n0_1_00", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cesta_vzdialenosť_0_n1_km() As String
            Get
                Return ResourceManager.GetString("Cesta_vzdialenosť_0_n1_km", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;CFG súbory&apos;.
        '''</summary>
        Friend ReadOnly Property CFG_súbory() As String
            Get
                Return ResourceManager.GetString("CFG_súbory", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property chartgridlineshorizontal_none() As DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("chartgridlineshorizontal_none", resourceCulture)
                Return CType(obj,DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chcete ho obnoviť?&apos;.
        '''</summary>
        Friend ReadOnly Property Chcet_ho_obnoviť() As String
            Get
                Return ResourceManager.GetString("Chcet_ho_obnoviť", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chcete ho aj napriek tomu prihlásiť do aplikácie?&apos;.
        '''</summary>
        Friend ReadOnly Property Chcete_ho_aj_napriek_tomu_prih() As String
            Get
                Return ResourceManager.GetString("Chcete_ho_aj_napriek_tomu_prih", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chcete otvoriť exportovaný súbor?&apos;.
        '''</summary>
        Friend ReadOnly Property Chcete_otvoriť_exportovaný_súb() As String
            Get
                Return ResourceManager.GetString("Chcete_otvoriť_exportovaný_súb", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chcete prerušiť mazanie zvyšných označených záznamov?&apos;.
        '''</summary>
        Friend ReadOnly Property Chcete_prerušiť_mazanie_zvyšný() As String
            Get
                Return ResourceManager.GetString("Chcete_prerušiť_mazanie_zvyšný", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chcete prerušiť vkladanie súboru?&apos;.
        '''</summary>
        Friend ReadOnly Property Chcete_prerušiť_vkladanie_súbo() As String
            Get
                Return ResourceManager.GetString("Chcete_prerušiť_vkladanie_súbo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chcete skonvertovať stĺpce v tomto pohľade?&apos;.
        '''</summary>
        Friend ReadOnly Property Chcete_skonvertovať_stĺpce_v_t() As String
            Get
                Return ResourceManager.GetString("Chcete_skonvertovať_stĺpce_v_t", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chcete skutočne odstrániť {0} označených záznamov?&apos;.
        '''</summary>
        Friend ReadOnly Property Chcete_skutočne_odstrániť_0_oz() As String
            Get
                Return ResourceManager.GetString("Chcete_skutočne_odstrániť_0_oz", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chcete ukončiť aplikáciu?&apos;.
        '''</summary>
        Friend ReadOnly Property Chcete_ukončiť_aplikáciu() As String
            Get
                Return ResourceManager.GetString("Chcete_ukončiť_aplikáciu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chcete uložiť zmenené nastavenia?&apos;.
        '''</summary>
        Friend ReadOnly Property Chcete_uložiť_zmenené_nastaven() As String
            Get
                Return ResourceManager.GetString("Chcete_uložiť_zmenené_nastaven", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chcete uložiť zmeny?&apos;.
        '''</summary>
        Friend ReadOnly Property Chcete_uložiť_zmeny() As String
            Get
                Return ResourceManager.GetString("Chcete_uložiť_zmeny", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chcete uložiť zmeny vykonané v obrazovkách?&apos;.
        '''</summary>
        Friend ReadOnly Property Chcete_uložiť_zmeny_vykonané_v() As String
            Get
                Return ResourceManager.GetString("Chcete_uložiť_zmeny_vykonané_v", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chcete uložiť zmeny vykonané v obrazovke: {0}?&apos;.
        '''</summary>
        Friend ReadOnly Property Chcete_uložiť_zmeny_vykonané_v0() As String
            Get
                Return ResourceManager.GetString("Chcete_uložiť_zmeny_vykonané_v0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chyba&apos;.
        '''</summary>
        Friend ReadOnly Property Chyba() As String
            Get
                Return ResourceManager.GetString("Chyba", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chyba: {0}&apos;.
        '''</summary>
        Friend ReadOnly Property Chyba_0() As String
            Get
                Return ResourceManager.GetString("Chyba_0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chýba DC&apos;.
        '''</summary>
        Friend ReadOnly Property Chýba_DC() As String
            Get
                Return ResourceManager.GetString("Chýba_DC", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chýba knižnica DevExpress.Xtra&apos;.
        '''</summary>
        Friend ReadOnly Property Chýba_knižnica_DevExpress_Xtra() As String
            Get
                Return ResourceManager.GetString("Chýba_knižnica_DevExpress_Xtra", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chýba SDF&apos;.
        '''</summary>
        Friend ReadOnly Property Chýba_SDF() As String
            Get
                Return ResourceManager.GetString("Chýba_SDF", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chýba v EcoSunDataRes&apos;.
        '''</summary>
        Friend ReadOnly Property Chýba_v_EcoSunDataRes() As String
            Get
                Return ResourceManager.GetString("Chýba_v_EcoSunDataRes", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chýba v FwDataRes&apos;.
        '''</summary>
        Friend ReadOnly Property Chýba_v_FwDataRes() As String
            Get
                Return ResourceManager.GetString("Chýba_v_FwDataRes", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chybná definícia pripojenia.&apos;.
        '''</summary>
        Friend ReadOnly Property Chybná_definícia_pripojenia() As String
            Get
                Return ResourceManager.GetString("Chybná_definícia_pripojenia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chybne DXDisplayName&apos;.
        '''</summary>
        Friend ReadOnly Property Chybne_DXDisplayName() As String
            Get
                Return ResourceManager.GetString("Chybne_DXDisplayName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Chybové hlásenie&apos;.
        '''</summary>
        Friend ReadOnly Property Chybové_hlásenie() As String
            Get
                Return ResourceManager.GetString("Chybové_hlásenie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Číselník F3&apos;.
        '''</summary>
        Friend ReadOnly Property Číselník_F3() As String
            Get
                Return ResourceManager.GetString("Číselník_F3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Číselník F30&apos;.
        '''</summary>
        Friend ReadOnly Property Číselník_F30() As String
            Get
                Return ResourceManager.GetString("Číselník_F30", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Číselník F31&apos;.
        '''</summary>
        Friend ReadOnly Property Číselník_F31() As String
            Get
                Return ResourceManager.GetString("Číselník_F31", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property close_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("close_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property close_16x161() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("close_16x161", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property close_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("close_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property close_32x321() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("close_32x321", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property collapse() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("collapse", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Copy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Copy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property crossdatasourcefiltering_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("crossdatasourcefiltering_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property customizegrid_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("customizegrid_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property customizegrid_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("customizegrid_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CustomizeLayout() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CustomizeLayout", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Ďalší&apos;.
        '''</summary>
        Friend ReadOnly Property Ďalší() As String
            Get
                Return ResourceManager.GetString("Ďalší", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Dashboard dizajnér&apos;.
        '''</summary>
        Friend ReadOnly Property Dashboard_dizajnér() As String
            Get
                Return ResourceManager.GetString("Dashboard_dizajnér", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;DAT súbory&apos;.
        '''</summary>
        Friend ReadOnly Property DAT_súbory() As String
            Get
                Return ResourceManager.GetString("DAT_súbory", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Dáta z OASISu&apos;.
        '''</summary>
        Friend ReadOnly Property Dáta_z_OASISu() As String
            Get
                Return ResourceManager.GetString("Dáta_z_OASISu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Database() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Database", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Database_Backup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Database_Backup", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Database_Options() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Database_Options", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Database_Save() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Database_Save", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Database_Schema() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Database_Schema", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Database_Tools() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Database_Tools", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Database_View() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Database_View", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Database_Wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Database_Wizard", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DatabaseInit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DatabaseInit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DatabaseKonvRocne() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DatabaseKonvRocne", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Databáza&apos;.
        '''</summary>
        Friend ReadOnly Property Databáza() As String
            Get
                Return ResourceManager.GetString("Databáza", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;DATABÁZA: {0}&apos;.
        '''</summary>
        Friend ReadOnly Property DATABÁZA_0() As String
            Get
                Return ResourceManager.GetString("DATABÁZA_0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Databáza info&apos;.
        '''</summary>
        Friend ReadOnly Property Databáza_info() As String
            Get
                Return ResourceManager.GetString("Databáza_info", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Dátové prostredia&apos;.
        '''</summary>
        Friend ReadOnly Property Dátové_prostredia() As String
            Get
                Return ResourceManager.GetString("Dátové_prostredia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Dátové prostredie je použité a otvorené.&apos;.
        '''</summary>
        Friend ReadOnly Property Dátové_prostredie_je_použité_a() As String
            Get
                Return ResourceManager.GetString("Dátové_prostredie_je_použité_a", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Dátove prostredie je už vytvorené a je použité&apos;.
        '''</summary>
        Friend ReadOnly Property Dátove_prostredie_je_už_vytvor() As String
            Get
                Return ResourceManager.GetString("Dátove_prostredie_je_už_vytvor", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Dátum: {0}&apos;.
        '''</summary>
        Friend ReadOnly Property Dátum_0() As String
            Get
                Return ResourceManager.GetString("Dátum_0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;DÁTUM/ČAS&apos;.
        '''</summary>
        Friend ReadOnly Property DÁTUM_ČAS() As String
            Get
                Return ResourceManager.GetString("DÁTUM_ČAS", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Dátum EXE: {0} {1}&apos;.
        '''</summary>
        Friend ReadOnly Property Dátum_EXE_0_1() As String
            Get
                Return ResourceManager.GetString("Dátum_EXE_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dátum_OD_musí_byť_menší_ako_dá() As String
            Get
                Return ResourceManager.GetString("Dátum_OD_musí_byť_menší_ako_dá", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property db_refresh() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("db_refresh", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;DB spojenie: {0} V: {1}&apos;.
        '''</summary>
        Friend ReadOnly Property DB_spojenie_0_V_1() As String
            Get
                Return ResourceManager.GetString("DB_spojenie_0_V_1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dbTable() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dbTable", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dbTableExport() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dbTableExport", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dbTableFieldAdd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dbTableFieldAdd", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dbTableFieldChooser() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dbTableFieldChooser", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dbTableFieldDelete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dbTableFieldDelete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dbTableFieldEdit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dbTableFieldEdit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dbTableFieldRemove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dbTableFieldRemove", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dbTableFieldReset() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dbTableFieldReset", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dbTableFieldSave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dbTableFieldSave", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dbTableFilter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dbTableFilter", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dbTableOptions() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dbTableOptions", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dbTableRow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dbTableRow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;definícia&apos;.
        '''</summary>
        Friend ReadOnly Property definícia() As String
            Get
                Return ResourceManager.GetString("definícia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Definícia bola obnovená zo zálohy&apos;.
        '''</summary>
        Friend ReadOnly Property Definícia_bola_obnovená_zo_zál() As String
            Get
                Return ResourceManager.GetString("Definícia_bola_obnovená_zo_zál", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Definícia bola odložená do zálohy&apos;.
        '''</summary>
        Friend ReadOnly Property Definícia_bola_odložená_do_zál() As String
            Get
                Return ResourceManager.GetString("Definícia_bola_odložená_do_zál", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Definícia tlačovej zostavy bola skopírovaná do dokumentu&apos;.
        '''</summary>
        Friend ReadOnly Property Definícia_tlačovej_zostavy_bol() As String
            Get
                Return ResourceManager.GetString("Definícia_tlačovej_zostavy_bol", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Definícia tlačovej zostavy je záložnej kópii.&apos;.
        '''</summary>
        Friend ReadOnly Property Definícia_tlačovej_zostavy_je_() As String
            Get
                Return ResourceManager.GetString("Definícia_tlačovej_zostavy_je_", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Definícia: {0}&apos;.
        '''</summary>
        Friend ReadOnly Property Definícia0() As String
            Get
                Return ResourceManager.GetString("Definícia0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;definície&apos;.
        '''</summary>
        Friend ReadOnly Property definície() As String
            Get
                Return ResourceManager.GetString("definície", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Definície tlačových zostáv reportov&apos;.
        '''</summary>
        Friend ReadOnly Property Definície_tlačových_zostáv_rep() As String
            Get
                Return ResourceManager.GetString("Definície_tlačových_zostáv_rep", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;definíciu&apos;.
        '''</summary>
        Friend ReadOnly Property definíciu() As String
            Get
                Return ResourceManager.GetString("definíciu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Definičný súbor {0} už existuje. Prajete si prepísať existujúci?&apos;.
        '''</summary>
        Friend ReadOnly Property Definičný_súbor_0_už_existuje_() As String
            Get
                Return ResourceManager.GetString("Definičný_súbor_0_už_existuje_", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property delete_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property delete_16x161() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete_16x161", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property delete_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DeleteConstraints() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DeleteConstraints", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property directories() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("directories", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property directoriesGray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("directoriesGray", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Dizajnér šablóny&apos;.
        '''</summary>
        Friend ReadOnly Property Dizajnér_šablóny() As String
            Get
                Return ResourceManager.GetString("Dizajnér_šablóny", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Dĺžka hľadaného text musí byť väčšia ako 1&apos;.
        '''</summary>
        Friend ReadOnly Property Dĺžka_hľadaného_text_musí_byť_() As String
            Get
                Return ResourceManager.GetString("Dĺžka_hľadaného_text_musí_byť_", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Dočasný náhľad hesla&apos;.
        '''</summary>
        Friend ReadOnly Property Dočasný_náhľad_hesla() As String
            Get
                Return ResourceManager.GetString("Dočasný_náhľad_hesla", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property document_note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("document_note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Dokument&apos;.
        '''</summary>
        Friend ReadOnly Property Dokument() As String
            Get
                Return ResourceManager.GetString("Dokument", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;dokumente&apos;.
        '''</summary>
        Friend ReadOnly Property dokumente() As String
            Get
                Return ResourceManager.GetString("dokumente", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;dokumentoch&apos;.
        '''</summary>
        Friend ReadOnly Property dokumentoch() As String
            Get
                Return ResourceManager.GetString("dokumentoch", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Došlo ku chybe pri načítavaní staníc&apos;.
        '''</summary>
        Friend ReadOnly Property Došlo_ku_chybe_pri_načítavaní_() As String
            Get
                Return ResourceManager.GetString("Došlo_ku_chybe_pri_načítavaní_", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("down", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property download_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("download_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Duplicita SDF&apos;.
        '''</summary>
        Friend ReadOnly Property Duplicita_SDF() As String
            Get
                Return ResourceManager.GetString("Duplicita_SDF", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Duplicitný EnterIndex prvok {0}:{1}&apos;.
        '''</summary>
        Friend ReadOnly Property Duplicitný_EnterIndex_prvok_0_() As String
            Get
                Return ResourceManager.GetString("Duplicitný_EnterIndex_prvok_0_", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Edit_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Edit_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Editačný link&apos;.
        '''</summary>
        Friend ReadOnly Property Editačný_link() As String
            Get
                Return ResourceManager.GetString("Editačný_link", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property editrangepermission_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("editrangepermission_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ExcelKT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ExcelKT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ExcelKTbg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ExcelKTbg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ExcelKTdf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ExcelKTdf", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ExcelKTopen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ExcelKTopen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property existlink_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("existlink_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Export_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Export_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Export do Excelu&apos;.
        '''</summary>
        Friend ReadOnly Property Export_do_Excelu() As String
            Get
                Return ResourceManager.GetString("Export_do_Excelu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Export ukončený&apos;.
        '''</summary>
        Friend ReadOnly Property Export_ukončený() As String
            Get
                Return ResourceManager.GetString("Export_ukončený", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property favorite() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("favorite", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FavoritesBlank() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FavoritesBlank", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property filter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filter", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Filter: {0}&apos;.
        '''</summary>
        Friend ReadOnly Property Filter_0() As String
            Get
                Return ResourceManager.GetString("Filter_0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property filter_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filter_add", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Filter (Ctrl+F)&apos;.
        '''</summary>
        Friend ReadOnly Property Filter_CtrlF() As String
            Get
                Return ResourceManager.GetString("Filter_CtrlF", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property filter_delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filter_delete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property filter_hodnota() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filter_hodnota", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property filter_info() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filter_info", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Filter nebol uložený&apos;.
        '''</summary>
        Friend ReadOnly Property Filter_nebol_uložený() As String
            Get
                Return ResourceManager.GetString("Filter_nebol_uložený", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property filter_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filter_ok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Filter pohľadu&apos;.
        '''</summary>
        Friend ReadOnly Property Filter_pohľadu() As String
            Get
                Return ResourceManager.GetString("Filter_pohľadu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FilterEditor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FilterEditor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Filtrovanie&apos;.
        '''</summary>
        Friend ReadOnly Property Filtrovanie() As String
            Get
                Return ResourceManager.GetString("Filtrovanie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Find_Null() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Find_Null", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Find_row() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Find_row", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý je podobný &apos;Firebird local DB&apos;.
        '''</summary>
        Friend ReadOnly Property Firebird_local_DB() As String
            Get
                Return ResourceManager.GetString("Firebird_local_DB", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FixFilter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FixFilter", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Flag_CZ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Flag_CZ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Flag_EN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Flag_EN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyhľadá lokalizovaný zdroj typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property flag_GR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("flag_GR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
