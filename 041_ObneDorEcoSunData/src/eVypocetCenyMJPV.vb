Public Enum eVypocetCenyMJPV
    ''' <summary>
    ''' Values follow position 0 to 3, so Prepočet is the default.
    ''' </summary>
    Prepočet
    PrepočetKoeficient ' 2022-07-22 zmena
    PevnáCena
    CenováHladina
    ' s16g002s: the other version's "no calculation" unit (002 GridEtikety then sets the label's price level on the card prices)
    <System.ComponentModel.Browsable(False)> NeniVypocet = 4
End Enum
