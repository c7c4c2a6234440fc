Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Partial Module EcoSunDataRes

        Private resourceMan As Global.System.Resources.ResourceManager

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ObneDor.EcoSun.Data.EcoSunDataRes", GetType(EcoSunDataRes).Assembly)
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

        Friend ReadOnly Property _Auto() As String
            Get
                Return ResourceManager.GetString("Auto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _Do() As String
            Get
                Return ResourceManager.GetString("Do", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _ON() As String
            Get
                Return ResourceManager.GetString("ON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _PoslaneCM() As String
            Get
                Return ResourceManager.GetString("_PoslaneCM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property A_Hodnota() As String
            Get
                Return ResourceManager.GetString("A_Hodnota", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property A_Hodnota00() As String
            Get
                Return ResourceManager.GetString("A_Hodnota00", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property A_Hodnota01() As String
            Get
                Return ResourceManager.GetString("A_Hodnota01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property A_Hodnota02() As String
            Get
                Return ResourceManager.GetString("A_Hodnota02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property A_Hodnota03() As String
            Get
                Return ResourceManager.GetString("A_Hodnota03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property A_Hodnota04() As String
            Get
                Return ResourceManager.GetString("A_Hodnota04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property A_Hodnota05() As String
            Get
                Return ResourceManager.GetString("A_Hodnota05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property A_Hodnota06() As String
            Get
                Return ResourceManager.GetString("A_Hodnota06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property A_Hodnota07() As String
            Get
                Return ResourceManager.GetString("A_Hodnota07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property A_Hodnota08() As String
            Get
                Return ResourceManager.GetString("A_Hodnota08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property A_Hodnota09() As String
            Get
                Return ResourceManager.GetString("A_Hodnota09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property A_Hodnota10() As String
            Get
                Return ResourceManager.GetString("A_Hodnota10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property A_Hodnota11() As String
            Get
                Return ResourceManager.GetString("A_Hodnota11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property A_Hodnota12() As String
            Get
                Return ResourceManager.GetString("A_Hodnota12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Absencia() As String
            Get
                Return ResourceManager.GetString("Absencia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AbsenciaBezKratDov() As String
            Get
                Return ResourceManager.GetString("AbsenciaBezKratDov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AbsenciaBezKrateniaDovolenky() As String
            Get
                Return ResourceManager.GetString("AbsenciaBezKrateniaDovolenky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AbsenciaBezKrateniaDovolenky2Dni() As String
            Get
                Return ResourceManager.GetString("AbsenciaBezKrateniaDovolenky2Dni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AbsenciaKratDov2Dni() As String
            Get
                Return ResourceManager.GetString("AbsenciaKratDov2Dni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AbsenciaKratenieDovolenky2Dni() As String
            Get
                Return ResourceManager.GetString("AbsenciaKratenieDovolenky2Dni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Acronym() As String
            Get
                Return ResourceManager.GetString("Acronym", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AdditionalInfo() As String
            Get
                Return ResourceManager.GetString("AdditionalInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Adresa() As String
            Get
                Return ResourceManager.GetString("Adresa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AdresaDorucenia() As String
            Get
                Return ResourceManager.GetString("AdresaDorucenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AdresaImportuDoch() As String
            Get
                Return ResourceManager.GetString("AdresaImportuDoch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AdresaOdkial() As String
            Get
                Return ResourceManager.GetString("AdresaOdkial", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AdresaStr() As String
            Get
                Return ResourceManager.GetString("AdresaStr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Adresati() As String
            Get
                Return ResourceManager.GetString("Adresati", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Adresy() As String
            Get
                Return ResourceManager.GetString("Adresy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AdrseaPrechPobytu() As String
            Get
                Return ResourceManager.GetString("AdrseaPrechPobytu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AdrseaTrvalPobytu() As String
            Get
                Return ResourceManager.GetString("AdrseaTrvalPobytu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Agenda() As String
            Get
                Return ResourceManager.GetString("Agenda", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AgendaDokladu() As String
            Get
                Return ResourceManager.GetString("AgendaDokladu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AgendaDPH() As String
            Get
                Return ResourceManager.GetString("AgendaDPH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AkaCena() As String
            Get
                Return ResourceManager.GetString("AkaCena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AkoHladat() As String
            Get
                Return ResourceManager.GetString("AkoHladat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AkoHladatCtrl() As String
            Get
                Return ResourceManager.GetString("AkoHladatCtrl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktCislo() As String
            Get
                Return ResourceManager.GetString("AktCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktivacnyKluc() As String
            Get
                Return ResourceManager.GetString("AktivacnyKluc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aktivita() As String
            Get
                Return ResourceManager.GetString("Aktivita", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aktivity() As String
            Get
                Return ResourceManager.GetString("Aktivity", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aktivna() As String
            Get
                Return ResourceManager.GetString("Aktivna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktivnyPP() As String
            Get
                Return ResourceManager.GetString("AktivnyPP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktivnyPPMesiac() As String
            Get
                Return ResourceManager.GetString("AktivnyPPMesiac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktivovalOrg() As String
            Get
                Return ResourceManager.GetString("AktivovalOrg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktivovalUzivatel() As String
            Get
                Return ResourceManager.GetString("AktivovalUzivatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualizovatPrirazku() As String
            Get
                Return ResourceManager.GetString("AktualizovatPrirazku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualizujDodod() As String
            Get
                Return ResourceManager.GetString("AktualizujDodod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualnaBanka() As String
            Get
                Return ResourceManager.GetString("AktualnaBanka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualnaOrganizacia() As String
            Get
                Return ResourceManager.GetString("AktualnaOrganizacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualnaPokladna() As String
            Get
                Return ResourceManager.GetString("AktualnaPokladna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualnaPriemernaCena() As String
            Get
                Return ResourceManager.GetString("AktualnaPriemernaCena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualnaPriemernaCenaBezON() As String
            Get
                Return ResourceManager.GetString("AktualnaPriemernaCenaBezON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualneObdobie() As String
            Get
                Return ResourceManager.GetString("AktualneObdobie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualneObdobieObject() As String
            Get
                Return ResourceManager.GetString("AktualneObdobieObject", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualneVycislenieSpisu() As String
            Get
                Return ResourceManager.GetString("AktualneVycislenieSpisu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualniSchvalovatelia() As String
            Get
                Return ResourceManager.GetString("AktualniSchvalovatelia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualnyDatum() As String
            Get
                Return ResourceManager.GetString("AktualnyDatum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualnyDen() As String
            Get
                Return ResourceManager.GetString("AktualnyDen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualnyMesiac() As String
            Get
                Return ResourceManager.GetString("AktualnyMesiac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualnyOkamzityStav() As String
            Get
                Return ResourceManager.GetString("AktualnyOkamzityStav", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualnyRok() As String
            Get
                Return ResourceManager.GetString("AktualnyRok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualnySchvalovatel() As String
            Get
                Return ResourceManager.GetString("AktualnySchvalovatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AktualnySklad() As String
            Get
                Return ResourceManager.GetString("AktualnySklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AkyJekluc() As String
            Get
                Return ResourceManager.GetString("AkyJekluc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AnalytHs() As String
            Get
                Return ResourceManager.GetString("AnalytHs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Analytiky() As String
            Get
                Return ResourceManager.GetString("Analytiky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Aplikacia() As String
            Get
                Return ResourceManager.GetString("Aplikacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AplikaciaTyp() As String
            Get
                Return ResourceManager.GetString("AplikaciaTyp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppCrm() As String
            Get
                Return ResourceManager.GetString("AppCrm", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property APrevadzka() As String
            Get
                Return ResourceManager.GetString("APrevadzka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ArchivneCislo() As String
            Get
                Return ResourceManager.GetString("ArchivneCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property aSpet() As String
            Get
                Return ResourceManager.GetString("aSpet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property B_Hodnota() As String
            Get
                Return ResourceManager.GetString("B_Hodnota", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property B_Hodnota00() As String
            Get
                Return ResourceManager.GetString("B_Hodnota00", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property B_Hodnota01() As String
            Get
                Return ResourceManager.GetString("B_Hodnota01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property B_Hodnota02() As String
            Get
                Return ResourceManager.GetString("B_Hodnota02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property B_Hodnota03() As String
            Get
                Return ResourceManager.GetString("B_Hodnota03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property B_Hodnota04() As String
            Get
                Return ResourceManager.GetString("B_Hodnota04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property B_Hodnota05() As String
            Get
                Return ResourceManager.GetString("B_Hodnota05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property B_Hodnota06() As String
            Get
                Return ResourceManager.GetString("B_Hodnota06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property B_Hodnota07() As String
            Get
                Return ResourceManager.GetString("B_Hodnota07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property B_Hodnota08() As String
            Get
                Return ResourceManager.GetString("B_Hodnota08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property B_Hodnota09() As String
            Get
                Return ResourceManager.GetString("B_Hodnota09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property B_Hodnota10() As String
            Get
                Return ResourceManager.GetString("B_Hodnota10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property B_Hodnota11() As String
            Get
                Return ResourceManager.GetString("B_Hodnota11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property B_Hodnota12() As String
            Get
                Return ResourceManager.GetString("B_Hodnota12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Balenie() As String
            Get
                Return ResourceManager.GetString("Balenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Banka() As String
            Get
                Return ResourceManager.GetString("Banka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BankaIBAN() As String
            Get
                Return ResourceManager.GetString("BankaIBAN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BankaKod() As String
            Get
                Return ResourceManager.GetString("BankaKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BankaSWIFT() As String
            Get
                Return ResourceManager.GetString("BankaSWIFT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BankaUcet() As String
            Get
                Return ResourceManager.GetString("BankaUcet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BankoveUcty() As String
            Get
                Return ResourceManager.GetString("BankoveUcty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BankovyDoklad() As String
            Get
                Return ResourceManager.GetString("BankovyDoklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BankovyUcet() As String
            Get
                Return ResourceManager.GetString("BankovyUcet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BankovyUcetKam() As String
            Get
                Return ResourceManager.GetString("BankovyUcetKam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BankovyUcetOdkial() As String
            Get
                Return ResourceManager.GetString("BankovyUcetOdkial", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BankUstav() As String
            Get
                Return ResourceManager.GetString("BankUstav", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BeznaNepostihCiastkaDeti() As String
            Get
                Return ResourceManager.GetString("BeznaNepostihCiastkaDeti", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BeznaNepostihCiastkaManzelka() As String
            Get
                Return ResourceManager.GetString("BeznaNepostihCiastkaManzelka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BeznaNepostihCiastkaPovinny() As String
            Get
                Return ResourceManager.GetString("BeznaNepostihCiastkaPovinny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BezpecnostnePrislusenstvo() As String
            Get
                Return ResourceManager.GetString("BezpecnostnePrislusenstvo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BezpecSucin() As String
            Get
                Return ResourceManager.GetString("BezpecSucin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BezPrislusenstvo() As String
            Get
                Return ResourceManager.GetString("BezPrislusenstvo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BleskSustava() As String
            Get
                Return ResourceManager.GetString("BleskSustava", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Blocked() As String
            Get
                Return ResourceManager.GetString("Blocked", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BolVydanyDoklad() As String
            Get
                Return ResourceManager.GetString("BolVydanyDoklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BonusDo() As String
            Get
                Return ResourceManager.GetString("BonusDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BonusOd() As String
            Get
                Return ResourceManager.GetString("BonusOd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property C_00() As String
            Get
                Return ResourceManager.GetString("C_00", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property C_1() As String
            Get
                Return ResourceManager.GetString("C_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property C_2() As String
            Get
                Return ResourceManager.GetString("C_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property C_3() As String
            Get
                Return ResourceManager.GetString("C_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property C_4() As String
            Get
                Return ResourceManager.GetString("C_4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property C_5() As String
            Get
                Return ResourceManager.GetString("C_5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property C_6() As String
            Get
                Return ResourceManager.GetString("C_6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property C_7() As String
            Get
                Return ResourceManager.GetString("C_7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CallTime() As String
            Get
                Return ResourceManager.GetString("CallTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cas() As String
            Get
                Return ResourceManager.GetString("Cas", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CasDoch() As String
            Get
                Return ResourceManager.GetString("CasDoch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CasovaMzdovaPolozka() As String
            Get
                Return ResourceManager.GetString("CasovaMzdovaPolozka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CasovyUsek() As String
            Get
                Return ResourceManager.GetString("CasovyUsek", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CasPraceD() As String
            Get
                Return ResourceManager.GetString("CasPraceD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CasPrestoje() As String
            Get
                Return ResourceManager.GetString("CasPrestoje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CasPrichodu() As String
            Get
                Return ResourceManager.GetString("CasPrichodu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CasVypnutia() As String
            Get
                Return ResourceManager.GetString("CasVypnutia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CasZaOperaciu() As String
            Get
                Return ResourceManager.GetString("CasZaOperaciu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CasZaZmenu() As String
            Get
                Return ResourceManager.GetString("CasZaZmenu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelaAdresa() As String
            Get
                Return ResourceManager.GetString("CelaAdresa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelaAdresabezStatu() As String
            Get
                Return ResourceManager.GetString("CelaAdresabezStatu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CeleCisloUctu() As String
            Get
                Return ResourceManager.GetString("CeleCisloUctu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CeleMeno() As String
            Get
                Return ResourceManager.GetString("CeleMeno", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CeleMenoBezFunkcie() As String
            Get
                Return ResourceManager.GetString("CeleMenoBezFunkcie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CeleMenoCislo() As String
            Get
                Return ResourceManager.GetString("CeleMenoCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CeleMenoTelMobilMail() As String
            Get
                Return ResourceManager.GetString("CeleMenoTelMobilMail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CeleOznacenie() As String
            Get
                Return ResourceManager.GetString("CeleOznacenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Celkom() As String
            Get
                Return ResourceManager.GetString("Celkom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomKorekcia() As String
            Get
                Return ResourceManager.GetString("CelkomKorekcia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPDF() As String
            Get
                Return ResourceManager.GetString("CelkomPDF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPE01() As String
            Get
                Return ResourceManager.GetString("CelkomPE01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPE02() As String
            Get
                Return ResourceManager.GetString("CelkomPE02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPE03() As String
            Get
                Return ResourceManager.GetString("CelkomPE03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPE04() As String
            Get
                Return ResourceManager.GetString("CelkomPE04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPE05() As String
            Get
                Return ResourceManager.GetString("CelkomPE05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPE06() As String
            Get
                Return ResourceManager.GetString("CelkomPE06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPE07() As String
            Get
                Return ResourceManager.GetString("CelkomPE07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPE08() As String
            Get
                Return ResourceManager.GetString("CelkomPE08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPE09() As String
            Get
                Return ResourceManager.GetString("CelkomPE09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPE10() As String
            Get
                Return ResourceManager.GetString("CelkomPE10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPE11() As String
            Get
                Return ResourceManager.GetString("CelkomPE11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPE12() As String
            Get
                Return ResourceManager.GetString("CelkomPE12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPre69D() As String
            Get
                Return ResourceManager.GetString("CelkomPre69D", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPredKoeficientom() As String
            Get
                Return ResourceManager.GetString("CelkomPredKoeficientom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomPredOdpoctom() As String
            Get
                Return ResourceManager.GetString("CelkomPredOdpoctom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomVE01() As String
            Get
                Return ResourceManager.GetString("CelkomVE01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomVE02() As String
            Get
                Return ResourceManager.GetString("CelkomVE02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomVE03() As String
            Get
                Return ResourceManager.GetString("CelkomVE03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomVE04() As String
            Get
                Return ResourceManager.GetString("CelkomVE04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomVE05() As String
            Get
                Return ResourceManager.GetString("CelkomVE05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomVE06() As String
            Get
                Return ResourceManager.GetString("CelkomVE06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomVE07() As String
            Get
                Return ResourceManager.GetString("CelkomVE07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomVE08() As String
            Get
                Return ResourceManager.GetString("CelkomVE08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomVE09() As String
            Get
                Return ResourceManager.GetString("CelkomVE09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomVE10() As String
            Get
                Return ResourceManager.GetString("CelkomVE10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomVE11() As String
            Get
                Return ResourceManager.GetString("CelkomVE11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomVE12() As String
            Get
                Return ResourceManager.GetString("CelkomVE12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomVykaz() As String
            Get
                Return ResourceManager.GetString("CelkomVykaz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomZakladna() As String
            Get
                Return ResourceManager.GetString("CelkomZakladna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomZakladnaPDF() As String
            Get
                Return ResourceManager.GetString("CelkomZakladnaPDF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomZlava() As String
            Get
                Return ResourceManager.GetString("CelkomZlava", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomZnizena() As String
            Get
                Return ResourceManager.GetString("CelkomZnizena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkomZnizenaPDF() As String
            Get
                Return ResourceManager.GetString("CelkomZnizenaPDF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkovaCena() As String
            Get
                Return ResourceManager.GetString("CelkovaCena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkovaCiastka() As String
            Get
                Return ResourceManager.GetString("CelkovaCiastka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkovyPrijemInv() As String
            Get
                Return ResourceManager.GetString("CelkovyPrijemInv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelkovyPrijemZdr() As String
            Get
                Return ResourceManager.GetString("CelkovyPrijemZdr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelyDeb() As String
            Get
                Return ResourceManager.GetString("CelyDeb", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelyDen() As String
            Get
                Return ResourceManager.GetString("CelyDen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelyDruhZamestnania() As String
            Get
                Return ResourceManager.GetString("CelyDruhZamestnania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelyNazov() As String
            Get
                Return ResourceManager.GetString("CelyNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelyNazovPP() As String
            Get
                Return ResourceManager.GetString("CelyNazovPP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelyNazovRLFO() As String
            Get
                Return ResourceManager.GetString("CelyNazovRLFO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelyNazovVozidla() As String
            Get
                Return ResourceManager.GetString("CelyNazovVozidla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelyTypHB() As String
            Get
                Return ResourceManager.GetString("CelyTypHB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelyTypTla() As String
            Get
                Return ResourceManager.GetString("CelyTypTla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CelyUcet() As String
            Get
                Return ResourceManager.GetString("CelyUcet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cena() As String
            Get
                Return ResourceManager.GetString("Cena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cena_mj() As String
            Get
                Return ResourceManager.GetString("Cena_mj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaBezDph() As String
            Get
                Return ResourceManager.GetString("CenaBezDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaBezDphCennik() As String
            Get
                Return ResourceManager.GetString("CenaBezDphCennik", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaBezDphPIOPOld() As String
            Get
                Return ResourceManager.GetString("CenaBezDphPIOPOld", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaBezDphPredZlD() As String
            Get
                Return ResourceManager.GetString("CenaBezDphPredZlD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaBezDphPredZlP() As String
            Get
                Return ResourceManager.GetString("CenaBezDphPredZlP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaBezDphVSade() As String
            Get
                Return ResourceManager.GetString("CenaBezDphVSade", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaBezDphZah() As String
            Get
                Return ResourceManager.GetString("CenaBezDphZah", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaBezDphZahPredZlD() As String
            Get
                Return ResourceManager.GetString("CenaBezDphZahPredZlD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaBezDphZahPredZlP() As String
            Get
                Return ResourceManager.GetString("CenaBezDphZahPredZlP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaDph() As String
            Get
                Return ResourceManager.GetString("CenaDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaDphCennik() As String
            Get
                Return ResourceManager.GetString("CenaDphCennik", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaDphPredZlD() As String
            Get
                Return ResourceManager.GetString("CenaDphPredZlD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaDphPredZlP() As String
            Get
                Return ResourceManager.GetString("CenaDphPredZlP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaDphVSade() As String
            Get
                Return ResourceManager.GetString("CenaDphVSade", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaDphZah() As String
            Get
                Return ResourceManager.GetString("CenaDphZah", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaDphZahPredZlD() As String
            Get
                Return ResourceManager.GetString("CenaDphZahPredZlD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaDphZahPredZlP() As String
            Get
                Return ResourceManager.GetString("CenaDphZahPredZlP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaKarta() As String
            Get
                Return ResourceManager.GetString("CenaKarta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaNakupBezDph() As String
            Get
                Return ResourceManager.GetString("CenaNakupBezDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaNakupSDph() As String
            Get
                Return ResourceManager.GetString("CenaNakupSDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPaliva() As String
            Get
                Return ResourceManager.GetString("CenaPaliva", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPrace() As String
            Get
                Return ResourceManager.GetString("CenaPrace", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem() As String
            Get
                Return ResourceManager.GetString("CenaPriem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem00() As String
            Get
                Return ResourceManager.GetString("CenaPriem00", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem01() As String
            Get
                Return ResourceManager.GetString("CenaPriem01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem02() As String
            Get
                Return ResourceManager.GetString("CenaPriem02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem03() As String
            Get
                Return ResourceManager.GetString("CenaPriem03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem04() As String
            Get
                Return ResourceManager.GetString("CenaPriem04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem04BezON() As String
            Get
                Return ResourceManager.GetString("CenaPriem04BezON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem05() As String
            Get
                Return ResourceManager.GetString("CenaPriem05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem06() As String
            Get
                Return ResourceManager.GetString("CenaPriem06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem07() As String
            Get
                Return ResourceManager.GetString("CenaPriem07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem08() As String
            Get
                Return ResourceManager.GetString("CenaPriem08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem09() As String
            Get
                Return ResourceManager.GetString("CenaPriem09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem10() As String
            Get
                Return ResourceManager.GetString("CenaPriem10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem11() As String
            Get
                Return ResourceManager.GetString("CenaPriem11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenaPriem12() As String
            Get
                Return ResourceManager.GetString("CenaPriem12", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
