Namespace My.Resources

    Partial Public Module Resources

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property treeUlohy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("treeUlohy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property TreeView() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TreeView", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property treeview_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("treeview_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property trovyspisu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trovyspisu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property trovyspisu1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trovyspisu1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Public ReadOnly Property trovyspisu2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("trovyspisu2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Tržby() As String
            Get
                Return ResourceManager.GetString("Tržby", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ts() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ts", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Typ_pošty() As String
            Get
                Return ResourceManager.GetString("Typ_pošty", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property TypyDokladov() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TypyDokladov", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property týždeň() As String
            Get
                Return ResourceManager.GetString("týždeň", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property uctovnaDavka() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uctovnaDavka", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property UctovneKnihy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UctovneKnihy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property UctZavierka() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UctZavierka", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property UctZavierkaDef() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UctZavierkaDef", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property udalost() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("udalost", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Ulica() As String
            Get
                Return ResourceManager.GetString("Ulica", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Úloha() As String
            Get
                Return ResourceManager.GetString("Úloha", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Úloha_Aktivita() As String
            Get
                Return ResourceManager.GetString("Úloha_Aktivita", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Úloha_ešte_nie_je_uložená() As String
            Get
                Return ResourceManager.GetString("Úloha_ešte_nie_je_uložená", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Úloha_nie_je_dokončená() As String
            Get
                Return ResourceManager.GetString("Úloha_nie_je_dokončená", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Úlohy() As String
            Get
                Return ResourceManager.GetString("Úlohy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Umiestnenie() As String
            Get
                Return ResourceManager.GetString("Umiestnenie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property unCheckAll() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("unCheckAll", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("up", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property user() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property user_help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_help", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property user_id() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_id", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property user_id_info() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_id_info", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property user_id1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_id1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property user_symbol_green_internet() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_symbol_green_internet", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property usergroup_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("usergroup_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property users1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("users1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property V_danom_roku_je_potrebné_spust() As String
            Get
                Return ResourceManager.GetString("V_danom_roku_je_potrebné_spust", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property V_nastaveniach_nemáte_zadanú_v() As String
            Get
                Return ResourceManager.GetString("V_nastaveniach_nemáte_zadanú_v", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Včera() As String
            Get
                Return ResourceManager.GetString("Včera", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property vedl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vedl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property vefa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vefa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property vehicle_car() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vehicle_car", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property vehicle_car_coins() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vehicle_car-coins", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property vehicle_car_note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vehicle_car-note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property vendors() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vendors", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property vi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property viewonweb_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("viewonweb_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Vo_vlastnej_organizácii_nemáte() As String
            Get
                Return ResourceManager.GetString("Vo_vlastnej_organizácii_nemáte", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property volane() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volane", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property vsetky() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vsetky", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Vstup_do_nastavenia_aplikácie_() As String
            Get
                Return ResourceManager.GetString("Vstup_do_nastavenia_aplikácie_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VTZ_Draha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Draha", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VTZ_elektricke() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_elektricke", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VTZ_Hydranty() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Hydranty", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VTZ_Nezaradene() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Nezaradene", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VTZ_PHP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_PHP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VTZ_Plynove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Plynove", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VTZ_Prehliadky() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Prehliadky", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VTZ_Tlakove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Tlakove", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VTZ_Uzavery() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Uzavery", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VTZ_Zdvihacie() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Zdvihacie", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VTZWizardOriginal_180x350() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZWizardOriginal_180x350", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Výber_adresy() As String
            Get
                Return ResourceManager.GetString("Výber_adresy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Vyberte_organizáciu() As String
            Get
                Return ResourceManager.GetString("Vyberte_organizáciu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Vyberte_si_prípad_ktorý_obsahu() As String
            Get
                Return ResourceManager.GetString("Vyberte_si_prípad_ktorý_obsahu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Vyberte_si_spis() As String
            Get
                Return ResourceManager.GetString("Vyberte_si_spis", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property vydaj() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vydaj", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Výjazd() As String
            Get
                Return ResourceManager.GetString("Výjazd", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Výjazdy() As String
            Get
                Return ResourceManager.GetString("Výjazdy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Výkaz_prác_je_možné_vytvoriť_l() As String
            Get
                Return ResourceManager.GetString("Výkaz_prác_je_možné_vytvoriť_l", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Výkaz_práce() As String
            Get
                Return ResourceManager.GetString("Výkaz_práce", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VykazPrace() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VykazPrace", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VykazPraceNew() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VykazPraceNew", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property vykonova_norma() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vykonova_norma", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property vyrobna_operacia() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vyrobna_operacia", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property vysielanie_indoor_prebieha_v_6() As String
            Get
                Return ResourceManager.GetString("vysielanie_indoor_prebieha_v_6", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property vysielanie_outdoor_prebieha_v_() As String
            Get
                Return ResourceManager.GetString("vysielanie_outdoor_prebieha_v_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Vysledovka() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Vysledovka", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Vytočiť_číslo_zmeškaného_hovor() As String
            Get
                Return ResourceManager.GetString("Vytočiť_číslo_zmeškaného_hovor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property warning() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("warning", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property WebObchod() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WebObchod", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property WeekView_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WeekView_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property x_za_6_min_počet_spotov_za() As String
            Get
                Return ResourceManager.GetString("x_za_6_min_počet_spotov_za", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property XafBarLinkContainerItem() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("XafBarLinkContainerItem", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property XLS_súbory_xls_xlsx() As String
            Get
                Return ResourceManager.GetString("XLS_súbory_xls_xlsx", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zadajte_IČO() As String
            Get
                Return ResourceManager.GetString("Zadajte_IČO", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zadané_mesto_nie_je_v_číselník() As String
            Get
                Return ResourceManager.GetString("Zadané_mesto_nie_je_v_číselník", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zadanie() As String
            Get
                Return ResourceManager.GetString("Zadanie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zadanie_podúlohy_k_úlohe() As String
            Get
                Return ResourceManager.GetString("Zadanie_podúlohy_k_úlohe", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property zakazka() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zakazka", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zákazka() As String
            Get
                Return ResourceManager.GetString("Zákazka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Public ReadOnly Property zakazka1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("zakazka1", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zákazky() As String
            Get
                Return ResourceManager.GetString("Zákazky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property zakaznicke_karty16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zakaznicke_karty16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zákazník() As String
            Get
                Return ResourceManager.GetString("Zákazník", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property ZakladneRozlozenie() As String
            Get
                Return ResourceManager.GetString("ZakladneRozlozenie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property zapocet1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zapocet1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property zapocet2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zapocet2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zaradenie() As String
            Get
                Return ResourceManager.GetString("Zaradenie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zariadenia() As String
            Get
                Return ResourceManager.GetString("Zariadenia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zariadenie() As String
            Get
                Return ResourceManager.GetString("Zariadenie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zásahy() As String
            Get
                Return ResourceManager.GetString("Zásahy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zastaviť_zisťovanie_úloh_správ() As String
            Get
                Return ResourceManager.GetString("Zastaviť_zisťovanie_úloh_správ", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property zasuvka16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zasuvka16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Zem() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Zem", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zľava() As String
            Get
                Return ResourceManager.GetString("Zľava", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property zlava_mnozstevna() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zlava_mnozstevna", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property zlava_obratova() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zlava_obratova", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property zlava_tovarova() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zlava_tovarova", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property zlavy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zlavy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property zlavy1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zlavy1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Zmena() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Zmena", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zmeniť_0_na_typ() As String
            Get
                Return ResourceManager.GetString("Zmeniť_0_na_typ", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property zmeskane() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zmeskane", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property zmeškané_hovory() As String
            Get
                Return ResourceManager.GetString("zmeškané_hovory", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zmeškané_hovory_0() As String
            Get
                Return ResourceManager.GetString("Zmeškané_hovory_0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zmeškané_hovory_zoznam() As String
            Get
                Return ResourceManager.GetString("Zmeškané_hovory_zoznam", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property zmeškaný_hovor() As String
            Get
                Return ResourceManager.GetString("zmeškaný_hovor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zmeškaný_hovor_0_z_čísla_1_2() As String
            Get
                Return ResourceManager.GetString("Zmeškaný_hovor_0_z_čísla_1_2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property zmeškaných_hovorov() As String
            Get
                Return ResourceManager.GetString("zmeškaných_hovorov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zodpovedný_nie_je_zadaný() As String
            Get
                Return ResourceManager.GetString("Zodpovedný_nie_je_zadaný", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Zoznam_osôb_F3() As String
            Get
                Return ResourceManager.GetString("Zoznam_osôb_F3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Zrazky() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Zrazky", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap (the main window's image for the PRO
        '''  approval lists, frmMDIEcoSunMain.13.vb).
        '''</summary>
        Public ReadOnly Property DocumentText_OK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DocumentText_OK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
