''' <summary>
''' Two ranges: reminders use 0 to 5, and documents and records use 101 upward.
''' </summary>
Public Enum eUdalostZaznamuTyp
    <System.ComponentModel.Description("Žiadna")>
    <DescriptionEN("None")>
    Ziadna = 0
    'pre UPOMIENKY
    <System.ComponentModel.Description("Prvá upomienka")>
    <DescriptionEN("First reminder")>
    UpomienkaPrva = 1
    <System.ComponentModel.Description("Druhá upomienka")>
    <DescriptionEN("Second reminder")>
    UpomienkaDruha = 2
    <System.ComponentModel.Description("Pokus o zmier")>
    <DescriptionEN("Attempt at conciliation ")>
    UpomienkaPokusZmier = 3
    <System.ComponentModel.Description("Právnik")>
    <DescriptionEN("Lawyer")>
    UpomienkaPravnik = 4
    <System.ComponentModel.Description("Podľa zákaziek")>
    <DescriptionEN("According to orders")>
    UpomienkaPodlaZakaziek = 5

    'pre faktúry a zakazky a ostatne doklady
    <System.ComponentModel.Description("Faktúra")>
    <DescriptionEN("Invoice")>
    Faktura = 101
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
    ''' English text equals that of PredfakturaDosla, so identify members by value, not by English
    ''' text.
    ''' </summary>
    <System.ComponentModel.Description("Predfaktúra vystavená")>
    <DescriptionEN("Pro-forma invoice")>
    PredfakturaVystavena = 106
    <System.ComponentModel.Description("Objednávka došlá")>
    <DescriptionEN("Order")>
    ObjednavkaDosla = 107
    <System.ComponentModel.Description("Preddavková faktúra")>
    PreddavkovaFaktura = 108
    <System.ComponentModel.Description("Cenový dopyt")>
    <DescriptionEN("Price demand")>
    CenovyDopyt = 109
    <System.ComponentModel.Description("Objednávka došlá, expedícia")>
    <DescriptionEN("Order, expedition")>
    ObjednavkaDoslaExpedicia = 110
    'koniec CRM

    ' Servis
    <System.ComponentModel.Description("Výrobný príkaz")>
    <DescriptionEN("Production order")>
    VyrobnyPrikaz = 111
    ''' <summary>
    ''' Numbering runs on from the CRM group without a gap, so the group comments do not mark value
    ''' ranges.
    ''' </summary>
    <System.ComponentModel.Description("Výrobný príkaz - štítok")>
    <DescriptionEN("Production order - label")>
    VyrobnyPrikazStitok = 112
    <System.ComponentModel.Description("Servisný prípad")>
    <DescriptionEN("Service case")>
    ServisnyPripad = 113
    ' Sklad
    <System.ComponentModel.Description("Interný výdaj")> InternyVydaj = 114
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
    ''' <summary>
    ''' 121 ends an unbroken run from 101.
    ''' </summary>
    <System.ComponentModel.Description("Vyskladňovací list")>
    <DescriptionEN("Picking list")>
    VyskladnovaciList = 121
    <System.ComponentModel.Description("Generovanie karty prípadu")>
    <DescriptionEN("Case card generation")>
    GenerovanieKartyPripadu = 122
    ' Names other files use for the record types above, and record types of their own (values of their own).
    tdzPFV = 300
    Ine = Ziadna
    UpozorneniePredTerminom = 301
    tdzODV = 302
    UdZáznam_EmailOdoslanýExpedícia = 303
    UpomienkaPrvá = UpomienkaPrva
    UpomienkaDruhá = UpomienkaDruha
    UpomienkaPrávnik = UpomienkaPravnik
    Import = 304
    Vytlacenie = 305
    OdoslanieObjednavkyDodavatelovi = 306
    Nic = Ziadna
    Posielanie_objednavky_e_mailom = 307
    BliziSaSplatnostPodlaZakaziek = 308
    DokladVydajZaznam = 309
    eshop_import_pri_importe_unknown = 310
    eshop_transport_kartypredaj = 311
    eshop_transport_organizacie = 312
    UdZáznamTyp_Neurčený = Ziadna
    Vytvorenie = 313
    Poslany = 314
    POSLANY_DL = 315
    POSLANA_FA = 316
    Export = 317
    MailyDL = 318
    MailyFA = 319
    DL = 320
    PD = 321
    tDokladOVPFD = 322
    tDokladOV = 323
    tDokladPEDL = 324
    Iny = Ziadna
    VyrPrikazStitokFENREVEL = 325
    VyrPrikazFENREVEL = 326
    TlacCenDop = 327
    tDokladFA = 328
    TlacLPJ = 329
    WorkFlowStavReklamacia = 330
    Objednavka_kominov_generovanie_na_tlac = 331
    Ponuka_komínov_generovanie_na_tlac = 332
    Faktúra__generovanie_na_tlac = 333
    Dodací_list_generovanie_na_tlac = 334
    DokladInternyVydaj = InternyVydaj
    DokladInternyPrijem = InternyPrijem
    ENKAPehrad = 335
    CaseMailPODATEHODNI = 336
    InvoiceEmailPODATEHODNI = 337
    Modry3 = 338
    EmailModra1 = 339
    EmailModra2 = 340
    EmailHC1 = 341
    EmailMnozstvo = 342
    SMSModra = 343
    EmailObchodnyZastupca1 = 344
    EmailObchodnyZastupca2 = 345
    EmailObchodnyZastupca3 = 346
    InformaciaObchodnaAgenda = 347
    DokladObjednavkaVydajZaznam = 348
    DokladObjednavkaPrijemZaznam = 349
    NEDEFINOVANY = Ziadna
    TlacStitkyVP = 350
    OemailFakturaMila = 351
End Enum
