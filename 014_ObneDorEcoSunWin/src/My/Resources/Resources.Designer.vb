Option Strict On
Option Explicit On

Namespace My.Resources
	
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
	 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
	Partial Public Module Resources
		
		Private resourceMan As Global.System.Resources.ResourceManager
		
		Private resourceCulture As Global.System.Globalization.CultureInfo
		
		'<summary>
		'  Vrátila triedu ResourceManager používanú touto triedou.
		'</summary>
		<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
			Get
				If Object.ReferenceEquals(resourceMan, Nothing) Then
					Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ObneDor.EcoSun.Win.Resources", GetType(Resources).Assembly)
					resourceMan = temp
				End If
				Return resourceMan
			End Get
		End Property
		
		'<summary>
		'  Prepíšte vlastnosť CurrentUICulture aktuálneho vlákna pre všetky
		'  prehľadávania zdrojov pomocou tejto silno typizovanej triedy.
		'</summary>
		<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public Property Culture() As Global.System.Globalization.CultureInfo
			Get
				Return resourceCulture
			End Get
			Set
				resourceCulture = value
			End Set
		End Property
		
		Public ReadOnly Property _0_2_IČO_1() As String
			Get
				Return ResourceManager.GetString("_0_2_IČO_1", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _0_obdobie_1_2() As String
			Get
				Return ResourceManager.GetString("_0_obdobie_1_2", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _0_od_1_2() As String
			Get
				Return ResourceManager.GetString("_0_od_1_2", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _0_Rezervované() As String
			Get
				Return ResourceManager.GetString("_0_Rezervované", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _1_Nové() As String
			Get
				Return ResourceManager.GetString("_1_Nové", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _2_Vyrobené() As String
			Get
				Return ResourceManager.GetString("_2_Vyrobené", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _2_Vyrobené0() As String
			Get
				Return ResourceManager.GetString("_2_Vyrobené0", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _3_Pripr_na_vysielanie() As String
			Get
				Return ResourceManager.GetString("_3_Pripr_na_vysielanie", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _4_Vysiela_sa() As String
			Get
				Return ResourceManager.GetString("_4_Vysiela_sa", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _5_Odvysielané() As String
			Get
				Return ResourceManager.GetString("_5_Odvysielané", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _6_Zrušené() As String
			Get
				Return ResourceManager.GetString("_6_Zrušené", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _do() As String
			Get
				Return ResourceManager.GetString("_do", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _na_zariadení() As String
			Get
				Return ResourceManager.GetString("_na_zariadení", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _nových_úloh() As String
			Get
				Return ResourceManager.GetString("_nových_úloh", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _pošta() As String
			Get
				Return ResourceManager.GetString("_pošta", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _prípadov_vytvorených() As String
			Get
				Return ResourceManager.GetString("_prípadov_vytvorených", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _Strom() As String
			Get
				Return ResourceManager.GetString("_Strom", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property _Všetky() As String
			Get
				Return ResourceManager.GetString("_Všetky", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property Action_Close() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Action_Close", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property Action_Deny() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Action_Deny", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property Action_Export_ToExcel() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Action_Export_ToExcel", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property Action_Grant() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Action_Grant", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property Action_New() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Action_New", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property Action_OrganizeDashboard() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Action_OrganizeDashboard", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property Action_Printing_PageSetup() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Action_Printing_PageSetup", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property Action_Save() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Action_Save", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property Action_StateMachine() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Action_StateMachine", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property ActionsInDetailView() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ActionsInDetailView", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property Activity_Split1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Activity_Split1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property add() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("add", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property Address_Book() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Address_Book", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property adobepdf() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("adobepdf", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property adresa() As String
			Get
				Return ResourceManager.GetString("adresa", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property Akcia() As String
			Get
				Return ResourceManager.GetString("Akcia", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property Aktivačný_kľúč_nebol_pridelený() As String
			Get
				Return ResourceManager.GetString("Aktivačný_kľúč_nebol_pridelený", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property Aktivita() As String
			Get
				Return ResourceManager.GetString("Aktivita", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property Aktivita_Dokončenie_úlohy() As String
			Get
				Return ResourceManager.GetString("Aktivita_Dokončenie_úlohy", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property Aktualizovaná() As String
			Get
				Return ResourceManager.GetString("Aktualizovaná", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property Aktualizujem() As String
			Get
				Return ResourceManager.GetString("Aktualizujem", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property Aktuálna_databáza_neobsahuje_p() As String
			Get
				Return ResourceManager.GetString("Aktuálna_databáza_neobsahuje_p", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property Aktuálny_deň() As String
			Get
				Return ResourceManager.GetString("Aktuálny_deň", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property Aktuálny_mesiac() As String
			Get
				Return ResourceManager.GetString("Aktuálny_mesiac", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property Aktuálny_týždeň() As String
			Get
				Return ResourceManager.GetString("Aktuálny_týždeň", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property AnalytUcty() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("AnalytUcty", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property AnimovanyWait() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("AnimovanyWait", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property Aplikácii_bol_pridelený_nový_a() As String
			Get
				Return ResourceManager.GetString("Aplikácii_bol_pridelený_nový_a", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property article_16x16() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("article_16x16", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property asset() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("asset", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property asset_edit() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("asset-edit", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property asset_employee() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("asset_employee", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property asset_info() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("asset_info", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property asset_ok() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("asset_ok", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property asset_search() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("asset-search", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property assignto_16x16() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("assignto_16x16", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property assignto_32x32() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("assignto_32x32", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property Attachment1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Attachment1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property auditlog() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("auditlog", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property Back() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Back", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property backward_16x16() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("backward_16x16", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property banka() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("banka", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BankAccount() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BankAccount", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property bankaMenu() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("bankaMenu", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property bankaPol() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("bankaPol", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property bankaPredkont() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("bankaPredkont", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BanPar() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BanPar", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property barcode_16x16() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("barcode_16x16", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property barcode_32x32() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("barcode_32x32", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property Bez_prípadu() As String
			Get
				Return ResourceManager.GetString("Bez_prípadu", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiAktualnyRok() As String
			Get
				Return ResourceManager.GetString("BiAktualnyRok", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiAutomatizaciaAktualizaciaZlyhala() As String
			Get
				Return ResourceManager.GetString("BiAutomatizaciaAktualizaciaZlyhala", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiAutomatizaciaExcelAktualizovany() As String
			Get
				Return ResourceManager.GetString("BiAutomatizaciaExcelAktualizovany", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiAutomatizaciaKoniec() As String
			Get
				Return ResourceManager.GetString("BiAutomatizaciaKoniec", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiAutomatizaciaMailOdoslany() As String
			Get
				Return ResourceManager.GetString("BiAutomatizaciaMailOdoslany", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiAutomatizaciaMailPriloha() As String
			Get
				Return ResourceManager.GetString("BiAutomatizaciaMailPriloha", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiAutomatizaciaMailZlyhal() As String
			Get
				Return ResourceManager.GetString("BiAutomatizaciaMailZlyhal", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiAutomatizaciaNeplatneEmaily() As String
			Get
				Return ResourceManager.GetString("BiAutomatizaciaNeplatneEmaily", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiAutomatizaciaPrehladNeexistuje() As String
			Get
				Return ResourceManager.GetString("BiAutomatizaciaPrehladNeexistuje", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiAutomatizaciaSpustenieAktualizacie() As String
			Get
				Return ResourceManager.GetString("BiAutomatizaciaSpustenieAktualizacie", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiAutomatizaciaSpustenieExportu() As String
			Get
				Return ResourceManager.GetString("BiAutomatizaciaSpustenieExportu", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiAutomatizaciaSuborNenajdeny() As String
			Get
				Return ResourceManager.GetString("BiAutomatizaciaSuborNenajdeny", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiAutomatizaciaUzivatel() As String
			Get
				Return ResourceManager.GetString("BiAutomatizaciaUzivatel", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiAutomatizaciaZaciatok() As String
			Get
				Return ResourceManager.GetString("BiAutomatizaciaZaciatok", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiChybaOvladaca() As String
			Get
				Return ResourceManager.GetString("BiChybaOvladaca", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiChybaVykonania() As String
			Get
				Return ResourceManager.GetString("BiChybaVykonania", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiCsvFilterSuborov() As String
			Get
				Return ResourceManager.GetString("BiCsvFilterSuborov", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiExcelFilterSuborov() As String
			Get
				Return ResourceManager.GetString("BiExcelFilterSuborov", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiExcelNieJeNainstalovany() As String
			Get
				Return ResourceManager.GetString("BiExcelNieJeNainstalovany", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiExcelVyzadujeSqlView() As String
			Get
				Return ResourceManager.GetString("BiExcelVyzadujeSqlView", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiGrafickeZobrazenie() As String
			Get
				Return ResourceManager.GetString("BiGrafickeZobrazenie", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiInstalacnySuborNeexistuje() As String
			Get
				Return ResourceManager.GetString("BiInstalacnySuborNeexistuje", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiNacitanieDoExcel() As String
			Get
				Return ResourceManager.GetString("BiNacitanieDoExcel", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiNacitaniePrehladu() As String
			Get
				Return ResourceManager.GetString("BiNacitaniePrehladu", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiNedostatocnaVerziaExcel() As String
			Get
				Return ResourceManager.GetString("BiNedostatocnaVerziaExcel", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiNemaOpravnenieSpustat() As String
			Get
				Return ResourceManager.GetString("BiNemaOpravnenieSpustat", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiNeobmedzenyPocet() As String
			Get
				Return ResourceManager.GetString("BiNeobmedzenyPocet", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiNieJeVybranyPrehlad() As String
			Get
				Return ResourceManager.GetString("BiNieJeVybranyPrehlad", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiOtvaramSubor() As String
			Get
				Return ResourceManager.GetString("BiOtvaramSubor", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiOtvoritInstalacnyPriecinok() As String
			Get
				Return ResourceManager.GetString("BiOtvoritInstalacnyPriecinok", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiOvladacJeVPoradku() As String
			Get
				Return ResourceManager.GetString("BiOvladacJeVPoradku", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiPokracovatOtazka() As String
			Get
				Return ResourceManager.GetString("BiPokracovatOtazka", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiPrehlady() As String
			Get
				Return ResourceManager.GetString("BiPrehlady", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiPrepisatPrednastavenym() As String
			Get
				Return ResourceManager.GetString("BiPrepisatPrednastavenym", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiStavKDatumuPodmienka() As String
			Get
				Return ResourceManager.GetString("BiStavKDatumuPodmienka", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiUkazovatele() As String
			Get
				Return ResourceManager.GetString("BiUkazovatele", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiUlozenieSdfZlyhalo() As String
			Get
				Return ResourceManager.GetString("BiUlozenieSdfZlyhalo", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiUlozitStlpceSdfOtazka() As String
			Get
				Return ResourceManager.GetString("BiUlozitStlpceSdfOtazka", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiVyberDoZdruzeneho() As String
			Get
				Return ResourceManager.GetString("BiVyberDoZdruzeneho", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiVyberPrehladov() As String
			Get
				Return ResourceManager.GetString("BiVyberPrehladov", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiVybratCsvSubor() As String
			Get
				Return ResourceManager.GetString("BiVybratCsvSubor", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiVybratExcelSubor() As String
			Get
				Return ResourceManager.GetString("BiVybratExcelSubor", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiVybratOznacene() As String
			Get
				Return ResourceManager.GetString("BiVybratOznacene", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiVybratPriecinokExportu() As String
			Get
				Return ResourceManager.GetString("BiVybratPriecinokExportu", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiVybratPriecinokZalohy() As String
			Get
				Return ResourceManager.GetString("BiVybratPriecinokZalohy", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiVybratTabulku() As String
			Get
				Return ResourceManager.GetString("BiVybratTabulku", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiVybratXmlSubor() As String
			Get
				Return ResourceManager.GetString("BiVybratXmlSubor", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiXmlFilterSuborov() As String
			Get
				Return ResourceManager.GetString("BiXmlFilterSuborov", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiZdruzeneBezAnalyzy() As String
			Get
				Return ResourceManager.GetString("BiZdruzeneBezAnalyzy", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BiZdruzeneBezNahladu() As String
			Get
				Return ResourceManager.GetString("BiZdruzeneBezNahladu", resourceCulture)
			End Get
		End Property
		
		Public ReadOnly Property BO_Address() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Address", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Appointment() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Appointment", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Appointment_Large() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Appointment_Large", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Attachment() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Attachment", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Contact() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Contact", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Contact_Large() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Contact_Large", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Contract() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Contract", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Contract_Large() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Contract_Large", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Lead() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Lead", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_lead1() As System.Drawing.Icon
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_lead1", resourceCulture)
				Return CType(obj,System.Drawing.Icon)
			End Get
		End Property
		
		Public ReadOnly Property BO_List() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_List", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Note() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Note", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Organization() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Organization", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Organization_Large() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Organization_Large", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Organization_New() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Organization_New", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Phone() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Phone", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Phone_32x32() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Phone_32x32", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Product() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Product", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Product_Group() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Product_Group", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Product_Large() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Product_Large", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Report() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Report", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_ReportVlastny() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_ReportVlastny", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Security_Permission_Model() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Security_Permission_Model", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Security_Permission_Type() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Security_Permission_Type", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_servis() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_servis", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_servis1() As System.Drawing.Icon
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_servis1", resourceCulture)
				Return CType(obj,System.Drawing.Icon)
			End Get
		End Property
		
		Public ReadOnly Property BO_Task() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Task", resourceCulture)
				Return If(CType(obj, System.Drawing.Bitmap), New System.Drawing.Bitmap(16, 16)) ' the image is absent: a blank one (uPanelGridUloha adds it to its column image list)
			End Get
		End Property
		
		Public ReadOnly Property BO_Task_Complete() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Task_Complete", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Public ReadOnly Property BO_Task_Large() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("BO_Task_Large", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
	End Module
End Namespace
