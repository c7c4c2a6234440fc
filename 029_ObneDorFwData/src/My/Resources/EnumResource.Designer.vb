Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module EnumResource
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ObneDor.Fw.Data.EnumResource", GetType(EnumResource).Assembly)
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
        
        Friend ReadOnly Property _1_používateľ() As String
            Get
                Return ResourceManager.GetString("_1_používateľ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Absencia() As String
            Get
                Return ResourceManager.GetString("Absencia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Absencia_bez_krátenia_dovolenky() As String
            Get
                Return ResourceManager.GetString("Absencia_bez_krátenia_dovolenky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Absencia_krátenie_dovolenky_2_dni() As String
            Get
                Return ResourceManager.GetString("Absencia_krátenie_dovolenky_2_dni", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AdminSkupina() As String
            Get
                Return ResourceManager.GetString("AdminSkupina", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AdminSystem() As String
            Get
                Return ResourceManager.GetString("AdminSystem", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AdminUzivatel() As String
            Get
                Return ResourceManager.GetString("AdminUzivatel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Adresa() As String
            Get
                Return ResourceManager.GetString("Adresa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Adresy() As String
            Get
                Return ResourceManager.GetString("Adresy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Akcia() As String
            Get
                Return ResourceManager.GetString("Akcia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aktivity() As String
            Get
                Return ResourceManager.GetString("Aktivity", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aktívny() As String
            Get
                Return ResourceManager.GetString("Aktívny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aktuálny_deň() As String
            Get
                Return ResourceManager.GetString("Aktuálny_deň", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aktuálny_mesiac() As String
            Get
                Return ResourceManager.GetString("Aktuálny_mesiac", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aktuálny_týždeň() As String
            Get
                Return ResourceManager.GetString("Aktuálny_týždeň", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property All() As String
            Get
                Return ResourceManager.GetString("All", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bežné_výživné_na_maloleté_dieťa() As String
            Get
                Return ResourceManager.GetString("Bežné_výživné_na_maloleté_dieťa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bežné_výživné_na_plnoleté_dieťa() As String
            Get
                Return ResourceManager.GetString("Bežné_výživné_na_plnoleté_dieťa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bleskozvod() As String
            Get
                Return ResourceManager.GetString("Bleskozvod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cela() As String
            Get
                Return ResourceManager.GetString("Cela", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cestné_zdvíhacie_zariadenie() As String
            Get
                Return ResourceManager.GetString("Cestné_zdvíhacie_zariadenie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Chyba() As String
            Get
                Return ResourceManager.GetString("Chyba", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Chyby() As String
            Get
                Return ResourceManager.GetString("Chyby", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Čísla_emaily() As String
            Get
                Return ResourceManager.GetString("Čísla_emaily", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Číslo_email() As String
            Get
                Return ResourceManager.GetString("Číslo_email", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Citanie() As String
            Get
                Return ResourceManager.GetString("Citanie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CN() As String
            Get
                Return ResourceManager.GetString("CN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Commit() As String
            Get
                Return ResourceManager.GetString("Commit", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CP() As String
            Get
                Return ResourceManager.GetString("CP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CSP() As String
            Get
                Return ResourceManager.GetString("CSP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CSV() As String
            Get
                Return ResourceManager.GetString("CSV", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Cust() As String
            Get
                Return ResourceManager.GetString("Cust", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Daj_na_vstupe() As String
            Get
                Return ResourceManager.GetString("Daj_na_vstupe", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ĎalšíTest() As String
            Get
                Return ResourceManager.GetString("ĎalšíTest", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Data() As String
            Get
                Return ResourceManager.GetString("Data", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DatumDodania() As String
            Get
                Return ResourceManager.GetString("DatumDodania", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DatumNic() As String
            Get
                Return ResourceManager.GetString("DatumNic", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DatumPoziadavky() As String
            Get
                Return ResourceManager.GetString("DatumPoziadavky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DatumVk() As String
            Get
                Return ResourceManager.GetString("DatumVk", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DatumZml() As String
            Get
                Return ResourceManager.GetString("DatumZml", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Defaultne() As String
            Get
                Return ResourceManager.GetString("Defaultne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Definícia_prehliadky() As String
            Get
                Return ResourceManager.GetString("Definícia_prehliadky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Definícia_prehliadok() As String
            Get
                Return ResourceManager.GetString("Definícia_prehliadok", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Delete() As String
            Get
                Return ResourceManager.GetString("Delete", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Denná_smena() As String
            Get
                Return ResourceManager.GetString("Denná_smena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dlžné_výživné() As String
            Get
                Return ResourceManager.GetString("Dlžné_výživné", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dlžné_výživné_na_maloleté_dieťa() As String
            Get
                Return ResourceManager.GetString("Dlžné_výživné_na_maloleté_dieťa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dlžné_výživné_na_plnoleté_dieťa() As String
            Get
                Return ResourceManager.GetString("Dlžné_výživné_na_plnoleté_dieťa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property do_10_používateľov() As String
            Get
                Return ResourceManager.GetString("do_10_používateľov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property do_20_používateľov() As String
            Get
                Return ResourceManager.GetString("do_20_používateľov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dodávateľ() As String
            Get
                Return ResourceManager.GetString("Dodávateľ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dokončená() As String
            Get
                Return ResourceManager.GetString("Dokončená", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DokonceneUlohy() As String
            Get
                Return ResourceManager.GetString("DokonceneUlohy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dokončený() As String
            Get
                Return ResourceManager.GetString("Dokončený", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dosla() As String
            Get
                Return ResourceManager.GetString("Dosla", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DPH() As String
            Get
                Return ResourceManager.GetString("DPH", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dráha() As String
            Get
                Return ResourceManager.GetString("Dráha", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Elektrické() As String
            Get
                Return ResourceManager.GetString("Elektrické", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Elektrické_zariadenia() As String
            Get
                Return ResourceManager.GetString("Elektrické_zariadenia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Elektrický_rozvod() As String
            Get
                Return ResourceManager.GetString("Elektrický_rozvod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Elektrický_spotrebič() As String
            Get
                Return ResourceManager.GetString("Elektrický_spotrebič", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fax() As String
            Get
                Return ResourceManager.GetString("Fax", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fyzický() As String
            Get
                Return ResourceManager.GetString("Fyzický", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Grid() As String
            Get
                Return ResourceManager.GetString("Grid", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Hák() As String
            Get
                Return ResourceManager.GetString("Hák", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Hlavička() As String
            Get
                Return ResourceManager.GetString("Hlavička", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Hmotnosti() As String
            Get
                Return ResourceManager.GetString("Hmotnosti", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Hodinová_odmena() As String
            Get
                Return ResourceManager.GetString("Hodinová_odmena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Hodnoty() As String
            Get
                Return ResourceManager.GetString("Hodnoty", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Hromadna() As String
            Get
                Return ResourceManager.GetString("Hromadna", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Hydrant() As String
            Get
                Return ResourceManager.GetString("Hydrant", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property IbaZobrazit() As String
            Get
                Return ResourceManager.GetString("IbaZobrazit", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ICQ() As String
            Get
                Return ResourceManager.GetString("ICQ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Iná_prehliadka() As String
            Get
                Return ResourceManager.GetString("Iná_prehliadka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ine() As String
            Get
                Return ResourceManager.GetString("Ine", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Iné() As String
            Get
                Return ResourceManager.GetString("Iné", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Iné_hotové_výdavky_advokáta() As String
            Get
                Return ResourceManager.GetString("Iné_hotové_výdavky_advokáta", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property INV() As String
            Get
                Return ResourceManager.GetString("INV", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Iný() As String
            Get
                Return ResourceManager.GetString("Iný", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Je_schopné_prevádzky() As String
            Get
                Return ResourceManager.GetString("Je_schopné_prevádzky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Je_schopné_prevádzky_po_odstránení_nedostatkov() As String
            Get
                Return ResourceManager.GetString("Je_schopné_prevádzky_po_odstránení_nedostatkov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Jednoducha() As String
            Get
                Return ResourceManager.GetString("Jednoducha", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Jednotné() As String
            Get
                Return ResourceManager.GetString("Jednotné", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property K_dátumu() As String
            Get
                Return ResourceManager.GetString("K_dátumu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Kalendar() As String
            Get
                Return ResourceManager.GetString("Kalendar", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Klient() As String
            Get
                Return ResourceManager.GetString("Klient", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Kĺzavé_voľno() As String
            Get
                Return ResourceManager.GetString("Kĺzavé_voľno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Komodita_na_burze() As String
            Get
                Return ResourceManager.GetString("Komodita_na_burze", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Komodity_na_burze() As String
            Get
                Return ResourceManager.GetString("Komodity_na_burze", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Kontakt() As String
            Get
                Return ResourceManager.GetString("Kontakt", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Kontakty() As String
            Get
                Return ResourceManager.GetString("Kontakty", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Kopia() As String
            Get
                Return ResourceManager.GetString("Kopia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LenCiselnikoveData() As String
            Get
                Return ResourceManager.GetString("LenCiselnikoveData", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LenDefaultSDF() As String
            Get
                Return ResourceManager.GetString("LenDefaultSDF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LenNacitanieAktaulOpravnenia() As String
            Get
                Return ResourceManager.GetString("LenNacitanieAktaulOpravnenia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LenNaplnanieOpravneni() As String
            Get
                Return ResourceManager.GetString("LenNaplnanieOpravneni", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LenStrukturuDBF() As String
            Get
                Return ResourceManager.GetString("LenStrukturuDBF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lokálna_verzia() As String
            Get
                Return ResourceManager.GetString("Lokálna_verzia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Mail() As String
            Get
                Return ResourceManager.GetString("Mail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Materské() As String
            Get
                Return ResourceManager.GetString("Materské", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Max() As String
            Get
                Return ResourceManager.GetString("Max", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Mazanie() As String
            Get
                Return ResourceManager.GetString("Mazanie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Messenger() As String
            Get
                Return ResourceManager.GetString("Messenger", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Min() As String
            Get
                Return ResourceManager.GetString("Min", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Mínus() As String
            Get
                Return ResourceManager.GetString("Mínus", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Množné() As String
            Get
                Return ResourceManager.GetString("Množné", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Mobil() As String
            Get
                Return ResourceManager.GetString("Mobil", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Náhrada_cestovného__náhrada_za_stratu_času_advokáta() As String
            Get
                Return ResourceManager.GetString("Náhrada_cestovného__náhrada_za_stratu_času_advokáta", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Náhrada_hotových_výdavkov_advokáta() As String
            Get
                Return ResourceManager.GetString("Náhrada_hotových_výdavkov_advokáta", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Náhradné_voľno() As String
            Get
                Return ResourceManager.GetString("Náhradné_voľno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Náhradné_voľno_bez_náhrady() As String
            Get
                Return ResourceManager.GetString("Náhradné_voľno_bez_náhrady", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nákladový() As String
            Get
                Return ResourceManager.GetString("Nákladový", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nariadené_voľno_60_percent_zamestnávateľom() As String
            Get
                Return ResourceManager.GetString("Nariadené_voľno_60_percent_zamestnávateľom", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neaplikované() As String
            Get
                Return ResourceManager.GetString("Neaplikované", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nedefinovaná() As String
            Get
                Return ResourceManager.GetString("Nedefinovaná", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nedefinovany() As String
            Get
                Return ResourceManager.GetString("Nedefinovany", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nedefinovaný() As String
            Get
                Return ResourceManager.GetString("Nedefinovaný", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nedostupná() As String
            Get
                Return ResourceManager.GetString("Nedostupná", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neevidovať() As String
            Get
                Return ResourceManager.GetString("Neevidovať", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nemoc() As String
            Get
                Return ResourceManager.GetString("Nemoc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property neobmedzený() As String
            Get
                Return ResourceManager.GetString("neobmedzený", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neplatené_voľno() As String
            Get
                Return ResourceManager.GetString("Neplatené_voľno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nepovinné_zrážky() As String
            Get
                Return ResourceManager.GetString("Nepovinné_zrážky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nepracovný_úraz() As String
            Get
                Return ResourceManager.GetString("Nepracovný_úraz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neprebehlo() As String
            Get
                Return ResourceManager.GetString("Neprebehlo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neprednostné_pohľadávky() As String
            Get
                Return ResourceManager.GetString("Neprednostné_pohľadávky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neuplatniť_v_daňovom_priznaní() As String
            Get
                Return ResourceManager.GetString("Neuplatniť_v_daňovom_priznaní", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nevyhovuje() As String
            Get
                Return ResourceManager.GetString("Nevyhovuje", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nezadané() As String
            Get
                Return ResourceManager.GetString("Nezadané", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nezahájený() As String
            Get
                Return ResourceManager.GetString("Nezahájený", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nezaradené() As String
            Get
                Return ResourceManager.GetString("Nezaradené", resourceCulture)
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
        
        Friend ReadOnly Property Nie_je_schopné_prevádzky() As String
            Get
                Return ResourceManager.GetString("Nie_je_schopné_prevádzky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nie_je_schopné_prevádzky_a_po_odstránení_nedostatkov_je_nutné_vykonať_odbornú_činnosť() As String
            Get
                Return ResourceManager.GetString("Nie_je_schopné_prevádzky_a_po_odstránení_nedostatkov_je_nutné_vykonať_odbornú_činnos" &
                        "ť", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nízka() As String
            Get
                Return ResourceManager.GetString("Nízka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nočná_smena() As String
            Get
                Return ResourceManager.GetString("Nočná_smena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Normálna() As String
            Get
                Return ResourceManager.GetString("Normálna", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NovePosledneSpravy() As String
            Get
                Return ResourceManager.GetString("NovePosledneSpravy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NoveSpravy() As String
            Get
                Return ResourceManager.GetString("NoveSpravy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NoveUlohy() As String
            Get
                Return ResourceManager.GetString("NoveUlohy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Novy() As String
            Get
                Return ResourceManager.GetString("Novy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nulový() As String
            Get
                Return ResourceManager.GetString("Nulový", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OasisDododAkt() As String
            Get
                Return ResourceManager.GetString("OasisDododAkt", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OasisDododFull() As String
            Get
                Return ResourceManager.GetString("OasisDododFull", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Obchod() As String
            Get
                Return ResourceManager.GetString("Obchod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OBJD() As String
            Get
                Return ResourceManager.GetString("OBJD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Objemu() As String
            Get
                Return ResourceManager.GetString("Objemu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OBJV() As String
            Get
                Return ResourceManager.GetString("OBJV", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Oceľové_lano() As String
            Get
                Return ResourceManager.GetString("Oceľové_lano", resourceCulture)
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
        
        Friend ReadOnly Property Odložené() As String
            Get
                Return ResourceManager.GetString("Odložené", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Odložený() As String
            Get
                Return ResourceManager.GetString("Odložený", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Odoslané() As String
            Get
                Return ResourceManager.GetString("Odoslané", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Odoslaný() As String
            Get
                Return ResourceManager.GetString("Odoslaný", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Odoslat() As String
            Get
                Return ResourceManager.GetString("Odoslat", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OK() As String
            Get
                Return ResourceManager.GetString("OK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Oprava() As String
            Get
                Return ResourceManager.GetString("Oprava", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OpravaNovy() As String
            Get
                Return ResourceManager.GetString("OpravaNovy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Organizácia() As String
            Get
                Return ResourceManager.GetString("Organizácia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Organizácie() As String
            Get
                Return ResourceManager.GetString("Organizácie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ošetrovné() As String
            Get
                Return ResourceManager.GetString("Ošetrovné", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Osoba() As String
            Get
                Return ResourceManager.GetString("Osoba", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ostatné() As String
            Get
                Return ResourceManager.GetString("Ostatné", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ostatné_prednostné_pohľadávky() As String
            Get
                Return ResourceManager.GetString("Ostatné_prednostné_pohľadávky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Oznam() As String
            Get
                Return ResourceManager.GetString("Oznam", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pasívny() As String
            Get
                Return ResourceManager.GetString("Pasívny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PE() As String
            Get
                Return ResourceManager.GetString("PE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PFD() As String
            Get
                Return ResourceManager.GetString("PFD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PFV() As String
            Get
                Return ResourceManager.GetString("PFV", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PHP() As String
            Get
                Return ResourceManager.GetString("PHP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PI() As String
            Get
                Return ResourceManager.GetString("PI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pivot() As String
            Get
                Return ResourceManager.GetString("Pivot", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Plus() As String
            Get
                Return ResourceManager.GetString("Plus", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Plynové() As String
            Get
                Return ResourceManager.GetString("Plynové", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Počet() As String
            Get
                Return ResourceManager.GetString("Počet", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Poctu() As String
            Get
                Return ResourceManager.GetString("Poctu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Podnikateľský_subjekt() As String
            Get
                Return ResourceManager.GetString("Podnikateľský_subjekt", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Podsúvahový() As String
            Get
                Return ResourceManager.GetString("Podsúvahový", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pohlad() As String
            Get
                Return ResourceManager.GetString("Pohlad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Položka() As String
            Get
                Return ResourceManager.GetString("Položka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Položka_zariadenia() As String
            Get
                Return ResourceManager.GetString("Položka_zariadenia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Položky_zariadenia() As String
            Get
                Return ResourceManager.GetString("Položky_zariadenia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Poobedňajšia_smena() As String
            Get
                Return ResourceManager.GetString("Poobedňajšia_smena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Posuvná_brána() As String
            Get
                Return ResourceManager.GetString("Posuvná_brána", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Poveternostné_vplyvy() As String
            Get
                Return ResourceManager.GetString("Poveternostné_vplyvy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Povinné_zrážky() As String
            Get
                Return ResourceManager.GetString("Povinné_zrážky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Povolené() As String
            Get
                Return ResourceManager.GetString("Povolené", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pôžičky() As String
            Get
                Return ResourceManager.GetString("Pôžičky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PPFD() As String
            Get
                Return ResourceManager.GetString("PPFD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PPFV() As String
            Get
                Return ResourceManager.GetString("PPFV", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pracovné_pomery() As String
            Get
                Return ResourceManager.GetString("Pracovné_pomery", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pracovné_voľno_bez_náhrady() As String
            Get
                Return ResourceManager.GetString("Pracovné_voľno_bez_náhrady", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pracovné_voľno_s_náhradou() As String
            Get
                Return ResourceManager.GetString("Pracovné_voľno_s_náhradou", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pracovnik() As String
            Get
                Return ResourceManager.GetString("Pracovnik", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pracovný_pomer() As String
            Get
                Return ResourceManager.GetString("Pracovný_pomer", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pracovný_úraz() As String
            Get
                Return ResourceManager.GetString("Pracovný_úraz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pravidelná_kontrola() As String
            Get
                Return ResourceManager.GetString("Pravidelná_kontrola", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pravidelná_prehliadka() As String
            Get
                Return ResourceManager.GetString("Pravidelná_prehliadka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Právnický() As String
            Get
                Return ResourceManager.GetString("Právnický", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prazdne() As String
            Get
                Return ResourceManager.GetString("Prazdne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prebehlo() As String
            Get
                Return ResourceManager.GetString("Prebehlo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prebieha() As String
            Get
                Return ResourceManager.GetString("Prebieha", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pred_uvedením_do_prevádzky() As String
            Get
                Return ResourceManager.GetString("Pred_uvedením_do_prevádzky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prepocet_hodnotenej_veci() As String
            Get
                Return ResourceManager.GetString("Prepocet_hodnotenej_veci", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prerusene() As String
            Get
                Return ResourceManager.GetString("Prerusene", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prevádzky() As String
            Get
                Return ResourceManager.GetString("Prevádzky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prevázka() As String
            Get
                Return ResourceManager.GetString("Prevázka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Preventívna_údržba() As String
            Get
                Return ResourceManager.GetString("Preventívna_údržba", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prezeranie() As String
            Get
                Return ResourceManager.GetString("Prezeranie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Priemer() As String
            Get
                Return ResourceManager.GetString("Priemer", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prijaté() As String
            Get
                Return ResourceManager.GetString("Prijaté", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Príjmový_pokladničný_doklad() As String
            Get
                Return ResourceManager.GetString("Príjmový_pokladničný_doklad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Príloha() As String
            Get
                Return ResourceManager.GetString("Príloha", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prípad() As String
            Get
                Return ResourceManager.GetString("Prípad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prípady() As String
            Get
                Return ResourceManager.GetString("Prípady", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pripravene() As String
            Get
                Return ResourceManager.GetString("Pripravene", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Pripravený() As String
            Get
                Return ResourceManager.GetString("Pripravený", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Príspevková_organizácia() As String
            Get
                Return ResourceManager.GetString("Príspevková_organizácia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Projekt() As String
            Get
                Return ResourceManager.GetString("Projekt", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Protistran() As String
            Get
                Return ResourceManager.GetString("Protistran", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PV_odbory_a_zamestnanecká_rada() As String
            Get
                Return ResourceManager.GetString("PV_odbory_a_zamestnanecká_rada", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PV_s_náhradou_nesledované() As String
            Get
                Return ResourceManager.GetString("PV_s_náhradou_nesledované", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ranná_smena() As String
            Get
                Return ResourceManager.GetString("Ranná_smena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Render() As String
            Get
                Return ResourceManager.GetString("Render", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Report() As String
            Get
                Return ResourceManager.GetString("Report", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Reťaz() As String
            Get
                Return ResourceManager.GetString("Reťaz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Režijny_paušal() As String
            Get
                Return ResourceManager.GetString("Režijny_paušal", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Riadna_dovolenka() As String
            Get
                Return ResourceManager.GetString("Riadna_dovolenka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Rodičovská_dovolenka() As String
            Get
                Return ResourceManager.GetString("Rodičovská_dovolenka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Root() As String
            Get
                Return ResourceManager.GetString("Root", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Rozpočtová_organizácia() As String
            Get
                Return ResourceManager.GetString("Rozpočtová_organizácia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Rozvod() As String
            Get
                Return ResourceManager.GetString("Rozvod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Ručné_náradie() As String
            Get
                Return ResourceManager.GetString("Ručné_náradie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sablona() As String
            Get
                Return ResourceManager.GetString("Sablona", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Samozdanenie() As String
            Get
                Return ResourceManager.GetString("Samozdanenie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Servis() As String
            Get
                Return ResourceManager.GetString("Servis", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sieťová_verzia_pre_1_organizáciu() As String
            Get
                Return ResourceManager.GetString("Sieťová_verzia_pre_1_organizáciu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sieťová_verzia_pre_max_30_organizácií() As String
            Get
                Return ResourceManager.GetString("Sieťová_verzia_pre_max_30_organizácií", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sieťová_verzia_pre_max_5_organizácií() As String
            Get
                Return ResourceManager.GetString("Sieťová_verzia_pre_max_5_organizácií", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sieťová_verzia_pre_neobmedzený_počet_organizácií() As String
            Get
                Return ResourceManager.GetString("Sieťová_verzia_pre_neobmedzený_počet_organizácií", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Školské_voľno() As String
            Get
                Return ResourceManager.GetString("Školské_voľno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Skryty() As String
            Get
                Return ResourceManager.GetString("Skryty", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SkrytyOdkaz() As String
            Get
                Return ResourceManager.GetString("SkrytyOdkaz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Skupina() As String
            Get
                Return ResourceManager.GetString("Skupina", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Skype() As String
            Get
                Return ResourceManager.GetString("Skype", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Slaboprúdové_zariadenie() As String
            Get
                Return ResourceManager.GetString("Slaboprúdové_zariadenie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sledovať() As String
            Get
                Return ResourceManager.GetString("Sledovať", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SMS() As String
            Get
                Return ResourceManager.GetString("SMS", resourceCulture)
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
        
        Friend ReadOnly Property Spolocne() As String
            Get
                Return ResourceManager.GetString("Spolocne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Spolu() As String
            Get
                Return ResourceManager.GetString("Spolu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sporenie() As String
            Get
                Return ResourceManager.GetString("Sporenie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Správa() As String
            Get
                Return ResourceManager.GetString("Správa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Správy() As String
            Get
                Return ResourceManager.GetString("Správy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sprevádzanie_člena_rodiny() As String
            Get
                Return ResourceManager.GetString("Sprevádzanie_člena_rodiny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Statická_elektrina() As String
            Get
                Return ResourceManager.GetString("Statická_elektrina", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StdDev() As String
            Get
                Return ResourceManager.GetString("StdDev", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StdDevp() As String
            Get
                Return ResourceManager.GetString("StdDevp", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_BandAktivity() As String
            Get
                Return ResourceManager.GetString("STR_BandAktivity", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Štrajk() As String
            Get
                Return ResourceManager.GetString("Štrajk", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Stupen_sudu() As String
            Get
                Return ResourceManager.GetString("Stupen_sudu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Subjekt() As String
            Get
                Return ResourceManager.GetString("Subjekt", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Subjekty() As String
            Get
                Return ResourceManager.GetString("Subjekty", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Súdne_poplatky() As String
            Get
                Return ResourceManager.GetString("Súdne_poplatky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Súdny_poplatok() As String
            Get
                Return ResourceManager.GetString("Súdny_poplatok", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sum() As String
            Get
                Return ResourceManager.GetString("Sum", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SZ() As String
            Get
                Return ResourceManager.GetString("SZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Technologické_zariadenie() As String
            Get
                Return ResourceManager.GetString("Technologické_zariadenie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Telefón() As String
            Get
                Return ResourceManager.GetString("Telefón", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Testovanie() As String
            Get
                Return ResourceManager.GetString("Testovanie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Textilné_lano() As String
            Get
                Return ResourceManager.GetString("Textilné_lano", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Textilný_pás() As String
            Get
                Return ResourceManager.GetString("Textilný_pás", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Tlakové() As String
            Get
                Return ResourceManager.GetString("Tlakové", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Typ_spisu() As String
            Get
                Return ResourceManager.GetString("Typ_spisu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Úkony_právnej_služby() As String
            Get
                Return ResourceManager.GetString("Úkony_právnej_služby", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Úkony_pri_hodinovej_odmene() As String
            Get
                Return ResourceManager.GetString("Úkony_pri_hodinovej_odmene", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Úloha() As String
            Get
                Return ResourceManager.GetString("Úloha", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Úlohy() As String
            Get
                Return ResourceManager.GetString("Úlohy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Uplatniť_v_daňovom_priznaní_DPH() As String
            Get
                Return ResourceManager.GetString("Uplatniť_v_daňovom_priznaní_DPH", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Úradná_skúška() As String
            Get
                Return ResourceManager.GetString("Úradná_skúška", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Uzávery() As String
            Get
                Return ResourceManager.GetString("Uzávery", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property V_texte_opatrenia() As String
            Get
                Return ResourceManager.GetString("V_texte_opatrenia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Validačné() As String
            Get
                Return ResourceManager.GetString("Validačné", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Var() As String
            Get
                Return ResourceManager.GetString("Var", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Varp() As String
            Get
                Return ResourceManager.GetString("Varp", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Väzba_a_odňatie_slobody() As String
            Get
                Return ResourceManager.GetString("Väzba_a_odňatie_slobody", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VE() As String
            Get
                Return ResourceManager.GetString("VE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VI() As String
            Get
                Return ResourceManager.GetString("VI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Viazací_prostriedok() As String
            Get
                Return ResourceManager.GetString("Viazací_prostriedok", resourceCulture)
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
        
        Friend ReadOnly Property Vnútorná_prehliadka() As String
            Get
                Return ResourceManager.GetString("Vnútorná_prehliadka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Volané() As String
            Get
                Return ResourceManager.GetString("Volané", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vonkajšia_prehliadka() As String
            Get
                Return ResourceManager.GetString("Vonkajšia_prehliadka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VP() As String
            Get
                Return ResourceManager.GetString("VP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vrátená() As String
            Get
                Return ResourceManager.GetString("Vrátená", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vsetko() As String
            Get
                Return ResourceManager.GetString("Vsetko", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Všetky() As String
            Get
                Return ResourceManager.GetString("Všetky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vyber() As String
            Get
                Return ResourceManager.GetString("Vyber", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vyčíslenie_pravnych_služieb() As String
            Get
                Return ResourceManager.GetString("Vyčíslenie_pravnych_služieb", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Výdavkový_pokladničný_doklad() As String
            Get
                Return ResourceManager.GetString("Výdavkový_pokladničný_doklad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Výdavky_klienta() As String
            Get
                Return ResourceManager.GetString("Výdavky_klienta", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vyhovuje() As String
            Get
                Return ResourceManager.GetString("Vyhovuje", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vykazovať() As String
            Get
                Return ResourceManager.GetString("Vykazovať", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Výkon_funkcie() As String
            Get
                Return ResourceManager.GetString("Výkon_funkcie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vymaz() As String
            Get
                Return ResourceManager.GetString("Vymaz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Výnosový() As String
            Get
                Return ResourceManager.GetString("Výnosový", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Výroba_spotu() As String
            Get
                Return ResourceManager.GetString("Výroba_spotu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Výrobca() As String
            Get
                Return ResourceManager.GetString("Výrobca", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property výroby() As String
            Get
                Return ResourceManager.GetString("výroby", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vysla() As String
            Get
                Return ResourceManager.GetString("Vysla", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vysoká() As String
            Get
                Return ResourceManager.GetString("Vysoká", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vysokozdvižný_vozík() As String
            Get
                Return ResourceManager.GetString("Vysokozdvižný_vozík", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vystraha() As String
            Get
                Return ResourceManager.GetString("Vystraha", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Výťah() As String
            Get
                Return ResourceManager.GetString("Výťah", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Vyžiadaná() As String
            Get
                Return ResourceManager.GetString("Vyžiadaná", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Začiatočný() As String
            Get
                Return ResourceManager.GetString("Začiatočný", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zadaná() As String
            Get
                Return ResourceManager.GetString("Zadaná", resourceCulture)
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
        
        Friend ReadOnly Property Základ() As String
            Get
                Return ResourceManager.GetString("Základ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Základná() As String
            Get
                Return ResourceManager.GetString("Základná", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Základná_náhrada_z_1_km_jazdy() As String
            Get
                Return ResourceManager.GetString("Základná_náhrada_z_1_km_jazdy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Základná_tarifná_odmena_advokáta_za_jednotlivé_úkony__réžijný_paušál() As String
            Get
                Return ResourceManager.GetString("Základná_tarifná_odmena_advokáta_za_jednotlivé_úkony__réžijný_paušál", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Základný() As String
            Get
                Return ResourceManager.GetString("Základný", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zánik_podporného_obdobia() As String
            Get
                Return ResourceManager.GetString("Zánik_podporného_obdobia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zapis() As String
            Get
                Return ResourceManager.GetString("Zapis", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property zaradenia() As String
            Get
                Return ResourceManager.GetString("zaradenia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zariadenia() As String
            Get
                Return ResourceManager.GetString("Zariadenia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zariadenie() As String
            Get
                Return ResourceManager.GetString("Zariadenie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Záves() As String
            Get
                Return ResourceManager.GetString("Záves", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Závesný_prostriedok() As String
            Get
                Return ResourceManager.GetString("Závesný_prostriedok", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zdola() As String
            Get
                Return ResourceManager.GetString("Zdola", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zdvíhacie() As String
            Get
                Return ResourceManager.GetString("Zdvíhacie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zdvíhacie_zariadenie() As String
            Get
                Return ResourceManager.GetString("Zdvíhacie_zariadenie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Žeriav() As String
            Get
                Return ResourceManager.GetString("Žeriav", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zhora() As String
            Get
                Return ResourceManager.GetString("Zhora", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Žiadne() As String
            Get
                Return ResourceManager.GetString("Žiadne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Žiadny() As String
            Get
                Return ResourceManager.GetString("Žiadny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zmena() As String
            Get
                Return ResourceManager.GetString("Zmena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zmena_úlohy() As String
            Get
                Return ResourceManager.GetString("Zmena_úlohy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zmeškané() As String
            Get
                Return ResourceManager.GetString("Zmeškané", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Znížená() As String
            Get
                Return ResourceManager.GetString("Znížená", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Znížený() As String
            Get
                Return ResourceManager.GetString("Znížený", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zobrazeny() As String
            Get
                Return ResourceManager.GetString("Zobrazeny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property zVnutra() As String
            Get
                Return ResourceManager.GetString("zVnutra", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property zVonka() As String
            Get
                Return ResourceManager.GetString("zVonka", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
