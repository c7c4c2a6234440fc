Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Public Module Resources
        
        Public ReadOnly Property OpravaXNO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OpravaXNO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Organizácia() As String
            Get
                Return ResourceManager.GetString("Organizácia", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Organizácia_musí_byť_najprv_ul() As String
            Get
                Return ResourceManager.GetString("Organizácia_musí_byť_najprv_ul", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Organizácia_nemá_Z_R1_musí_byť() As String
            Get
                Return ResourceManager.GetString("Organizácia_nemá_Z_R1_musí_byť", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Organizácia_nemá_Z_R1_preto_sa() As String
            Get
                Return ResourceManager.GetString("Organizácia_nemá_Z_R1_preto_sa", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Organizácia0() As String
            Get
                Return ResourceManager.GetString("Organizácia0", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Organizácie() As String
            Get
                Return ResourceManager.GetString("Organizácie", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property organization() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("organization", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Osoby() As String
            Get
                Return ResourceManager.GetString("Osoby", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Otázka() As String
            Get
                Return ResourceManager.GetString("Otázka", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property outdoor_plochy() As String
            Get
                Return ResourceManager.GetString("outdoor_plochy", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Označenie() As String
            Get
                Return ResourceManager.GetString("Označenie", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Paper_Clip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Paper_Clip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property ParametreAktivaciaProduktu() As String
            Get
                Return ResourceManager.GetString("ParametreAktivaciaProduktu", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property ParametreLicencie() As String
            Get
                Return ResourceManager.GetString("ParametreLicencie", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property ParametreNastavenieLicencii() As String
            Get
                Return ResourceManager.GetString("ParametreNastavenieLicencii", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property ParametrePrihlaseniPouzivatelia() As String
            Get
                Return ResourceManager.GetString("ParametrePrihlaseniPouzivatelia", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property pause() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pause", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property pauseplay() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pauseplay", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property pdf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pdf", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property pdfd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pdfd", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property pdfv() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pdfv", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property pedl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pedl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property pefa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pefa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Peppol_Logo_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Peppol-Logo-16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Peppol_Logo_16x16_white_bg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Peppol-Logo-16x16-white-bg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property pfd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pfd", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property pfv() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pfv", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property pi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property PivotGridControl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PivotGridControl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property pivotoas() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("pivotoas", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public ReadOnly Property Plán_servisu_bol_vygenerovaný() As String
            Get
                Return ResourceManager.GetString("Plán_servisu_bol_vygenerovaný", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property PlanUdrzba() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PlanUdrzba", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property platobny_terminal16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("platobny_terminal16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property platobny_terminal32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("platobny_terminal32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property play() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("play", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Počet_spotov_za_kampaň() As String
            Get
                Return ResourceManager.GetString("Počet_spotov_za_kampaň", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property počet_spotov_za_kampaň_počet_s() As String
            Get
                Return ResourceManager.GetString("počet_spotov_za_kampaň_počet_s", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Počet_týždňov() As String
            Get
                Return ResourceManager.GetString("Počet_týždňov", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property pocitace16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pocitace16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Pod_Spisy() As String
            Get
                Return ResourceManager.GetString("Pod_Spisy", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Podrobnosti() As String
            Get
                Return ResourceManager.GetString("Podrobnosti", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Podrobnosti_neschopné_prevádzk() As String
            Get
                Return ResourceManager.GetString("Podrobnosti_neschopné_prevádzk", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property pokladna() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pokladna", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property pokladnaMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pokladnaMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property pokladnaNezarad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pokladnaNezarad", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property pokladnaPol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pokladnaPol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property PoklPar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PoklPar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Pokračovať() As String
            Get
                Return ResourceManager.GetString("Pokračovať", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property pol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property polzoznam() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("polzoznam", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Popis() As String
            Get
                Return ResourceManager.GetString("Popis", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Popis_spisu() As String
            Get
                Return ResourceManager.GetString("Popis_spisu", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Popis0() As String
            Get
                Return ResourceManager.GetString("Popis0", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property PoruchaCmms() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PoruchaCmms", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Poslať_správu() As String
            Get
                Return ResourceManager.GetString("Poslať_správu", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pošle_zadávateľovi_správu_o_úl() As String
            Get
                Return ResourceManager.GetString("Pošle_zadávateľovi_správu_o_úl", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pošta() As String
            Get
                Return ResourceManager.GetString("Pošta", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Poštové_mailingy() As String
            Get
                Return ResourceManager.GetString("Poštové_mailingy", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Potvrdenim_cenovej_ponuky_Obje() As String
            Get
                Return ResourceManager.GetString("Potvrdenim_cenovej_ponuky_Obje", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Prebieha_prepočet_nákladov() As String
            Get
                Return ResourceManager.GetString("Prebieha_prepočet_nákladov", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Prebieha_zmena_obdobia() As String
            Get
                Return ResourceManager.GetString("Prebieha_zmena_obdobia", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property predaj_cez_pokladnu16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("predaj_cez_pokladnu16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Predkontacie() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Predkontacie", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property prehlady() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prehlady", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Prehliadka() As String
            Get
                Return ResourceManager.GetString("Prehliadka", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Prepínam_modul_0() As String
            Get
                Return ResourceManager.GetString("Prepínam_modul_0", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Prevádzky() As String
            Get
                Return ResourceManager.GetString("Prevádzky", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Preview() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Preview", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Pridať_nové_kontaktné_údaje() As String
            Get
                Return ResourceManager.GetString("Pridať_nové_kontaktné_údaje", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Priezvisko() As String
            Get
                Return ResourceManager.GetString("Priezvisko", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property prijate() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prijate", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property prijem() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prijem", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Priorita() As String
            Get
                Return ResourceManager.GetString("Priorita", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Prípad_už_obsahuje_úlohy_zruši() As String
            Get
                Return ResourceManager.GetString("Prípad_už_obsahuje_úlohy_zruši", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Priradenie_ticket_zodpovedného() As String
            Get
                Return ResourceManager.GetString("Priradenie_ticket_zodpovedného", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Priradiť_mail_k_prípadu() As String
            Get
                Return ResourceManager.GetString("Priradiť_mail_k_prípadu", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_bButtonEditKurz_CiselnikF3() As String
            Get
                Return ResourceManager.GetString("Pro_bButtonEditKurz_CiselnikF3", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_bButtonEditKurz_ZadavatV0() As String
            Get
                Return ResourceManager.GetString("Pro_bButtonEditKurz_ZadavatV0", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_bCalcEditWfsKrok_NovyKrokC0() As String
            Get
                Return ResourceManager.GetString("Pro_bCalcEditWfsKrok_NovyKrokC0", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_bCalcEditWfsKrok_TentoKrokNeexistujeChcteZalozitKrokCislo0() As String
            Get
                Return ResourceManager.GetString("Pro_bCalcEditWfsKrok_TentoKrokNeexistujeChcteZalozitKrokCislo0", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_bCalcEditWfsKrok_ZobrazInfoOKroku() As String
            Get
                Return ResourceManager.GetString("Pro_bCalcEditWfsKrok_ZobrazInfoOKroku", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_bFlyoutPanel_PoslatEMail() As String
            Get
                Return ResourceManager.GetString("Pro_bFlyoutPanel_PoslatEMail", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_bFlyoutPanelICDPH_ChybneICDPH() As String
            Get
                Return ResourceManager.GetString("Pro_bFlyoutPanelICDPH_ChybneICDPH", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_bFlyoutPanelICDPH_Nenajdene() As String
            Get
                Return ResourceManager.GetString("Pro_bFlyoutPanelICDPH_Nenajdene", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_bFlyoutPanelICDPH_PripajamSa() As String
            Get
                Return ResourceManager.GetString("Pro_bFlyoutPanelICDPH_PripajamSa", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_bLookUpEditXnoBankUcet_KontrolaIBANNaFinancnejSprave() As String
            Get
                Return ResourceManager.GetString("Pro_bLookUpEditXnoBankUcet_KontrolaIBANNaFinancnejSprave", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_bSearchLookUpEditLinqPripad_VyberZoVsetkychZakaziek() As String
            Get
                Return ResourceManager.GetString("Pro_bSearchLookUpEditLinqPripad_VyberZoVsetkychZakaziek", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_RALRAREXExportReportSpravcuHTML_Nacitanie01D() As String
            Get
                Return ResourceManager.GetString("Pro_RALRAREXExportReportSpravcuHTML_Nacitanie01D", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_RALRAREXExportReportSpravcuHTML_NieJeMozneVytvoritAdresarObrazkovPreExport0Adresar() As String
            Get
                Return ResourceManager.GetString("Pro_RALRAREXExportReportSpravcuHTML_NieJeMozneVytvoritAdresarObrazkovPreExport0Adresar", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_RALRAREXExportReportSpravcuHTML_NieJeMozneVytvoritAdresarPreExport0Adresar1() As String
            Get
                Return ResourceManager.GetString("Pro_RALRAREXExportReportSpravcuHTML_NieJeMozneVytvoritAdresarPreExport0Adresar1", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_RALRAREXExportReportSpravcuHTML_NieJeMozneVytvoritAdresarPrilohPreExport0Adresar() As String
            Get
                Return ResourceManager.GetString("Pro_RALRAREXExportReportSpravcuHTML_NieJeMozneVytvoritAdresarPrilohPreExport0Adresar", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_RALRAREXExportReportSpravcuHTML_NieJeNastavenaWebovaAdresaPreOnlineSchvalovanie() As String
            Get
                Return ResourceManager.GetString("Pro_RALRAREXExportReportSpravcuHTML_NieJeNastavenaWebovaAdresaPreOnlineSchvalovanie", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_RALRAREXExportReportSpravcuHTML_NieJeNastavenyAdresarPreExportDoIIS() As String
            Get
                Return ResourceManager.GetString("Pro_RALRAREXExportReportSpravcuHTML_NieJeNastavenyAdresarPreExportDoIIS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_RALRAREXExportReportSpravcuHTML_OdoslanieEmailuBoloZrusene() As String
            Get
                Return ResourceManager.GetString("Pro_RALRAREXExportReportSpravcuHTML_OdoslanieEmailuBoloZrusene", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditAdresaOld_NajskorTrebaZadatOrganizaciu() As String
            Get
                Return ResourceManager.GetString("Pro_EditAdresaOld_NajskorTrebaZadatOrganizaciu", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditAdresaOld_NajskorTrebaZadatSubjekt() As String
            Get
                Return ResourceManager.GetString("Pro_EditAdresaOld_NajskorTrebaZadatSubjekt", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditAdresaOld_Upozornenie() As String
            Get
                Return ResourceManager.GetString("Pro_EditAdresaOld_Upozornenie", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditCisHB_DorovnalSomCiselnikyDoTypovHB() As String
            Get
                Return ResourceManager.GetString("Pro_EditCisHB_DorovnalSomCiselnikyDoTypovHB", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditCisHB_PriecinokPreGenerSuborov() As String
            Get
                Return ResourceManager.GetString("Pro_EditCisHB_PriecinokPreGenerSuborov", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditCislo_EmailPrePrihlasenieDoAplikacieChester() As String
            Get
                Return ResourceManager.GetString("Pro_EditCislo_EmailPrePrihlasenieDoAplikacieChester", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditCislo_PoslatMail() As String
            Get
                Return ResourceManager.GetString("Pro_EditCislo_PoslatMail", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditCislo_PoslatSMS() As String
            Get
                Return ResourceManager.GetString("Pro_EditCislo_PoslatSMS", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditDennyPlan_NieJeNastavenaVlastnaOrganizacia() As String
            Get
                Return ResourceManager.GetString("Pro_EditDennyPlan_NieJeNastavenaVlastnaOrganizacia", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditDochadzkaObdobie_PracovnikOsobaNieJePridelenaPouzivatelovi() As String
            Get
                Return ResourceManager.GetString("Pro_EditDochadzkaObdobie_PracovnikOsobaNieJePridelenaPouzivatelovi", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditDochadzkaObdobie_PrihlasenyPouzivatelNemaCisloKarty() As String
            Get
                Return ResourceManager.GetString("Pro_EditDochadzkaObdobie_PrihlasenyPouzivatelNemaCisloKarty", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditKontaktUdajeListBox_EMailovaAdresa() As String
            Get
                Return ResourceManager.GetString("Pro_EditKontaktUdajeListBox_EMailovaAdresa", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditKontaktUdajeListBox_Taketo0UzExistuje() As String
            Get
                Return ResourceManager.GetString("Pro_EditKontaktUdajeListBox_Taketo0UzExistuje", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditKontaktUdajeListBox_TelefonneCislo() As String
            Get
                Return ResourceManager.GetString("Pro_EditKontaktUdajeListBox_TelefonneCislo", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditLinky_AdresaOdkialMusiMatPriradeneGPSSuradnice() As String
            Get
                Return ResourceManager.GetString("Pro_EditLinky_AdresaOdkialMusiMatPriradeneGPSSuradnice", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditMailing_MailingoveHTMLSablonyHtmHtmlHtmHtml() As String
            Get
                Return ResourceManager.GetString("Pro_EditMailing_MailingoveHTMLSablonyHtmHtmlHtmHtml", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditMailing_MailingoveRTFSablonyRtfRtf() As String
            Get
                Return ResourceManager.GetString("Pro_EditMailing_MailingoveRTFSablonyRtfRtf", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditMailing_NovaSablona() As String
            Get
                Return ResourceManager.GetString("Pro_EditMailing_NovaSablona", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditNavrhZmluvy_IDPrevadzky() As String
            Get
                Return ResourceManager.GetString("Pro_EditNavrhZmluvy_IDPrevadzky", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizacia_DalsieICDPH() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizacia_DalsieICDPH", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizacia_NaServeriFinstatSaVyskytlaChyba() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizacia_NaServeriFinstatSaVyskytlaChyba", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizacia_NaServeriSlovenskoDigitalSaVyskytlaChyba() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizacia_NaServeriSlovenskoDigitalSaVyskytlaChyba", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizacia_TypSubj() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizacia_TypSubj", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizaciaN_FirmaMaVyplneneICOProgramNastaviPravnySubjektZNezdanitelnej() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizaciaN_FirmaMaVyplneneICOProgramNastaviPravnySubjektZNezdanitelnej", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizaciaN_FirmaNemaVyplneneICOProgramNastaviPravnySubjektNaNezdanitelna() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizaciaN_FirmaNemaVyplneneICOProgramNastaviPravnySubjektNaNezdanitelna", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizaciaN_NaServeriSlovenskoDigitalSaVyskytlaChyba() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizaciaN_NaServeriSlovenskoDigitalSaVyskytlaChyba", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizaciaN_NepodariloSaNacitatUdajeOrganizaciePodlaDICSkontrolujteInternetovePripojenie() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizaciaN_NepodariloSaNacitatUdajeOrganizaciePodlaDICSkontrolujteInternetovePripojenie", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizaciaN_OrganizaciaMaNevybaveneOBJPF() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizaciaN_OrganizaciaMaNevybaveneOBJPF", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizaciaN_PocetVyjazdovUskutocnenychZaPredoslyKvartalKtorePrevysujuPredplatenyVyhradeny() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizaciaN_PocetVyjazdovUskutocnenychZaPredoslyKvartalKtorePrevysujuPredplatenyVyhradeny", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizaciaN_PoZneplatneniOrganizacieNebudeMozneTietoDokladyVybavit() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizaciaN_PoZneplatneniOrganizacieNebudeMozneTietoDokladyVybavit", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizaciaN_PredplatenyPocetVyjazdov() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizaciaN_PredplatenyPocetVyjazdov", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizaciaN_PrekrocenyPocetVyjazdov() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizaciaN_PrekrocenyPocetVyjazdov", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizaciaN_StavVyjazdov() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizaciaN_StavVyjazdov", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditOrganizaciaN_UhradenyPocetVyjazdov() As String
            Get
                Return ResourceManager.GetString("Pro_EditOrganizaciaN_UhradenyPocetVyjazdov", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditPocitadlo_Pocitadlo01() As String
            Get
                Return ResourceManager.GetString("Pro_EditPocitadlo_Pocitadlo01", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditPosta_AdresatOdosielatel() As String
            Get
                Return ResourceManager.GetString("Pro_EditPosta_AdresatOdosielatel", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditPosta_Klient() As String
            Get
                Return ResourceManager.GetString("Pro_EditPosta_Klient", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditPosta_Komu() As String
            Get
                Return ResourceManager.GetString("Pro_EditPosta_Komu", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditPosta_KTejtoPosteNematePridelenyZiadnyDokumentAleboScan() As String
            Get
                Return ResourceManager.GetString("Pro_EditPosta_KTejtoPosteNematePridelenyZiadnyDokumentAleboScan", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditPosta_PokracovatVUzavretiFormulara() As String
            Get
                Return ResourceManager.GetString("Pro_EditPosta_PokracovatVUzavretiFormulara", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditPosta_PoleZodpovednyNieJeVypleneneNieJeMozneAutomatickyNastavit() As String
            Get
                Return ResourceManager.GetString("Pro_EditPosta_PoleZodpovednyNieJeVypleneneNieJeMozneAutomatickyNastavit", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditPracaPoDnoch_DatumOdMusiBytMensiAleboRovnyAkoDatumDo() As String
            Get
                Return ResourceManager.GetString("Pro_EditPracaPoDnoch_DatumOdMusiBytMensiAleboRovnyAkoDatumDo", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditPracaPoDnoch_NeexistujeZiadnyVykazPracePreZvoleneObdobie() As String
            Get
                Return ResourceManager.GetString("Pro_EditPracaPoDnoch_NeexistujeZiadnyVykazPracePreZvoleneObdobie", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property Pro_EditPracaPoDnoch_ZadajteDatumDo() As String
            Get
                Return ResourceManager.GetString("Pro_EditPracaPoDnoch_ZadajteDatumDo", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
