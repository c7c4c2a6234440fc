Namespace EcoSun.Win
''' <summary>
''' s17 g012l: the ids of the print-tree rows TlacakXmlPuVystupy tells apart (oTlacakTree.ParentIndex), in no part. The
''' values are the ids the trees register (TlacakObjektPu / TlacakObjektJu) and its twin TlacakXmlJuVystupy tests as
''' numbers for the same report names (ChcemPridatVlastne) and the same XML exports (GenerovatXML).
''' </summary>
Public Enum eTlacakTreeItemPuVystupy
    Pokladna_NovyDoklad = 110 ' RPT_PU_PokladnaDokladNovyDM
    Pokladna_Deník = 111 ' RPT_PU_PokladnaPoDokladoch
    Pokladna_PoUctoch = 112 ' RPT_PU_PokladnaPoUctoch
    Pokladna_Kniha = 113 ' RPT_PU_PokladnaKniha
    Pokladna_NovyDokladCM = 115 ' RPT_PU_PokladnaDokladNovyCM
    Pokladna_DokladVsetko = 117 ' RPT_PU_PokladnaDokladNovyViac
    Pokladna_DokladDMPolozkovo = 118 ' RPT_PU_PokladnaDokladDMPolozkovo
    Banka_NovyDoklad = 210 ' RPT_PU_BankaDoklad
    Banka_PoUctoch = 212 ' RPT_PU_BankaPoUctoch
    dph_PokladnicnyDoklad = 311 ' Daňové priznanie XML
    dph_KontrolnyVykaz = 312 ' Kontrolný výkaz XML
    dph_SuhrnnyVykaz = 313 ' Súhrnný výkaz XML
    dph_PokladnicnyDokladVsetky = 314 ' RPT_PU_DPDph
    dph_KontrolnyVykazVsetky = 315 ' RPT_PU_KVDph
    dph_PokladnicnyDokladVsetkyOsetreny = 316 ' RPT_PU_DPDph_s
    dph_KontrolnyVykazVsetkyOsetreny = 317 ' RPT_PU_KVDph_s
    dph_SuhrnnyVykazVsetkyOsetreny = 318 ' RPT_PU_SVDph_s
    dph_OSVvykaz = 323 ' Daňové priznanie OSS EÚ XML
    Dennik_Davka = 411 ' RPT_PU_DennikDavka
    Dennik_DennikNaUcte = 412 ' RPT_PU_DennikPoUctoch
    Dennik_RozpadUctu = 413 ' RPT_PU_DennikRozpadUctu
    HlavnaKniha_Opis = 511 ' RPT_PU_HlavnaKnihaOpis
    HlavnaKniha_Kniha = 512 ' RPT_PU_HlavnaKnihaPohyby
    HlavnaKniha_Rozsirena = 513 ' RPT_PU_HlavnaKnihaRozsirena
    HlavnaKniha_Rocna = 514 ' RPT_PU_HlavnaKnihaRocna
    UctovaZavierka = 601 ' Účtovná závierka XML
    DPPO_DanovePriznanie = 613 ' Daňové priznanie PO XML
    Dzmv_Dzmv = 971 ' DzMV XML
    Dzmv = 973 ' DzMV a vozidlá (RPT_PU_DzMV)
End Enum
End Namespace
