Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module FwDataRes

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ObneDor.Fw.Data.FwDataRes", GetType(FwDataRes).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property AktualneOpravnenia() As String
            Get
                Return ResourceManager.GetString("AktualneOpravnenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualneOpravneniaAgendy() As String
            Get
                Return ResourceManager.GetString("AktualneOpravneniaAgendy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ApkAddress() As String
            Get
                Return ResourceManager.GetString("ApkAddress", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ApkConfigXML() As String
            Get
                Return ResourceManager.GetString("ApkConfigXML", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Blokovany() As String
            Get
                Return ResourceManager.GetString("Blokovany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BolaChyba() As String
            Get
                Return ResourceManager.GetString("BolaChyba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CeleMeno() As String
            Get
                Return ResourceManager.GetString("CeleMeno", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CestaDP() As String
            Get
                Return ResourceManager.GetString("CestaDP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cislo() As String
            Get
                Return ResourceManager.GetString("Cislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CisloKarty() As String
            Get
                Return ResourceManager.GetString("CisloKarty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CisloSkupiny() As String
            Get
                Return ResourceManager.GetString("CisloSkupiny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Citanie() As String
            Get
                Return ResourceManager.GetString("Citanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DalsieNastavenie() As String
            Get
                Return ResourceManager.GetString("DalsieNastavenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Datum() As String
            Get
                Return ResourceManager.GetString("Datum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DatumOriginalu() As String
            Get
                Return ResourceManager.GetString("DatumOriginalu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DatumPouzitia() As String
            Get
                Return ResourceManager.GetString("DatumPouzitia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DatumPridania() As String
            Get
                Return ResourceManager.GetString("DatumPridania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DatumUlozenia() As String
            Get
                Return ResourceManager.GetString("DatumUlozenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DatumZapisu() As String
            Get
                Return ResourceManager.GetString("DatumZapisu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DatZastupuDo() As String
            Get
                Return ResourceManager.GetString("DatZastupuDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DatZastupuOd() As String
            Get
                Return ResourceManager.GetString("DatZastupuOd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DeleteRecord() As String
            Get
                Return ResourceManager.GetString("DeleteRecord", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DirSettings() As String
            Get
                Return ResourceManager.GetString("DirSettings", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DirZalohy() As String
            Get
                Return ResourceManager.GetString("DirZalohy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladOid() As String
            Get
                Return ResourceManager.GetString("DokladOid", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhOs() As String
            Get
                Return ResourceManager.GetString("DruhOs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property eMobilnaAplikacia() As String
            Get
                Return ResourceManager.GetString("eMobilnaAplikacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExpresionVyraz() As String
            Get
                Return ResourceManager.GetString("ExpresionVyraz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Farba() As String
            Get
                Return ResourceManager.GetString("Farba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Forma() As String
            Get
                Return ResourceManager.GetString("Forma", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FormatPola() As String
            Get
                Return ResourceManager.GetString("FormatPola", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GcmApiKey() As String
            Get
                Return ResourceManager.GetString("GcmApiKey", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GcmRegistrationId() As String
            Get
                Return ResourceManager.GetString("GcmRegistrationId", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GridColumnVer() As String
            Get
                Return ResourceManager.GetString("GridColumnVer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Heslo() As String
            Get
                Return ResourceManager.GetString("Heslo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HesloExt() As String
            Get
                Return ResourceManager.GetString("HesloExt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ico() As String
            Get
                Return ResourceManager.GetString("Ico", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Id() As String
            Get
                Return ResourceManager.GetString("Id", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IdOperacie() As String
            Get
                Return ResourceManager.GetString("IdOperacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IdSort() As String
            Get
                Return ResourceManager.GetString("IdSort", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ikona() As String
            Get
                Return ResourceManager.GetString("Ikona", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IMEI() As String
            Get
                Return ResourceManager.GetString("IMEI", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IPv4() As String
            Get
                Return ResourceManager.GetString("IPv4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IPv6() As String
            Get
                Return ResourceManager.GetString("IPv6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property JazykUI() As String
            Get
                Return ResourceManager.GetString("JazykUI", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property JeMimoDatabazy() As String
            Get
                Return ResourceManager.GetString("JeMimoDatabazy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property JeNoveZariadenie() As String
            Get
                Return ResourceManager.GetString("JeNoveZariadenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property JeSablona() As String
            Get
                Return ResourceManager.GetString("JeSablona", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property JeSkupina() As String
            Get
                Return ResourceManager.GetString("JeSkupina", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kategoria() As String
            Get
                Return ResourceManager.GetString("Kategoria", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Klapka() As String
            Get
                Return ResourceManager.GetString("Klapka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kod() As String
            Get
                Return ResourceManager.GetString("Kod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodNazov() As String
            Get
                Return ResourceManager.GetString("KodNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kraj() As String
            Get
                Return ResourceManager.GetString("Kraj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KrajKod() As String
            Get
                Return ResourceManager.GetString("KrajKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KrajPlatiDO() As String
            Get
                Return ResourceManager.GetString("KrajPlatiDO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KrajPlatiOD() As String
            Get
                Return ResourceManager.GetString("KrajPlatiOD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KrajPoznamka() As String
            Get
                Return ResourceManager.GetString("KrajPoznamka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kriteria() As String
            Get
                Return ResourceManager.GetString("Kriteria", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kriterium() As String
            Get
                Return ResourceManager.GetString("Kriterium", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LanUrlWcf() As String
            Get
                Return ResourceManager.GetString("LanUrlWcf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Licencia() As String
            Get
                Return ResourceManager.GetString("Licencia", resourceCulture)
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

        Friend ReadOnly Property LoginMenoId() As String
            Get
                Return ResourceManager.GetString("LoginMenoId", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LoginMenoUS() As String
            Get
                Return ResourceManager.GetString("LoginMenoUS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LoginUserName() As String
            Get
                Return ResourceManager.GetString("LoginUserName", resourceCulture)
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

        Friend ReadOnly Property Mail() As String
            Get
                Return ResourceManager.GetString("Mail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Meno() As String
            Get
                Return ResourceManager.GetString("Meno", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MobilnaAplikacia() As String
            Get
                Return ResourceManager.GetString("MobilnaAplikacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MobilneZariadenie() As String
            Get
                Return ResourceManager.GetString("MobilneZariadenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MobilZariadenieTyp() As String
            Get
                Return ResourceManager.GetString("MobilZariadenieTyp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nadriadeny() As String
            Get
                Return ResourceManager.GetString("Nadriadeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NadSkupina() As String
            Get
                Return ResourceManager.GetString("NadSkupina", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nazov() As String
            Get
                Return ResourceManager.GetString("Nazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NazovOperacie() As String
            Get
                Return ResourceManager.GetString("NazovOperacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NazovSuboru() As String
            Get
                Return ResourceManager.GetString("NazovSuboru", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Neplatny() As String
            Get
                Return ResourceManager.GetString("Neplatny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Novy() As String
            Get
                Return ResourceManager.GetString("Novy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Oid() As String
            Get
                Return ResourceManager.GetString("Oid", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Okres() As String
            Get
                Return ResourceManager.GetString("Okres", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OkresKod() As String
            Get
                Return ResourceManager.GetString("OkresKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OkresPlatiDO() As String
            Get
                Return ResourceManager.GetString("OkresPlatiDO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OkresPlatiOD() As String
            Get
                Return ResourceManager.GetString("OkresPlatiOD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OkresPoznamka() As String
            Get
                Return ResourceManager.GetString("OkresPoznamka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property oMobilnaAplikacia() As String
            Get
                Return ResourceManager.GetString("oMobilnaAplikacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Opravnenia() As String
            Get
                Return ResourceManager.GetString("Opravnenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OpravneniaAgenda() As String
            Get
                Return ResourceManager.GetString("OpravneniaAgenda", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OpravneniaAgendaSkupiny() As String
            Get
                Return ResourceManager.GetString("OpravneniaAgendaSkupiny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OpravneniaSkupiny() As String
            Get
                Return ResourceManager.GetString("OpravneniaSkupiny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PCName() As String
            Get
                Return ResourceManager.GetString("PCName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlatiDo() As String
            Get
                Return ResourceManager.GetString("PlatiDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlatiOd() As String
            Get
                Return ResourceManager.GetString("PlatiOd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocet() As String
            Get
                Return ResourceManager.GetString("Pocet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetOpravneni() As String
            Get
                Return ResourceManager.GetString("PocetOpravneni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetOpravneniAgenda() As String
            Get
                Return ResourceManager.GetString("PocetOpravneniAgenda", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetPouziti() As String
            Get
                Return ResourceManager.GetString("PocetPouziti", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetUzivatelov() As String
            Get
                Return ResourceManager.GetString("PocetUzivatelov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocitacID() As String
            Get
                Return ResourceManager.GetString("PocitacID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PodKategoria() As String
            Get
                Return ResourceManager.GetString("PodKategoria", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Popis() As String
            Get
                Return ResourceManager.GetString("Popis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisChyby() As String
            Get
                Return ResourceManager.GetString("PopisChyby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisZariadenia() As String
            Get
                Return ResourceManager.GetString("PopisZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poradie() As String
            Get
                Return ResourceManager.GetString("Poradie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoradieRiadku() As String
            Get
                Return ResourceManager.GetString("PoradieRiadku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pouzity() As String
            Get
                Return ResourceManager.GetString("Pouzity", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PovodnaCesta() As String
            Get
                Return ResourceManager.GetString("PovodnaCesta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PovolenyTyp() As String
            Get
                Return ResourceManager.GetString("PovolenyTyp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Precitana() As String
            Get
                Return ResourceManager.GetString("Precitana", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prednastaveny() As String
            Get
                Return ResourceManager.GetString("Prednastaveny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priezvisko() As String
            Get
                Return ResourceManager.GetString("Priezvisko", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prihlaseny() As String
            Get
                Return ResourceManager.GetString("Prihlaseny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pripona() As String
            Get
                Return ResourceManager.GetString("Pripona", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pristup() As String
            Get
                Return ResourceManager.GetString("Pristup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReadRecord() As String
            Get
                Return ResourceManager.GetString("ReadRecord", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RelPathWCF() As String
            Get
                Return ResourceManager.GetString("RelPathWCF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rok() As String
            Get
                Return ResourceManager.GetString("Rok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RokWcfData() As String
            Get
                Return ResourceManager.GetString("RokWcfData", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ServerLanAddress() As String
            Get
                Return ResourceManager.GetString("ServerLanAddress", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ServerWebAddress() As String
            Get
                Return ResourceManager.GetString("ServerWebAddress", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SimSerialNumber() As String
            Get
                Return ResourceManager.GetString("SimSerialNumber", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skupina() As String
            Get
                Return ResourceManager.GetString("Skupina", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkupinovyPristup() As String
            Get
                Return ResourceManager.GetString("SkupinovyPristup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpolocneNastavenia() As String
            Get
                Return ResourceManager.GetString("SpolocneNastavenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StavPrihlasenia() As String
            Get
                Return ResourceManager.GetString("StavPrihlasenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StavZariadenia() As String
            Get
                Return ResourceManager.GetString("StavZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Stlpec() As String
            Get
                Return ResourceManager.GetString("Stlpec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SumaryPola() As String
            Get
                Return ResourceManager.GetString("SumaryPola", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SumaryPolaPivot() As String
            Get
                Return ResourceManager.GetString("SumaryPolaPivot", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tabulka() As String
            Get
                Return ResourceManager.GetString("Tabulka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tag1() As String
            Get
                Return ResourceManager.GetString("Tag1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TCPIP() As String
            Get
                Return ResourceManager.GetString("TCPIP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Telefon() As String
            Get
                Return ResourceManager.GetString("Telefon", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TelefonneCislo() As String
            Get
                Return ResourceManager.GetString("TelefonneCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TentoPocitac() As String
            Get
                Return ResourceManager.GetString("TentoPocitac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TextPostFix() As String
            Get
                Return ResourceManager.GetString("TextPostFix", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trvaly() As String
            Get
                Return ResourceManager.GetString("Trvaly", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trvanie() As String
            Get
                Return ResourceManager.GetString("Trvanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tUzivatelBaseId() As String
            Get
                Return ResourceManager.GetString("tUzivatelBaseId", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Typ() As String
            Get
                Return ResourceManager.GetString("Typ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypPola() As String
            Get
                Return ResourceManager.GetString("TypPola", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UrlApk() As String
            Get
                Return ResourceManager.GetString("UrlApk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uzivatel() As String
            Get
                Return ResourceManager.GetString("Uzivatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uzivatelia() As String
            Get
                Return ResourceManager.GetString("Uzivatelia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UzivatelID() As String
            Get
                Return ResourceManager.GetString("UzivatelID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UzSuZavdene() As String
            Get
                Return ResourceManager.GetString("UzSuZavdene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Velkost() As String
            Get
                Return ResourceManager.GetString("Velkost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VelkostFormat() As String
            Get
                Return ResourceManager.GetString("VelkostFormat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Verzia() As String
            Get
                Return ResourceManager.GetString("Verzia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerziaDat() As String
            Get
                Return ResourceManager.GetString("VerziaDat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VFPPath() As String
            Get
                Return ResourceManager.GetString("VFPPath", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VlastnikZaznamu() As String
            Get
                Return ResourceManager.GetString("VlastnikZaznamu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VolnyDokument() As String
            Get
                Return ResourceManager.GetString("VolnyDokument", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vymaz() As String
            Get
                Return ResourceManager.GetString("Vymaz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WcfAddress() As String
            Get
                Return ResourceManager.GetString("WcfAddress", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WebAdresar() As String
            Get
                Return ResourceManager.GetString("WebAdresar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WebApkConfigXML() As String
            Get
                Return ResourceManager.GetString("WebApkConfigXML", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WebBlokovane() As String
            Get
                Return ResourceManager.GetString("WebBlokovane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WebMeno() As String
            Get
                Return ResourceManager.GetString("WebMeno", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WebUrlApk() As String
            Get
                Return ResourceManager.GetString("WebUrlApk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WebUrlWcf() As String
            Get
                Return ResourceManager.GetString("WebUrlWcf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WriteRecord() As String
            Get
                Return ResourceManager.GetString("WriteRecord", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property XmlAddress() As String
            Get
                Return ResourceManager.GetString("XmlAddress", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property XpoProvider() As String
            Get
                Return ResourceManager.GetString("XpoProvider", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zakazana() As String
            Get
                Return ResourceManager.GetString("Zakazana", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zastupujuci() As String
            Get
                Return ResourceManager.GetString("Zastupujuci", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zmena() As String
            Get
                Return ResourceManager.GetString("Zmena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ZmenenePolia() As String
            Get
                Return ResourceManager.GetString("ZmenenePolia", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
