Namespace SelneRix.Win.Pu
''' <summary>
''' The fixed print ids of the PU ledger prints (TlacakPuHlavnaKniha compares oTlacakTree.ParentIndex with them).
''' Written from its callers (s13 g012e): each value is the row id TlacakObjektPu gives the print of that name.
''' The journal-item prints (PU_DennikovaPolozka*) have no row in the tree; they take three free ids of the ledger group 500.
''' </summary>
Public Enum ObdobiaPuStaleTlace
    PU_HlavnaKniha = 513
    PU_HlavnaKniha_EN = 516
    PU_HlavnaKniha_DE = 517
    PU_DennikovaPolozka = 518
    PU_DennikovaPolozka_EN = 519
    PU_DennikovaPolozka_DE = 520
    PU_InternaVysledovka = 614
    PU_InternaSuvaha = 615
    PU_InternaVysledovkaPoHS = 616
    PU_InternaVysledovkaPoMesiacoch = 617
    PU_InternaSuvahaPoMesiacoch = 618
    PU_InternaSuvahaPoHS = 619
    PU_UctovnyHospodarskyVysledok = 630
    PU_HV_NedanNakladVynos = 640
    PU_HV_ZapocitanieDane = 650
    PU_PrehladNedanovychNakladovAVynosov = 660
    PU_InventarizaciaUctov = 670
End Enum
End Namespace
