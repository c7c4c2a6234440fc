Namespace EcoSun.Win.Pu
''' <summary>
''' s16 g012i: the print ids of the period ledger prints (TlacakPuObdobie), in no part; the values are the ids the print
''' trees give the two rows of TlacakPuObdobie (TlacakObjektPu: "Pohyby na účtoch" 512, "Karta analytického účtu" 515).
''' </summary>
Public Enum eReportPreview
    RPT_PU_HlavnaKnihaPohyby = 512
    RPT_PU_HlavnaKnihaKartaAnalytickyUcet = 515
End Enum
End Namespace
