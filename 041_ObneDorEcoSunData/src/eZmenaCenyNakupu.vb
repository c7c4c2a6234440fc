Imports System.ComponentModel
Imports ObneDor.Fw.Data

''' <summary>
''' Values follow position 0 to 2; inserting a member renumbers those after it.
''' </summary>
Public Enum eZmenaCenyNakupu
    <Description("Posledná nákupná cena")>
    <DescriptionEN("Last purchase price")>
    PoslednaNakupCena
    <Description("Priemerná skladová cena")>
    <DescriptionEN("Average inventory cost")>
    PriemernaCena
    <Description("Posledná nákupná cena s ON")>
    <DescriptionEN("Last purchase price incl. acquisition costs")>
    PoslednaNakupCenaON
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> Kazdy_nakup = 10
    <System.ComponentModel.Browsable(False)> o2NaKarteTlac = 11
End Enum
