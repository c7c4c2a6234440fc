Namespace My.Resources

    Partial Public Module Resources

        Public ReadOnly Property Pro_ZaraditDoWebObchod_Vyradit() As String
            Get
                Return ResourceManager.GetString("Pro_ZaraditDoWebObchod_Vyradit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ZaraditDoWebObchod_Zaradit() As String
            Get
                Return ResourceManager.GetString("Pro_ZaraditDoWebObchod_Zaradit", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property procedure_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("procedure_edit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property proforma() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("proforma", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property proforma_customer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("proforma_customer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property proforma_employee() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("proforma_employee", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Project_Centre() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Project_Centre", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Project_Centre1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Project_Centre1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Icon podobný (Ikona).
        '''</summary>
        Public ReadOnly Property Project_Centre2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Project_Centre2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        Public ReadOnly Property Projekt() As String
            Get
                Return ResourceManager.GetString("Projekt", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ProjektOP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ProjektOP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ProjektOP_New() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ProjektOP_New", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Projekty() As String
            Get
                Return ResourceManager.GetString("Projekty", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property PSČ() As String
            Get
                Return ResourceManager.GetString("PSČ", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property qr_code_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qr_code_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Query() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Query", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Query1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Query1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Ražba() As String
            Get
                Return ResourceManager.GetString("Ražba", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ReadDocument() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ReadDocument", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property RedFlagSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RedFlagSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property refresh2_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("refresh2_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property reklamacia() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reklamacia", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Reklamácia() As String
            Get
                Return ResourceManager.GetString("Reklamácia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Icon podobný (Ikona).
        '''</summary>
        Public ReadOnly Property reklamacia1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("reklamacia1", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        Public ReadOnly Property Reklamácie() As String
            Get
                Return ResourceManager.GetString("Reklamácie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property remove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("remove", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property report_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("report_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property reset_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reset_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Resource_Centre() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Resource_Centre", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Revenue_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Revenue_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property RevenueSplit_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RevenueSplit_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property RevenueSplit_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RevenueSplit_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property richtext_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("richtext_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Rokovania() As String
            Get
                Return ResourceManager.GetString("Rokovania", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Rokovanie() As String
            Get
                Return ResourceManager.GetString("Rokovanie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SadzbaDPH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SadzbaDPH", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property saldodel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("saldodel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property saldokonto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("saldokonto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property saldoplus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("saldoplus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property saldopol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("saldopol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Schedule() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schedule", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Schvaľovanie() As String
            Get
                Return ResourceManager.GetString("Schvaľovanie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property screen1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("screen1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property selectdatamember_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("selectdatamember_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property selectdatamember_16x161() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("selectdatamember_16x161", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property selectdatamember_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("selectdatamember_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property senddocx_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("senddocx_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SendKey() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SendKey", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sendpdf_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sendpdf_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SendRTF_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SendRTF_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sendxlsx_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sendxlsx_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Servisné_prípady() As String
            Get
                Return ResourceManager.GetString("Servisné_prípady", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Servisný_prípad() As String
            Get
                Return ResourceManager.GetString("Servisný_prípad", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property showoutlineformpivottable_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("showoutlineformpivottable_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property showoutlineformpivottable_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("showoutlineformpivottable_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Sieťotlač() As String
            Get
                Return ResourceManager.GetString("Sieťotlač", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sklad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sklad", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SkladKomis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SkladKomis", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property skladmenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("skladmenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SkladNeskl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SkladNeskl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SkladObal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SkladObal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SkladPohyb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SkladPohyb", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SkladTovar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SkladTovar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Skontrolovaných() As String
            Get
                Return ResourceManager.GetString("Skontrolovaných", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Skontrolovať_všetky_záznamy_Án() As String
            Get
                Return ResourceManager.GetString("Skontrolovať_všetky_záznamy_Án", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Skúste_poslať_novú_žiadosť_o_p() As String
            Get
                Return ResourceManager.GetString("Skúste_poslať_novú_žiadosť_o_p", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sledovanie_produktivity() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sledovanie_produktivity", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Služobná_cesta() As String
            Get
                Return ResourceManager.GetString("Služobná_cesta", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Služobná_cesta0() As String
            Get
                Return ResourceManager.GetString("Služobná_cesta0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Služobné_cesty() As String
            Get
                Return ResourceManager.GetString("Služobné_cesty", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sms() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sms", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sms_new() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sms_new", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property snap() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("snap", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Spis() As String
            Get
                Return ResourceManager.GetString("Spis", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property SPOLU() As String
            Get
                Return ResourceManager.GetString("SPOLU", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Sprava16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sprava16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Sprava16x16Odpoved() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sprava16x16Odpoved", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Sprava32X32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sprava32X32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SpravaNew16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SpravaNew16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Správu_môžete_poslať_až_po_ulo() As String
            Get
                Return ResourceManager.GetString("Správu_môžete_poslať_až_po_ulo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Správu_môžete_poslať_až_po_ulo0() As String
            Get
                Return ResourceManager.GetString("Správu_môžete_poslať_až_po_ulo0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Správy() As String
            Get
                Return ResourceManager.GetString("Správy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Spustiť_inicializáciu_údajov_a() As String
            Get
                Return ResourceManager.GetString("Spustiť_inicializáciu_údajov_a", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Spustiť_prepočet_mzdových_nákl() As String
            Get
                Return ResourceManager.GetString("Spustiť_prepočet_mzdových_nákl", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Spustiť_zisťovanie_úloh_správ() As String
            Get
                Return ResourceManager.GetString("Spustiť_zisťovanie_úloh_správ", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SQL_analyza() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SQL_analyza", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Štát() As String
            Get
                Return ResourceManager.GetString("Štát", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property State_DashboardItemVisibility_Visible() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("State_DashboardItemVisibility_Visible", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property State_Task_Completed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("State_Task_Completed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Štatistiky_vysielaní() As String
            Get
                Return ResourceManager.GetString("Štatistiky_vysielaní", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Stav_spisu() As String
            Get
                Return ResourceManager.GetString("Stav_spisu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property stopka() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stopka", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property stopPlay() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stopPlay", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Strom_0() As String
            Get
                Return ResourceManager.GetString("Strom_0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Strom_organizácie() As String
            Get
                Return ResourceManager.GetString("Strom_organizácie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Strom_osoby() As String
            Get
                Return ResourceManager.GetString("Strom_osoby", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Strom_prípadu() As String
            Get
                Return ResourceManager.GetString("Strom_prípadu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Strom_projektu() As String
            Get
                Return ResourceManager.GetString("Strom_projektu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Strom_úloh_k_prípadu() As String
            Get
                Return ResourceManager.GetString("Strom_úloh_k_prípadu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Strom_úlohy() As String
            Get
                Return ResourceManager.GetString("Strom_úlohy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Strom_zariadenia() As String
            Get
                Return ResourceManager.GetString("Strom_zariadenia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property summary_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("summary_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Supervízor() As String
            Get
                Return ResourceManager.GetString("Supervízor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Suvaha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Suvaha", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SyntUcty() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SyntUcty", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Tab_Sheet_Home() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tab_Sheet_Home", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property tag_horizontal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tag_horizontal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property tag_horizontal_check() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tag_horizontal_check", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property task() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Task_Information() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Task_Information", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Task_Mark_Completed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Task_Mark_Completed", resourceCulture)
                Return If(CType(obj, System.Drawing.Bitmap), New System.Drawing.Bitmap(16, 16)) ' the image is absent: a blank one (uPanelGridUloha adds it to its column image list)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Task_Mark_Completed1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Task_Mark_Completed1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property task_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_ok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Táto_organizácia_z_nemá_väzbu_() As String
            Get
                Return ResourceManager.GetString("Táto_organizácia_z_nemá_väzbu_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Telephone() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Telephone", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Telephone_Large() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Telephone_Large", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property TelephoneIn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TelephoneIn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property TelephoneOut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TelephoneOut", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property temperature() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("temperature", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property temperatureSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("temperatureSmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Tento_prípad_nemá_žiadne_úlohy() As String
            Get
                Return ResourceManager.GetString("Tento_prípad_nemá_žiadne_úlohy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property termín_kampane() As String
            Get
                Return ResourceManager.GetString("termín_kampane", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property timeline() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("timeline", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property TimelineView_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TimelineView_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Icon podobný (Ikona).
        '''</summary>
        Public ReadOnly Property Timer_Play() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Timer_Play", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Icon podobný (Ikona).
        '''</summary>
        Public ReadOnly Property Timer_StopFirst() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Timer_StopFirst", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Icon podobný (Ikona).
        '''</summary>
        Public ReadOnly Property Timer_StopSec() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Timer_StopSec", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property TimerPlay() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TimerPlay", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property tool_ruler2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tool_ruler2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ToolsIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ToolsIcon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property track() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("track", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property trash_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trash_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property trashcan() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trashcan", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Tree_View() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tree_View", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
