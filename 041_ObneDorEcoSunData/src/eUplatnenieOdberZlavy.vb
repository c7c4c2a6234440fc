' Lists how a customer discount is applied: at the operator's request (0), offered by the program
' (1), or applied automatically (2). Values 10 and 11 are marked Browsable(False), so pickers that
' honour that attribute hide them.
Imports ObneDor.Fw.Data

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
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> Neuplatnovat = 10
    <System.ComponentModel.Browsable(False)> Vybrat_pri_predani = 11
End Enum
