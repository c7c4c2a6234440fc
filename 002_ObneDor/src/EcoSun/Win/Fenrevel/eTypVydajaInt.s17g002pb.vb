' s17g002pb: the direction of a recap row (TlacakRekapitulacia): the rows' TypVydaja holds the movement kind (eTpoh) of the
' document, so receipt = PE and issue = VE, as the SelneRix recap sorts receipt rows by the PE kind.
Namespace EcoSun.Win.Fenrevel
Public Enum eTypVydajaInt
    Prijem = Global.ObneDor.EcoSun.Data.eTpoh.PE
    Vydaj = Global.ObneDor.EcoSun.Data.eTpoh.VE
End Enum
End Namespace
