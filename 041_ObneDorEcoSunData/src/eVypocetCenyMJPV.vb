Public Enum eVypocetCenyMJPV
    ''' <summary>
    ''' Values follow position 0 to 3, so Prepočet is the default.
    ''' </summary>
    Prepočet
    PrepočetKoeficient ' 2022-07-22 zmena
    PevnáCena
    CenováHladina
End Enum
