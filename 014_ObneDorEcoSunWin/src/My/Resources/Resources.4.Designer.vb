Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Public Module Resources
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property lokality_mestá() As String
            Get
                Return ResourceManager.GetString("lokality_mestá", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Mail_Attach() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mail_Attach", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Mail_Members() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mail_Members", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Mail_Members_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mail_Members_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Mail_Preferences_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mail_Preferences_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Mail_Template() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mail_Template", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Mail1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mail1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Mail1_New() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mail1_New", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MailIn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MailIn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Mailingy() As String
            Get
                Return ResourceManager.GetString("Mailingy", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MailOut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MailOut", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Máte_0_nových_správ() As String
            Get
                Return ResourceManager.GetString("Máte_0_nových_správ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Máte_neprečítané_položky() As String
            Get
                Return ResourceManager.GetString("Máte_neprečítané_položky", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Máte_nové_správy() As String
            Get
                Return ResourceManager.GetString("Máte_nové_správy", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Máte_nové_úlohy() As String
            Get
                Return ResourceManager.GetString("Máte_nové_úlohy", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Máte_zmeškané_hovory() As String
            Get
                Return ResourceManager.GetString("Máte_zmeškané_hovory", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiAktualizaciaNovehoRoka() As String
            Get
                Return ResourceManager.GetString("MdiAktualizaciaNovehoRoka", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiArchivaciaHistorieOtazka() As String
            Get
                Return ResourceManager.GetString("MdiArchivaciaHistorieOtazka", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiArchivaciaHistorieSpomalenie() As String
            Get
                Return ResourceManager.GetString("MdiArchivaciaHistorieSpomalenie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiArchivaciaHistorieVypnutie() As String
            Get
                Return ResourceManager.GetString("MdiArchivaciaHistorieVypnutie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiDuplicitneRoky() As String
            Get
                Return ResourceManager.GetString("MdiDuplicitneRoky", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiInicializaciaNovehoRoka() As String
            Get
                Return ResourceManager.GetString("MdiInicializaciaNovehoRoka", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiKontaktPreOpravu() As String
            Get
                Return ResourceManager.GetString("MdiKontaktPreOpravu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiModulCmms() As String
            Get
                Return ResourceManager.GetString("MdiModulCmms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiModulCrm() As String
            Get
                Return ResourceManager.GetString("MdiModulCrm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiModulEsc() As String
            Get
                Return ResourceManager.GetString("MdiModulEsc", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiModulEsw() As String
            Get
                Return ResourceManager.GetString("MdiModulEsw", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiModulJu() As String
            Get
                Return ResourceManager.GetString("MdiModulJu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiModulFenrevel() As String
            Get
                Return ResourceManager.GetString("MdiModulFenrevel", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiModulPam() As String
            Get
                Return ResourceManager.GetString("MdiModulPam", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiModulPro() As String
            Get
                Return ResourceManager.GetString("MdiModulPro", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiModulPu() As String
            Get
                Return ResourceManager.GetString("MdiModulPu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiModulShop() As String
            Get
                Return ResourceManager.GetString("MdiModulShop", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavCiselniky() As String
            Get
                Return ResourceManager.GetString("MdiNavCiselniky", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavDefinicieSchvalovani() As String
            Get
                Return ResourceManager.GetString("MdiNavDefinicieSchvalovani", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavDennyPlan() As String
            Get
                Return ResourceManager.GetString("MdiNavDennyPlan", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavDispecing() As String
            Get
                Return ResourceManager.GetString("MdiNavDispecing", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavDochadzka() As String
            Get
                Return ResourceManager.GetString("MdiNavDochadzka", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavDokoncene() As String
            Get
                Return ResourceManager.GetString("MdiNavDokoncene", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavDokumentyRocne() As String
            Get
                Return ResourceManager.GetString("MdiNavDokumentyRocne", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavEvidencie() As String
            Get
                Return ResourceManager.GetString("MdiNavEvidencie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavExternePristupy() As String
            Get
                Return ResourceManager.GetString("MdiNavExternePristupy", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavHistoriaHovorov() As String
            Get
                Return ResourceManager.GetString("MdiNavHistoriaHovorov", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavHistoriaSms() As String
            Get
                Return ResourceManager.GetString("MdiNavHistoriaSms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavHodnotenia() As String
            Get
                Return ResourceManager.GetString("MdiNavHodnotenia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavKomunikacia() As String
            Get
                Return ResourceManager.GetString("MdiNavKomunikacia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavKonkurencia() As String
            Get
                Return ResourceManager.GetString("MdiNavKonkurencia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavKontakty() As String
            Get
                Return ResourceManager.GetString("MdiNavKontakty", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavMedialneVysielanie() As String
            Get
                Return ResourceManager.GetString("MdiNavMedialneVysielanie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavMojeSchvalovanie() As String
            Get
                Return ResourceManager.GetString("MdiNavMojeSchvalovanie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavNaOverenie() As String
            Get
                Return ResourceManager.GetString("MdiNavNaOverenie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavNastaveniaSchvalovania() As String
            Get
                Return ResourceManager.GetString("MdiNavNastaveniaSchvalovania", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavNavrhyZmluv() As String
            Get
                Return ResourceManager.GetString("MdiNavNavrhyZmluv", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavNovaPosta() As String
            Get
                Return ResourceManager.GetString("MdiNavNovaPosta", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavNoveZariadenie() As String
            Get
                Return ResourceManager.GetString("MdiNavNoveZariadenie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavNovyPripadVyber() As String
            Get
                Return ResourceManager.GetString("MdiNavNovyPripadVyber", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavNovyVykazPrace() As String
            Get
                Return ResourceManager.GetString("MdiNavNovyVykazPrace", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavObjednavky() As String
            Get
                Return ResourceManager.GetString("MdiNavObjednavky", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavOchranneProstriedky() As String
            Get
                Return ResourceManager.GetString("MdiNavOchranneProstriedky", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavOoppProdukty() As String
            Get
                Return ResourceManager.GetString("MdiNavOoppProdukty", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavOoppSkupiny() As String
            Get
                Return ResourceManager.GetString("MdiNavOoppSkupiny", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavOsvedceniaOsob() As String
            Get
                Return ResourceManager.GetString("MdiNavOsvedceniaOsob", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavOsvedceniaSkoleniaPrehliadky() As String
            Get
                Return ResourceManager.GetString("MdiNavOsvedceniaSkoleniaPrehliadky", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavPlanovanaUdrzba() As String
            Get
                Return ResourceManager.GetString("MdiNavPlanovanaUdrzba", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavPocitadla() As String
            Get
                Return ResourceManager.GetString("MdiNavPocitadla", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavPoruchyPoziadavky() As String
            Get
                Return ResourceManager.GetString("MdiNavPoruchyPoziadavky", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavPostaOdoslana() As String
            Get
                Return ResourceManager.GetString("MdiNavPostaOdoslana", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavPostaPrijata() As String
            Get
                Return ResourceManager.GetString("MdiNavPostaPrijata", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavPracovnici() As String
            Get
                Return ResourceManager.GetString("MdiNavPracovnici", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavPrebiehajuce() As String
            Get
                Return ResourceManager.GetString("MdiNavPrebiehajuce", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavPrijate() As String
            Get
                Return ResourceManager.GetString("MdiNavPrijate", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavProcesy() As String
            Get
                Return ResourceManager.GetString("MdiNavProcesy", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavSablonyMailov() As String
            Get
                Return ResourceManager.GetString("MdiNavSablonyMailov", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavSablonyPripadov() As String
            Get
                Return ResourceManager.GetString("MdiNavSablonyPripadov", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavSkolenia() As String
            Get
                Return ResourceManager.GetString("MdiNavSkolenia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavSkoleniaOsvedceniaPrehliadky() As String
            Get
                Return ResourceManager.GetString("MdiNavSkoleniaOsvedceniaPrehliadky", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavStrojeZariadenia() As String
            Get
                Return ResourceManager.GetString("MdiNavStrojeZariadenia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavSumarDochadzky() As String
            Get
                Return ResourceManager.GetString("MdiNavSumarDochadzky", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavUstredna() As String
            Get
                Return ResourceManager.GetString("MdiNavUstredna", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavVlastnaOrganizacia() As String
            Get
                Return ResourceManager.GetString("MdiNavVlastnaOrganizacia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavVsetkyDoklady() As String
            Get
                Return ResourceManager.GetString("MdiNavVsetkyDoklady", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavVsetkyUkony() As String
            Get
                Return ResourceManager.GetString("MdiNavVsetkyUkony", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavVztahyZakaznikov() As String
            Get
                Return ResourceManager.GetString("MdiNavVztahyZakaznikov", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavZadaniePoruchy() As String
            Get
                Return ResourceManager.GetString("MdiNavZadaniePoruchy", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavZiadanky() As String
            Get
                Return ResourceManager.GetString("MdiNavZiadanky", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavZmluvy() As String
            Get
                Return ResourceManager.GetString("MdiNavZmluvy", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavZmluvyDodavatelske() As String
            Get
                Return ResourceManager.GetString("MdiNavZmluvyDodavatelske", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNavZmluvyOdberatelske() As String
            Get
                Return ResourceManager.GetString("MdiNavZmluvyOdberatelske", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNekorektneSadzbyDph() As String
            Get
                Return ResourceManager.GetString("MdiNekorektneSadzbyDph", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNespravneOpravnenia() As String
            Get
                Return ResourceManager.GetString("MdiNespravneOpravnenia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNovyRokJuDoklady() As String
            Get
                Return ResourceManager.GetString("MdiNovyRokJuDoklady", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiNovyRokPuDoklady() As String
            Get
                Return ResourceManager.GetString("MdiNovyRokPuDoklady", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiOtvoritNovyRokJu() As String
            Get
                Return ResourceManager.GetString("MdiOtvoritNovyRokJu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiOtvoritNovyRokPu() As String
            Get
                Return ResourceManager.GetString("MdiOtvoritNovyRokPu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiPotvrdenieUpsReport() As String
            Get
                Return ResourceManager.GetString("MdiPotvrdenieUpsReport", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiPrechodDoNovehoRoka() As String
            Get
                Return ResourceManager.GetString("MdiPrechodDoNovehoRoka", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiSpravaKPripadu() As String
            Get
                Return ResourceManager.GetString("MdiSpravaKPripadu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiSpravaKUlohe() As String
            Get
                Return ResourceManager.GetString("MdiSpravaKUlohe", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiTelefonnyZoznamPrazdny() As String
            Get
                Return ResourceManager.GetString("MdiTelefonnyZoznamPrazdny", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiTerminalAutomatickyImportNemozny() As String
            Get
                Return ResourceManager.GetString("MdiTerminalAutomatickyImportNemozny", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiUstrednaNepripravena() As String
            Get
                Return ResourceManager.GetString("MdiUstrednaNepripravena", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiUstrednaPovolitPopup() As String
            Get
                Return ResourceManager.GetString("MdiUstrednaPovolitPopup", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiVytvoritZoznamOdberStravy() As String
            Get
                Return ResourceManager.GetString("MdiVytvoritZoznamOdberStravy", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property MdiVyvojovaVerzia() As String
            Get
                Return ResourceManager.GetString("MdiVyvojovaVerzia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MedialnyPanel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MedialnyPanel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property brarotor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("brarotor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Meeting() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meeting", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Meeting1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meeting1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Members() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Members", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Members_Add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Members_Add", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Members_Remove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Members_Remove", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Members_Select() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Members_Select", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Meno_Priezvisko() As String
            Get
                Return ResourceManager.GetString("Meno_Priezvisko", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MenuBar_Close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Close", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MenuBar_Delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Delete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MenuBar_ExecuteReport() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_ExecuteReport", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MenuBar_New() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_New", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MenuBar_Open() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Open", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MenuBar_Paste() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Paste", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MenuBar_Print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Print", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MenuBar_ShowReportDesigner() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_ShowReportDesigner", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MenuBar_ShowReportDesignerRibon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_ShowReportDesignerRibon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MenuBar_Unlink() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Unlink", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MenuBar_Validate() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Validate", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Public ReadOnly Property MeranieCasuVykazPrace16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("MeranieCasuVykazPrace16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Public ReadOnly Property MeranieCasuVykazPraceMeranie16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("MeranieCasuVykazPraceMeranie16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Mesto() As String
            Get
                Return ResourceManager.GetString("Mesto", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Minulý_mesiac() As String
            Get
                Return ResourceManager.GetString("Minulý_mesiac", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Minulý_týždeň() As String
            Get
                Return ResourceManager.GetString("Minulý_týždeň", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mj() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mj", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mobil() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mobil", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property money() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("money", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property money_banknote_download() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("money_banknote_download", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property money_coins_employee() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("money_coins_employee", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property money_coins_employee_large() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("money_coins_employee_large", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property money_coins_execute() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("money_coins_execute", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property money_coins_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("money_coins_ok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property money_mini() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("money_mini", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MonthView_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MonthView_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Nadr_prípad() As String
            Get
                Return ResourceManager.GetString("Nadr_prípad", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Nadr_spis() As String
            Get
                Return ResourceManager.GetString("Nadr_spis", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Najskôr_je_potrebné_zadať_orga() As String
            Get
                Return ResourceManager.GetString("Najskôr_je_potrebné_zadať_orga", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Najskôr_je_potrebné_zadať_subj() As String
            Get
                Return ResourceManager.GetString("Najskôr_je_potrebné_zadať_subj", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Náklady_z_OASIS_u_nebudú_aktua() As String
            Get
                Return ResourceManager.GetString("Náklady_z_OASIS_u_nebudú_aktua", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property namemanager_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("namemanager_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property namemanager_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("namemanager_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Naozaj_chcete_odpojiť_úlohu_od() As String
            Get
                Return ResourceManager.GetString("Naozaj_chcete_odpojiť_úlohu_od", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property Naozaj_chcete_ukončiť_ticket() As String
            Get
                Return ResourceManager.GetString("Naozaj_chcete_ukončiť_ticket", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaKategoriaCeny() As String
            Get
                Return ResourceManager.GetString("NastaveniaKategoriaCeny", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaKategoriaDoklady() As String
            Get
                Return ResourceManager.GetString("NastaveniaKategoriaDoklady", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaKategoriaEANy() As String
            Get
                Return ResourceManager.GetString("NastaveniaKategoriaEANy", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaKategoriaImporty() As String
            Get
                Return ResourceManager.GetString("NastaveniaKategoriaImporty", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaKategoriaPrepojenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaKategoriaPrepojenia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaKategoriaPripomienky() As String
            Get
                Return ResourceManager.GetString("NastaveniaKategoriaPripomienky", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaParametre0ModrePismoPouzivatel1HnedePismoPocitac2() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametre0ModrePismoPouzivatel1HnedePismoPocitac2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaParametre0ZelenePismoSkupina1HnedePismoPocitac2() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametre0ZelenePismoSkupina1HnedePismoPocitac2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaParametreAPIPristupKBanke() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreAPIPristupKBanke", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaParametreAPIPristupKBankovymUctom() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreAPIPristupKBankovymUctom", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaParametreAplikacia() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreAplikacia", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaParametreAplikaciaPAMVerziaDat() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreAplikaciaPAMVerziaDat", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaParametreAplikaciaVyzadujeSpustenieKonverzieDatOdVerzie() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreAplikaciaVyzadujeSpustenieKonverzieDatOdVerzie", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaParametreBaseLicencieBI() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseLicencieBI", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaParametreBaseLicencieCMMS() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseLicencieCMMS", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaParametreBaseLicencieMELVAVEL() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseLicencieMELVAVEL", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaParametreBaseLicencieESC() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseLicencieESC", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property NastaveniaParametreBaseLicencieJU() As String
            Get
                Return ResourceManager.GetString("NastaveniaParametreBaseLicencieJU", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
