Imports ObneDor.Fw.Data

''' <summary>
''' Values follow declaration order (0 to 2), from operator-requested through offered to
''' automatic; Zlava_obsluhou is the zero default.
''' </summary>
Public Enum eUplatnenieOdberZlavy
    <ComponentModel.Description("Zľava na vyžiadanie obsluhou")>
    <DescriptionEN("Discount on operator request")>
    Zlava_obsluhou
    <ComponentModel.Description("Program ponúkne možnosť uplatniť zľavu")>
    <DescriptionEN("Offer discount application")>
    Zlava_pri_ukonceni
    <ComponentModel.Description("Program automaticky uplatní zľavu")>
    <DescriptionEN("Apply discount automatically")>
    Zlava_automaticky
End Enum
