Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Partial Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ObneDor.Fw.Win.Resources", GetType(Resources).Assembly)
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
        
        Friend ReadOnly Property _0_1_2_1_ROT_rok_3_obdobie_4_a() As String
            Get
                Return ResourceManager.GetString("_0_1_2_1_ROT_rok_3_obdobie_4_a", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_1_K_dispozícii_je_nová_verz() As String
            Get
                Return ResourceManager.GetString("_0_1_K_dispozícii_je_nová_verz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_1_opis_prehľadu() As String
            Get
                Return ResourceManager.GetString("_0_1_opis_prehľadu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_1_Potrebná_verzia_dát_2() As String
            Get
                Return ResourceManager.GetString("_0_1_Potrebná_verzia_dát_2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_1_Veľkosť_2() As String
            Get
                Return ResourceManager.GetString("_0_1_Veľkosť_2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_bol_uložený() As String
            Get
                Return ResourceManager.GetString("_0_bol_uložený", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_hod() As String
            Get
                Return ResourceManager.GetString("_0_hod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_Komprimácia_databázy() As String
            Get
                Return ResourceManager.GetString("_0_Komprimácia_databázy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_nájdených_záznamov_v_1_tabu() As String
            Get
                Return ResourceManager.GetString("_0_nájdených_záznamov_v_1_tabu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_opis_prehľadu() As String
            Get
                Return ResourceManager.GetString("_0_opis_prehľadu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_stavový_riadok() As String
            Get
                Return ResourceManager.GetString("_0_stavový_riadok", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_tabuľky_2_pre_1_3_max_10_po() As String
            Get
                Return ResourceManager.GetString("_0_tabuľky_2_pre_1_3_max_10_po", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_vlastné_triedenie_riadkov() As String
            Get
                Return ResourceManager.GetString("_0_vlastné_triedenie_riadkov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_vzdialená_prevádzka() As String
            Get
                Return ResourceManager.GetString("_0_vzdialená_prevádzka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_Záloha_databázy() As String
            Get
                Return ResourceManager.GetString("_0_Záloha_databázy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_Záloha_databázy_dokončená() As String
            Get
                Return ResourceManager.GetString("_0_Záloha_databázy_dokončená", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_Záloha_priečinku_nastavení() As String
            Get
                Return ResourceManager.GetString("_0_Záloha_priečinku_nastavení", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_Záloha_priečinku_nastavení_() As String
            Get
                Return ResourceManager.GetString("_0_Záloha_priečinku_nastavení_", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_Záloha_priečinku_príloh() As String
            Get
                Return ResourceManager.GetString("_0_Záloha_priečinku_príloh", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_Záloha_priečinku_príloh_hot() As String
            Get
                Return ResourceManager.GetString("_0_Záloha_priečinku_príloh_hot", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _0_Zálohovanie_dokončené() As String
            Get
                Return ResourceManager.GetString("_0_Zálohovanie_dokončené", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _4_Používateľ_0_ID_1_4_Skupina() As String
            Get
                Return ResourceManager.GetString("_4_Používateľ_0_ID_1_4_Skupina", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _aj() As String
            Get
                Return ResourceManager.GetString("_aj", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Aktuálny_dátum_čas_0_1() As String
            Get
                Return ResourceManager.GetString("_Aktuálny_dátum_čas_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Bez_skupiny() As String
            Get
                Return ResourceManager.GetString("_Bez_skupiny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _br_b_Vlastný_názov_stĺpca_b() As String
            Get
                Return ResourceManager.GetString("_br_b_Vlastný_názov_stĺpca_b", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _br_DXDisplayName_poľa() As String
            Get
                Return ResourceManager.GetString("_br_DXDisplayName_poľa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _br_Názov_poľa() As String
            Get
                Return ResourceManager.GetString("_br_Názov_poľa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _br_Xpo_pole() As String
            Get
                Return ResourceManager.GetString("_br_Xpo_pole", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Celková_fyzická_pamäť_0_1() As String
            Get
                Return ResourceManager.GetString("_Celková_fyzická_pamäť_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Celková_virtuálna_pamäť_0_1() As String
            Get
                Return ResourceManager.GetString("_Celková_virtuálna_pamäť_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Celkový_počet_záznamov() As String
            Get
                Return ResourceManager.GetString("_Celkový_počet_záznamov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Chýba() As String
            Get
                Return ResourceManager.GetString("_Chýba", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Číselníková_tabuľka() As String
            Get
                Return ResourceManager.GetString("_Číselníková_tabuľka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _ConnectionString_0_1() As String
            Get
                Return ResourceManager.GetString("_ConnectionString_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Databáza_0_1() As String
            Get
                Return ResourceManager.GetString("_Databáza_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Doména_0_1() As String
            Get
                Return ResourceManager.GetString("_Doména_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Doplnene() As String
            Get
                Return ResourceManager.GetString("_Doplnene", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Formátovacie_podmienky() As String
            Get
                Return ResourceManager.GetString("_Formátovacie_podmienky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _moment_hľadám() As String
            Get
                Return ResourceManager.GetString("_moment_hľadám", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _na_zariadenie() As String
            Get
                Return ResourceManager.GetString("_na_zariadenie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _nájdené_záznamy() As String
            Get
                Return ResourceManager.GetString("_nájdené_záznamy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _názov() As String
            Get
                Return ResourceManager.GetString("_názov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Názov_počítača_0_1() As String
            Get
                Return ResourceManager.GetString("_Názov_počítača_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Názov_tabuľky() As String
            Get
                Return ResourceManager.GetString("_Názov_tabuľky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Neexistuje_0() As String
            Get
                Return ResourceManager.GetString("_Neexistuje_0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Nepodporovaný_typ_databázy_pr() As String
            Get
                Return ResourceManager.GetString("_Nepodporovaný_typ_databázy_pr", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _nič_nenájdené() As String
            Get
                Return ResourceManager.GetString("_nič_nenájdené", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Obsah_až_po_dvojkliku() As String
            Get
                Return ResourceManager.GetString("_Obsah_až_po_dvojkliku", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Operačný_systém_0_verzia_1_2() As String
            Get
                Return ResourceManager.GetString("_Operačný_systém_0_verzia_1_2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Opis_prehľadu() As String
            Get
                Return ResourceManager.GetString("_Opis_prehľadu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Pamäť_alokovaná_aplikáciou_0_() As String
            Get
                Return ResourceManager.GetString("_Pamäť_alokovaná_aplikáciou_0_", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _pešo() As String
            Get
                Return ResourceManager.GetString("_pešo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Počet_CPU_0_1() As String
            Get
                Return ResourceManager.GetString("_Počet_CPU_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Počet_monitorov_0_1() As String
            Get
                Return ResourceManager.GetString("_Počet_monitorov_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Počet_zobrazených() As String
            Get
                Return ResourceManager.GetString("_Počet_zobrazených", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Používateľ_0_1() As String
            Get
                Return ResourceManager.GetString("_Používateľ_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Požadovaná_verzia_dát_0_1() As String
            Get
                Return ResourceManager.GetString("_Požadovaná_verzia_dát_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Pracovná_skupina_0_1() As String
            Get
                Return ResourceManager.GetString("_Pracovná_skupina_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Pracovná_skupina_doména_0_1() As String
            Get
                Return ResourceManager.GetString("_Pracovná_skupina_doména_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _pre_0() As String
            Get
                Return ResourceManager.GetString("_pre_0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Preddefinovaná() As String
            Get
                Return ResourceManager.GetString("_Preddefinovaná", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Preddefinované() As String
            Get
                Return ResourceManager.GetString("_Preddefinované", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Rozlíšenie_0_x_1_2() As String
            Get
                Return ResourceManager.GetString("_Rozlíšenie_0_x_1_2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Server_0_1() As String
            Get
                Return ResourceManager.GetString("_Server_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Skryté_stĺpce() As String
            Get
                Return ResourceManager.GetString("_Skryté_stĺpce", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Spoločné() As String
            Get
                Return ResourceManager.GetString("_Spoločné", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Spoločné0() As String
            Get
                Return ResourceManager.GetString("_Spoločné0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _State_0_1() As String
            Get
                Return ResourceManager.GetString("_State_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _stĺpcov_poľa() As String
            Get
                Return ResourceManager.GetString("_stĺpcov_poľa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Stop() As String
            Get
                Return ResourceManager.GetString("_Stop", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Stránka_z() As String
            Get
                Return ResourceManager.GetString("_Stránka_z", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _subject_Externý_prístup_pre_d() As String
            Get
                Return ResourceManager.GetString("_subject_Externý_prístup_pre_d", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _sumár() As String
            Get
                Return ResourceManager.GetString("_sumár", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Terminálové_pripojenie_0_1() As String
            Get
                Return ResourceManager.GetString("_Terminálové_pripojenie_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Typ_dát_v_gride() As String
            Get
                Return ResourceManager.GetString("_Typ_dát_v_gride", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _užívateľov() As String
            Get
                Return ResourceManager.GetString("_užívateľov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Verzia_dát_0_1() As String
            Get
                Return ResourceManager.GetString("_Verzia_dát_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Voľná_fyzická_pamäť_0_1() As String
            Get
                Return ResourceManager.GetString("_Voľná_fyzická_pamäť_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Voľná_virtuálna_pamäť_0_1() As String
            Get
                Return ResourceManager.GetString("_Voľná_virtuálna_pamäť_0_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _vozidlom() As String
            Get
                Return ResourceManager.GetString("_vozidlom", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Všetko() As String
            Get
                Return ResourceManager.GetString("_Všetko", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _zobrazené_len_prvých_1000() As String
            Get
                Return ResourceManager.GetString("_zobrazené_len_prvých_1000", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Zobrazené_stĺpce() As String
            Get
                Return ResourceManager.GetString("_Zobrazené_stĺpce", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Action_AboutInfo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_AboutInfo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_AboutInfoGray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_AboutInfoGray", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_ChooseSkin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_ChooseSkin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Close", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Close_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Close_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Deny() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Deny", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Export_ToExcel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Export_ToExcel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Export_ToPDF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Export_ToPDF", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Grant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Grant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Navigation_History_Back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Navigation_History_Back", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Navigation_History_Back_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Navigation_History_Back_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Navigation_History_Forward() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Navigation_History_Forward", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Navigation_History_Forward_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Navigation_History_Forward_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_New() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_New", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_New_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_New_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Printing_Preview() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Printing_Preview", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Printing_Preview_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Printing_Preview_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Report_ShowDesigner_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Report_ShowDesigner_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Save() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Save", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Save_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Save_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Save_Close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Save_Close", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Save_Close_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Save_Close_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ActionsInDetailView_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ActionsInDetailView_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property add_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property add_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property addfile_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("addfile_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property addfile_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("addfile_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property addmore() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("addmore", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property addnewdatasource_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("addnewdatasource_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property addnewdatasource_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("addnewdatasource_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Administrátor() As String
            Get
                Return ResourceManager.GetString("Administrátor", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Adresa_nebude_obsahovať_meno_o() As String
            Get
                Return ResourceManager.GetString("Adresa_nebude_obsahovať_meno_o", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Adresár_APK_inštalačného_súbor() As String
            Get
                Return ResourceManager.GetString("Adresár_APK_inštalačného_súbor", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Adresár_neexistuje() As String
            Get
                Return ResourceManager.GetString("Adresár_neexistuje", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AgendaSkupina() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AgendaSkupina", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Akcia_zrušená() As String
            Get
                Return ResourceManager.GetString("Akcia_zrušená", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property alebo_celkové_ročné_konverzie_() As String
            Get
                Return ResourceManager.GetString("alebo_celkové_ročné_konverzie_", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property alebo_celkovú_konverziu_Nie() As String
            Get
                Return ResourceManager.GetString("alebo_celkovú_konverziu_Nie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Analýza_dát() As String
            Get
                Return ResourceManager.GetString("Analýza_dát", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Analýza_dát_F3() As String
            Get
                Return ResourceManager.GetString("Analýza_dát_F3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Analýza_dát_tabuľky() As String
            Get
                Return ResourceManager.GetString("Analýza_dát_tabuľky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Analýza_dát0() As String
            Get
                Return ResourceManager.GetString("Analýza_dát0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Analýza_sumár() As String
            Get
                Return ResourceManager.GetString("Analýza_sumár", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ANO() As String
            Get
                Return ResourceManager.GetString("ANO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Áno() As String
            Get
                Return ResourceManager.GetString("Áno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aplikácia_je_skrytá() As String
            Get
                Return ResourceManager.GetString("Aplikácia_je_skrytá", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property application_find() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("application_find", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Attention() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Attention", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property auditlog() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("auditlog", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Bez_mena() As String
            Get
                Return ResourceManager.GetString("Bez_mena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bez_názvu() As String
            Get
                Return ResourceManager.GetString("Bez_názvu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BO_Attachment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Attachment", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BO_Attachment_Link() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Attachment_Link", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BO_Attachment_plus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Attachment_plus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BO_Contact() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Contact", resourceCulture)
                Return If(CType(obj, System.Drawing.Bitmap), New System.Drawing.Bitmap(16, 16)) ' the image is absent: a blank one (the grid column header adds it to its image list)
            End Get
        End Property
        
        Friend ReadOnly Property BO_Report() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Report", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BO_Rules() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Rules", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BO_Task() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Task", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BO_Task_Complete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Task_Complete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BO_User() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_User", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BO_User_Large() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_User_Large", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Bol_vytvorený_XML_súbor() As String
            Get
                Return ResourceManager.GetString("Bol_vytvorený_XML_súbor", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Boli_porušené_nasledovné_pravi() As String
            Get
                Return ResourceManager.GetString("Boli_porušené_nasledovné_pravi", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bolo_pridaných_0_súborov_z_vyb() As String
            Get
                Return ResourceManager.GetString("Bolo_pridaných_0_súborov_z_vyb", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property bopivotchart_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bopivotchart_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property borole_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("borole_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property borole_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("borole_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BtnSaveWindow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BtnSaveWindow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Budu_navždy_stratené_všetky_zá() As String
            Get
                Return ResourceManager.GetString("Budu_navždy_stratené_všetky_zá", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Čakajte_prosím() As String
            Get
                Return ResourceManager.GetString("Čakajte_prosím", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Čakajte_prosím0() As String
            Get
                Return ResourceManager.GetString("Čakajte_prosím0", resourceCulture)
            End Get
        End Property
        
    End Module
End Namespace
