Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Friend Module Resources
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SNAP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SNAP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SNAP_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SNAP_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sort() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sort", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property spinka_grid() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("spinka_grid", resourceCulture)
                Return If(CType(obj, System.Drawing.Bitmap), New System.Drawing.Bitmap(16, 16)) ' the image is absent: a blank one (the grid column header adds it to its image list)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spoločné() As String
            Get
                Return ResourceManager.GetString("Spoločné", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spoločné_pohľady() As String
            Get
                Return ResourceManager.GetString("Spoločné_pohľady", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property spoločnú_zostavu() As String
            Get
                Return ResourceManager.GetString("spoločnú_zostavu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spoločný() As String
            Get
                Return ResourceManager.GetString("Spoločný", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spracuje_zobrazené_dáta_do_tla() As String
            Get
                Return ResourceManager.GetString("Spracuje_zobrazené_dáta_do_tla", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Správa_konfiguračných_súborov() As String
            Get
                Return ResourceManager.GetString("Správa_konfiguračných_súborov", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Správa_stlpcov() As String
            Get
                Return ResourceManager.GetString("Správa_stlpcov", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Správa_stĺpcov() As String
            Get
                Return ResourceManager.GetString("Správa_stĺpcov", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sprava16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sprava16x16", resourceCulture)
                Return If(CType(obj, System.Drawing.Bitmap), New System.Drawing.Bitmap(16, 16)) ' the image is absent: a blank one (the grid column header adds it to its image list)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spúšťa_sa_editor_šablóny_SNAP() As String
            Get
                Return ResourceManager.GetString("Spúšťa_sa_editor_šablóny_SNAP", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spušťam_editor_SNAP_zostavy() As String
            Get
                Return ResourceManager.GetString("Spušťam_editor_SNAP_zostavy", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spustenie_konverzie() As String
            Get
                Return ResourceManager.GetString("Spustenie_konverzie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spustenie_ročných_konverzií() As String
            Get
                Return ResourceManager.GetString("Spustenie_ročných_konverzií", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spustiť_bežné_ročné_konverzie_() As String
            Get
                Return ResourceManager.GetString("Spustiť_bežné_ročné_konverzie_", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spustiť_bežnú_konverziu_Áno() As String
            Get
                Return ResourceManager.GetString("Spustiť_bežnú_konverziu_Áno", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spustiť_export_kalendára_z_CRM() As String
            Get
                Return ResourceManager.GetString("Spustiť_export_kalendára_z_CRM", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spustiť_import_kalendára_z_MS_() As String
            Get
                Return ResourceManager.GetString("Spustiť_import_kalendára_z_MS_", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spustiť_inštaláciu() As String
            Get
                Return ResourceManager.GetString("Spustiť_inštaláciu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spustiť_optimalizáciu_rýchlost() As String
            Get
                Return ResourceManager.GetString("Spustiť_optimalizáciu_rýchlost", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spustiť_synchronizáciu_CRM_a_M() As String
            Get
                Return ResourceManager.GetString("Spustiť_synchronizáciu_CRM_a_M", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Spustiť_zmazanie_už_vymazaných() As String
            Get
                Return ResourceManager.GetString("Spustiť_zmazanie_už_vymazaných", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SQL_analyza() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SQL_analyza", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property SQL_analýza() As String
            Get
                Return ResourceManager.GetString("SQL_analýza", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property SQL_analýza0() As String
            Get
                Return ResourceManager.GetString("SQL_analýza0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SQL_start() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SQL_start", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SQL_stop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SQL_stop", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SQL_zmaz() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SQL_zmaz", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Štart() As String
            Get
                Return ResourceManager.GetString("Štart", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property State_Validation_Invalid() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("State_Validation_Invalid", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property State_Validation_Skipped() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("State_Validation_Skipped", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property State_Validation_Valid() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("State_Validation_Valid", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property State_Validation_Valid1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("State_Validation_Valid1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Stav_spojenia_0() As String
            Get
                Return ResourceManager.GetString("Stav_spojenia_0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Stiahnuť_aktualizáciu() As String
            Get
                Return ResourceManager.GetString("Stiahnuť_aktualizáciu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property stĺpce() As String
            Get
                Return ResourceManager.GetString("stĺpce", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property STĹPCE_1_0() As String
            Get
                Return ResourceManager.GetString("STĹPCE_1_0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property STĹPCE_PREHĽADU() As String
            Get
                Return ResourceManager.GetString("STĹPCE_PREHĽADU", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Stĺpce_tabuľky() As String
            Get
                Return ResourceManager.GetString("Stĺpce_tabuľky", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Stĺpec() As String
            Get
                Return ResourceManager.GetString("Stĺpec", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Stĺpec_0() As String
            Get
                Return ResourceManager.GetString("Stĺpec_0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Stĺpec_nie_je_možné_sumovať() As String
            Get
                Return ResourceManager.GetString("Stĺpec_nie_je_možné_sumovať", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property stĺpec0() As String
            Get
                Return ResourceManager.GetString("stĺpec0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property stopka() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stopka", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Strana() As String
            Get
                Return ResourceManager.GetString("Strana", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Strana_0_1() As String
            Get
                Return ResourceManager.GetString("Strana_0_1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Strana_Strana_z() As String
            Get
                Return ResourceManager.GetString("Strana_Strana_z", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Strom_pre_0_1() As String
            Get
                Return ResourceManager.GetString("Strom_pre_0_1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Strom_pre_2_0_1() As String
            Get
                Return ResourceManager.GetString("Strom_pre_2_0_1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Štruktúra_databázy_nezodpovedá() As String
            Get
                Return ResourceManager.GetString("Štruktúra_databázy_nezodpovedá", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property style() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("style", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Subor_ešte_neexistuje() As String
            Get
                Return ResourceManager.GetString("Subor_ešte_neexistuje", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Súbor_neexistuje() As String
            Get
                Return ResourceManager.GetString("Súbor_neexistuje", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Súbor_s_názvom_0_už_existuje() As String
            Get
                Return ResourceManager.GetString("Súbor_s_názvom_0_už_existuje", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Súbor_Settings_XML_už_existuje() As String
            Get
                Return ResourceManager.GetString("Súbor_Settings_XML_už_existuje", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Súbor_VFPOLEDB_DLL_0_Cesta_1_0() As String
            Get
                Return ResourceManager.GetString("Súbor_VFPOLEDB_DLL_0_Cesta_1_0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Súbor_VFPOLEDB_DLL_nebol_nájde() As String
            Get
                Return ResourceManager.GetString("Súbor_VFPOLEDB_DLL_nebol_nájde", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Súčet_0_0_00_Počet_1_Priemer_2() As String
            Get
                Return ResourceManager.GetString("Súčet_0_0_00_Počet_1_Priemer_2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Sumár() As String
            Get
                Return ResourceManager.GetString("Sumár", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property summary_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("summary_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ObneDor16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ObneDor16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ObneDor32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ObneDor32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Synchronizácia_je_pripravená() As String
            Get
                Return ResourceManager.GetString("Synchronizácia_je_pripravená", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Synchronizácia_ukončená() As String
            Get
                Return ResourceManager.GetString("Synchronizácia_ukončená", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Systém_má_pevné_heslo() As String
            Get
                Return ResourceManager.GetString("Systém_má_pevné_heslo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Systémové_info() As String
            Get
                Return ResourceManager.GetString("Systémové_info", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Systémové_informácie() As String
            Get
                Return ResourceManager.GetString("Systémové_informácie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property table_row_delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("table_row_delete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property TABUĽKA_0() As String
            Get
                Return ResourceManager.GetString("TABUĽKA_0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tabuľka_0_1() As String
            Get
                Return ResourceManager.GetString("Tabuľka_0_1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tabuľka_0_bola_úspešne_skonver() As String
            Get
                Return ResourceManager.GetString("Tabuľka_0_bola_úspešne_skonver", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tabuľka_obsahuje_0_záznamov() As String
            Get
                Return ResourceManager.GetString("Tabuľka_obsahuje_0_záznamov", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Táto_definícia_ešte_nie_je_ulo() As String
            Get
                Return ResourceManager.GetString("Táto_definícia_ešte_nie_je_ulo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tato_tabuľka_neobsahuje_stlpce() As String
            Get
                Return ResourceManager.GetString("Tato_tabuľka_neobsahuje_stlpce", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TeamViewer48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TeamViewer48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Telefón_0() As String
            Get
                Return ResourceManager.GetString("Telefón_0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tento_mesiac() As String
            Get
                Return ResourceManager.GetString("Tento_mesiac", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tento_názov_definičného_súboru() As String
            Get
                Return ResourceManager.GetString("Tento_názov_definičného_súboru", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tento_názov_definičného_súboru0() As String
            Get
                Return ResourceManager.GetString("Tento_názov_definičného_súboru0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tento_používateľ_nie_je_prihlá() As String
            Get
                Return ResourceManager.GetString("Tento_používateľ_nie_je_prihlá", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tento_rok() As String
            Get
                Return ResourceManager.GetString("Tento_rok", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tento_týždeň() As String
            Get
                Return ResourceManager.GetString("Tento_týždeň", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Testovacia_správa() As String
            Get
                Return ResourceManager.GetString("Testovacia_správa", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tlac_CtrlP() As String
            Get
                Return ResourceManager.GetString("Tlac_CtrlP", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tlač_CtrlP() As String
            Get
                Return ResourceManager.GetString("Tlač_CtrlP", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tlačová_zostava() As String
            Get
                Return ResourceManager.GetString("Tlačová_zostava", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tools() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tools", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tools1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tools1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Trasa_najkratšia() As String
            Get
                Return ResourceManager.GetString("Trasa_najkratšia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Trasa_najrýchlejšia() As String
            Get
                Return ResourceManager.GetString("Trasa_najrýchlejšia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Trasa_trvanie_0_00() As String
            Get
                Return ResourceManager.GetString("Trasa_trvanie_0_00", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Trasa_vzdialenosť_0_km() As String
            Get
                Return ResourceManager.GetString("Trasa_vzdialenosť_0_km", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TreeView() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TreeView", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Trieda_OutlookSynchronizacia_n() As String
            Get
                Return ResourceManager.GetString("Trieda_OutlookSynchronizacia_n", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Trvanie_zálohy() As String
            Get
                Return ResourceManager.GetString("Trvanie_zálohy", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tv5m() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tv5m", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Typ() As String
            Get
                Return ResourceManager.GetString("Typ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Typ_výrazu() As String
            Get
                Return ResourceManager.GetString("Typ_výrazu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Typ_zobrazenia() As String
            Get
                Return ResourceManager.GetString("Typ_zobrazenia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property typObjektu() As String
            Get
                Return ResourceManager.GetString("typObjektu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Týždeň() As String
            Get
                Return ResourceManager.GetString("Týždeň", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ucStyriEditDalsi16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ucStyriEditDalsi16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ucStyriEditNovy16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ucStyriEditNovy16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ucStyriEditPredosli16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ucStyriEditPredosli16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ucStyriEditUlozit16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ucStyriEditUlozit16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ucStyriEditZrusit16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ucStyriEditZrusit16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Údaje() As String
            Get
                Return ResourceManager.GetString("Údaje", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Údaje_na_formulári_boli_zmenen() As String
            Get
                Return ResourceManager.GetString("Údaje_na_formulári_boli_zmenen", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Ukladá_sa_definícia_tlačovej_z() As String
            Get
                Return ResourceManager.GetString("Ukladá_sa_definícia_tlačovej_z", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Ukladajú_sa_údaje() As String
            Get
                Return ResourceManager.GetString("Ukladajú_sa_údaje", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Ukončiť_prácu_s_návrhárom_zost() As String
            Get
                Return ResourceManager.GetString("Ukončiť_prácu_s_návrhárom_zost", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uložené() As String
            Get
                Return ResourceManager.GetString("Uložené", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uložené0() As String
            Get
                Return ResourceManager.GetString("Uložené0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uloženie_bolo_zrušené() As String
            Get
                Return ResourceManager.GetString("Uloženie_bolo_zrušené", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uloženie_definičného_súboru() As String
            Get
                Return ResourceManager.GetString("Uloženie_definičného_súboru", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uloženie_filtra_do_zonamu() As String
            Get
                Return ResourceManager.GetString("Uloženie_filtra_do_zonamu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uloženie_údajov_Do_SDF_zlyhalo() As String
            Get
                Return ResourceManager.GetString("Uloženie_údajov_Do_SDF_zlyhalo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uloží_aktuálny_a_záznam_a_vytv() As String
            Get
                Return ResourceManager.GetString("Uloží_aktuálny_a_záznam_a_vytv", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Ulozi_zmeny_v_aktuálnom_záznam() As String
            Get
                Return ResourceManager.GetString("Ulozi_zmeny_v_aktuálnom_záznam", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uloží_zmeny_v_aktuálnom_záznam() As String
            Get
                Return ResourceManager.GetString("Uloží_zmeny_v_aktuálnom_záznam", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uložiť() As String
            Get
                Return ResourceManager.GetString("Uložiť", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uložiť_a_nový_CtrlN() As String
            Get
                Return ResourceManager.GetString("Uložiť_a_nový_CtrlN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uložiť_a_zavrieť_CtrlEnter() As String
            Get
                Return ResourceManager.GetString("Uložiť_a_zavrieť_CtrlEnter", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uložiť_ako_Default() As String
            Get
                Return ResourceManager.GetString("Uložiť_ako_Default", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uložiť_ako_východziu() As String
            Get
                Return ResourceManager.GetString("Uložiť_ako_východziu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uložiť_aktuálnu() As String
            Get
                Return ResourceManager.GetString("Uložiť_aktuálnu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uložiť_CtrlS() As String
            Get
                Return ResourceManager.GetString("Uložiť_CtrlS", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uložiť_súbor_0() As String
            Get
                Return ResourceManager.GetString("Uložiť_súbor_0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uložiť_vykonané_zmeny() As String
            Get
                Return ResourceManager.GetString("Uložiť_vykonané_zmeny", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uložiť_zmeny() As String
            Get
                Return ResourceManager.GetString("Uložiť_zmeny", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property UltraVNC_nie_je_momentálne_pod() As String
            Get
                Return ResourceManager.GetString("UltraVNC_nie_je_momentálne_pod", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property UltraVNC16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UltraVNC16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property UltraVNC48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UltraVNC48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Umiestnenie() As String
            Get
                Return ResourceManager.GetString("Umiestnenie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property uncollapse() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uncollapse", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("up", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uplatnenie_oprávnenia() As String
            Get
                Return ResourceManager.GetString("Uplatnenie_oprávnenia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uplynulo_0() As String
            Get
                Return ResourceManager.GetString("Uplynulo_0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uplynulo_0_zostáva_1() As String
            Get
                Return ResourceManager.GetString("Uplynulo_0_zostáva_1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Upozornenie() As String
            Get
                Return ResourceManager.GetString("Upozornenie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Upozornenie_Pokiaľ_používate_a() As String
            Get
                Return ResourceManager.GetString("Upozornenie_Pokiaľ_používate_a", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Upozornenie_pri_pripojení() As String
            Get
                Return ResourceManager.GetString("Upozornenie_pri_pripojení", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property UPOZORNENIE0() As String
            Get
                Return ResourceManager.GetString("UPOZORNENIE0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Úprava_položky_F6() As String
            Get
                Return ResourceManager.GetString("Úprava_položky_F6", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Upraviť_rozloženie_prvkov() As String
            Get
                Return ResourceManager.GetString("Upraviť_rozloženie_prvkov", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Upravte_v_sekcii_system_diagno() As String
            Get
                Return ResourceManager.GetString("Upravte_v_sekcii_system_diagno", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property user_symbol_green_internet() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_symbol_green_internet", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uživ_0_ID_1_nemá_heslo() As String
            Get
                Return ResourceManager.GetString("Uživ_0_ID_1_nemá_heslo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Uživ_1_ID_2_jeho_heslo_je_0() As String
            Get
                Return ResourceManager.GetString("Uživ_1_ID_2_jeho_heslo_je_0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Užívateľa() As String
            Get
                Return ResourceManager.GetString("Užívateľa", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Užívateľské_šablóny() As String
            Get
                Return ResourceManager.GetString("Užívateľské_šablóny", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property V_adresári_sa_nedá_vykonať_vým() As String
            Get
                Return ResourceManager.GetString("V_adresári_sa_nedá_vykonať_vým", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property V_adresári_sa_nedá_vykonať_záp() As String
            Get
                Return ResourceManager.GetString("V_adresári_sa_nedá_vykonať_záp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property V_okne_došlo_k_zmene_rozloženi() As String
            Get
                Return ResourceManager.GetString("V_okne_došlo_k_zmene_rozloženi", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property v_súbore() As String
            Get
                Return ResourceManager.GetString("v_súbore", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property V_tomto_režime_nie_je_možné_vy() As String
            Get
                Return ResourceManager.GetString("V_tomto_režime_nie_je_možné_vy", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property V_zálohe_už_existuje_kópia_tej() As String
            Get
                Return ResourceManager.GetString("V_zálohe_už_existuje_kópia_tej", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Validátor_nie_je_nastavený_na_() As String
            Get
                Return ResourceManager.GetString("Validátor_nie_je_nastavený_na_", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Veľkosť() As String
            Get
                Return ResourceManager.GetString("Veľkosť", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Verzia_0_2_Dátum_1_2_DX_3() As String
            Get
                Return ResourceManager.GetString("Verzia_0_2_Dátum_1_2_DX_3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Verzia_aplikácie() As String
            Get
                Return ResourceManager.GetString("Verzia_aplikácie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Verzia_EXE_0_1() As String
            Get
                Return ResourceManager.GetString("Verzia_EXE_0_1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Verzia_EXE_0_DX_1() As String
            Get
                Return ResourceManager.GetString("Verzia_EXE_0_DX_1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Verzia_je_v_poriadku_1_0_0_2() As String
            Get
                Return ResourceManager.GetString("Verzia_je_v_poriadku_1_0_0_2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Viac_objektov() As String
            Get
                Return ResourceManager.GetString("Viac_objektov", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Viditeľné() As String
            Get
                Return ResourceManager.GetString("Viditeľné", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property View_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("View_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Vlastná_organizácia_0() As String
            Get
                Return ResourceManager.GetString("Vlastná_organizácia_0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Vlastne() As String
            Get
                Return ResourceManager.GetString("Vlastne", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
