''' <summary>
''' Subtype of a recorded event, grouped by number: 0 none, 1 to 5 reminder stages, 101 to 110 sales
''' and purchase documents, 111 to 113 production and service, 114 to 122 stock and other records,
''' and 300 to 351 hidden types of their own. Aliases reuse these numbers, so names such as Nic,
''' Ine, Iny and NEDEFINOVANY all mean 0. Description holds the local text and DescriptionEN the
''' English one, where present.
''' </summary>
Public Enum eUdalostZaznamuTyp
    <System.ComponentModel.Description("Žiadna")>
    <DescriptionEN("None")>
    Ziadna = 0
    'pre UPOMIENKY
    <System.ComponentModel.Description("Prvá upomienka")>
    <DescriptionEN("First reminder")>
    UpomienkaPrva = 1
    ''' <summary>
    ''' Reminder stages run 1 to 4 by value, so a later stage compares greater; 5 goes by orders
    ''' rather than being a further stage.
    ''' </summary>
    <System.ComponentModel.Description("Druhá upomienka")>
    <DescriptionEN("Second reminder")>
    UpomienkaDruha = 2
    <System.ComponentModel.Description("Pokus o zmier")>
    <DescriptionEN("Attempt at conciliation ")>
    UpomienkaPokusZmier = 3
    <System.ComponentModel.Description("Právnik")>
    <DescriptionEN("Lawyer")>
    UpomienkaPravnik = 4
    ''' <summary>
    ''' UpomienkaPodlaZakaziek 5 closes the reminder run; document kinds restart at 101.
    ''' </summary>
    <System.ComponentModel.Description("Podľa zákaziek")>
    <DescriptionEN("According to orders")>
    UpomienkaPodlaZakaziek = 5

    'pre faktúry a zakazky a ostatne doklady
    <System.ComponentModel.Description("Faktúra")>
    <DescriptionEN("Invoice")>
    Faktura = 101
    ''' <summary>
    ''' DodaciList 102 sits one above Faktura 101; the document kinds follow declaration order
    ''' without gaps up to 110.
    ''' </summary>
    <System.ComponentModel.Description("Dodací list")>
    <DescriptionEN("Delivery list")>
    DodaciList = 102
    <System.ComponentModel.Description("Cenová ponuka")>
    <DescriptionEN("Price offer")>
    CenovaPonuka = 103
    <System.ComponentModel.Description("Predfaktúra došlá")>
    <DescriptionEN("Pro-forma invoice")>
    PredfakturaDosla = 104
    <System.ComponentModel.Description("Objednávka vystavená")>
    <DescriptionEN("Order issued")>
    ObjednavkaVystavena = 105
    ''' <summary>
    ''' PredfakturaVystavena has the same English text as PredfakturaDosla (104), so only the local
    ''' description tells them apart.
    ''' </summary>
    <System.ComponentModel.Description("Predfaktúra vystavená")>
    <DescriptionEN("Pro-forma invoice")>
    PredfakturaVystavena = 106
    <System.ComponentModel.Description("Objednávka došlá")>
    <DescriptionEN("Order")>
    ObjednavkaDosla = 107
    ''' <summary>
    ''' PreddavkovaFaktura has no DescriptionEN, like InternyVydaj and InternyPrijem.
    ''' </summary>
    <System.ComponentModel.Description("Preddavková faktúra")>
    PreddavkovaFaktura = 108
    <System.ComponentModel.Description("Cenový dopyt")>
    <DescriptionEN("Price demand")>
    CenovyDopyt = 109
    ''' <summary>
    ''' 110 is the last document kind; production and service start at 111.
    ''' </summary>
    <System.ComponentModel.Description("Objednávka došlá, expedícia")>
    <DescriptionEN("Order, expedition")>
    ObjednavkaDoslaExpedicia = 110
    'koniec CRM

    ' Servis
    <System.ComponentModel.Description("Výrobný príkaz")>
    <DescriptionEN("Production order")>
    VyrobnyPrikaz = 111
    ''' <summary>
    ''' The label 112 is a type of its own beside the production order 111, so code can tell the two
    ''' apart.
    ''' </summary>
    <System.ComponentModel.Description("Výrobný príkaz - štítok")>
    <DescriptionEN("Production order - label")>
    VyrobnyPrikazStitok = 112
    <System.ComponentModel.Description("Servisný prípad")>
    <DescriptionEN("Service case")>
    ServisnyPripad = 113
    ' Sklad
    <System.ComponentModel.Description("Interný výdaj")> InternyVydaj = 114
    ''' <summary>
    ''' InternyVydaj and InternyPrijem keep attribute and member on one line; DokladInternyVydaj and
    ''' DokladInternyPrijem below alias them.
    ''' </summary>
    <System.ComponentModel.Description("Interný príjem")> InternyPrijem = 115
    <System.ComponentModel.Description("Zákazka")>
    <DescriptionEN("Contract")>
    Zakazka = 116
    <System.ComponentModel.Description("Karta")>
    <DescriptionEN("Product")>
    Karta = 117
    <System.ComponentModel.Description("Organizácia")>
    <DescriptionEN("Organization")>
    Organizacia = 118
    <System.ComponentModel.Description("Zákazka - nevrátený materiál")>
    <DescriptionEN("Contract - unreturned material")>
    ZakazkaNevratenyMaterial = 119
    <System.ComponentModel.Description("Objednávka skontrolovaná skenerom")>
    <DescriptionEN("Order checked by scanner")>
    ObjednavkaSkontrolovanaSkenerom = 120
    <System.ComponentModel.Description("Vyskladňovací list")>
    <DescriptionEN("Picking list")>
    VyskladnovaciList = 121
    ''' <summary>
    ''' GenerovanieKartyPripadu 122 is the highest described value; a new described type can take
    ''' 123, below the hidden run at 300.
    ''' </summary>
    <System.ComponentModel.Description("Generovanie karty prípadu")>
    <DescriptionEN("Case card generation")>
    GenerovanieKartyPripadu = 122
    ' Names other files use for the record types above, and record types of their own (values of their own).
    <Global.System.ComponentModel.Browsable(False)> tdzPFV = 300
    ''' <summary>
    ''' Ine is 0; the hidden types, from tdzPFV at 300, count up one by one to 351 and never overlap
    ''' a described type.
    ''' </summary>
    Ine = Ziadna
    <Global.System.ComponentModel.Browsable(False)> UpozorneniePredTerminom = 301
    <Global.System.ComponentModel.Browsable(False)> tdzODV = 302
    <Global.System.ComponentModel.Browsable(False)> UdZáznam_EmailOdoslanýExpedícia = 303
    ''' <summary>
    ''' The accented spellings are aliases of 1, 2 and 4; code comparing values treats them as the
    ''' same stage.
    ''' </summary>
    UpomienkaPrvá = UpomienkaPrva
    UpomienkaDruhá = UpomienkaDruha
    UpomienkaPrávnik = UpomienkaPravnik
    ''' <summary>
    ''' Import 304 and Export 317 are record types of their own, numerically unrelated to
    ''' eUdalostZaznamu.Import 6 and Export 7.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> Import = 304
    <Global.System.ComponentModel.Browsable(False)> Vytlacenie = 305
    <Global.System.ComponentModel.Browsable(False)> OdoslanieObjednavkyDodavatelovi = 306
    Nic = Ziadna
    <Global.System.ComponentModel.Browsable(False)> Posielanie_objednavky_e_mailom = 307
    <Global.System.ComponentModel.Browsable(False)> BliziSaSplatnostPodlaZakaziek = 308
    <Global.System.ComponentModel.Browsable(False)> DokladVydajZaznam = 309
    <Global.System.ComponentModel.Browsable(False)> eshop_import_pri_importe_unknown = 310
    <Global.System.ComponentModel.Browsable(False)> eshop_transport_kartypredaj = 311
    <Global.System.ComponentModel.Browsable(False)> eshop_transport_organizacie = 312
    UdZáznamTyp_Neurčený = Ziadna
    <Global.System.ComponentModel.Browsable(False)> Vytvorenie = 313
    <Global.System.ComponentModel.Browsable(False)> Poslany = 314
    <Global.System.ComponentModel.Browsable(False)> POSLANY_DL = 315
    <Global.System.ComponentModel.Browsable(False)> POSLANA_FA = 316
    <Global.System.ComponentModel.Browsable(False)> Export = 317
    <Global.System.ComponentModel.Browsable(False)> MailyDL = 318
    <Global.System.ComponentModel.Browsable(False)> MailyFA = 319
    ''' <summary>
    ''' DL 320 is no alias of DodaciList 102, nor tDokladFA 328 of Faktura 101; each keeps its own
    ''' number.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> DL = 320
    <Global.System.ComponentModel.Browsable(False)> PD = 321
    <Global.System.ComponentModel.Browsable(False)> tDokladOVPFD = 322
    <Global.System.ComponentModel.Browsable(False)> tDokladOV = 323
    <Global.System.ComponentModel.Browsable(False)> tDokladPEDL = 324
    Iny = Ziadna
    <Global.System.ComponentModel.Browsable(False)> VyrPrikazStitokFENREVEL = 325
    <Global.System.ComponentModel.Browsable(False)> VyrPrikazFENREVEL = 326
    <Global.System.ComponentModel.Browsable(False)> TlacCenDop = 327
    <Global.System.ComponentModel.Browsable(False)> tDokladFA = 328
    <Global.System.ComponentModel.Browsable(False)> TlacLPJ = 329
    <Global.System.ComponentModel.Browsable(False)> WorkFlowStavReklamacia = 330
    <Global.System.ComponentModel.Browsable(False)> Objednavka_kominov_generovanie_na_tlac = 331
    <Global.System.ComponentModel.Browsable(False)> Ponuka_komínov_generovanie_na_tlac = 332
    <Global.System.ComponentModel.Browsable(False)> Faktúra__generovanie_na_tlac = 333
    <Global.System.ComponentModel.Browsable(False)> Dodací_list_generovanie_na_tlac = 334
    ''' <summary>
    ''' These two alias 114 and 115 in the stock group.
    ''' </summary>
    DokladInternyVydaj = InternyVydaj
    DokladInternyPrijem = InternyPrijem
    <Global.System.ComponentModel.Browsable(False)> ENKAPehrad = 335
    <Global.System.ComponentModel.Browsable(False)> CaseMailPODATEHODNI = 336
    <Global.System.ComponentModel.Browsable(False)> InvoiceEmailPODATEHODNI = 337
    <Global.System.ComponentModel.Browsable(False)> Modry3 = 338
    <Global.System.ComponentModel.Browsable(False)> EmailModra1 = 339
    <Global.System.ComponentModel.Browsable(False)> EmailModra2 = 340
    <Global.System.ComponentModel.Browsable(False)> EmailHC1 = 341
    <Global.System.ComponentModel.Browsable(False)> EmailMnozstvo = 342
    <Global.System.ComponentModel.Browsable(False)> SMSModra = 343
    <Global.System.ComponentModel.Browsable(False)> EmailObchodnyZastupca1 = 344
    <Global.System.ComponentModel.Browsable(False)> EmailObchodnyZastupca2 = 345
    <Global.System.ComponentModel.Browsable(False)> EmailObchodnyZastupca3 = 346
    <Global.System.ComponentModel.Browsable(False)> InformaciaObchodnaAgenda = 347
    <Global.System.ComponentModel.Browsable(False)> DokladObjednavkaVydajZaznam = 348
    <Global.System.ComponentModel.Browsable(False)> DokladObjednavkaPrijemZaznam = 349
    NEDEFINOVANY = Ziadna
    <Global.System.ComponentModel.Browsable(False)> TlacStitkyVP = 350
    ''' <summary>
    ''' OemailFakturaMila 351 is the highest hidden value; the next hidden type takes 352.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> OemailFakturaMila = 351
    ' r5c: name SaldoUpomienkyForm (014) uses for no event
    Nezadane = Ziadna
End Enum
