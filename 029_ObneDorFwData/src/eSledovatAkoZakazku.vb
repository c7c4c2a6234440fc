''' <summary>
''' Where tracking as an order applies: orders only 0, all cases 1, not set 2.
''' </summary>
Public Enum eSledovatAkoZakazku
    <System.ComponentModel.Description("Zákazkách")>
    <DescriptionEN("Orders")>
    Zákazkách = 0
    <System.ComponentModel.Description("Všetkých prípadoch")>
    <DescriptionEN("All cases")>
    Všetkých_prípadoch = 1
    <System.ComponentModel.Description("Nenastavovať")>
    <DescriptionEN("Do not set")>
    Nenastavovať = 2
    ' Names other files use for the members above.
    LenZakazky = Zákazkách
    ''' <summary>
    ''' Vsetky and LenZakazky only rename members 1 and 0.
    ''' </summary>
    Vsetky = Všetkých_prípadoch
End Enum
