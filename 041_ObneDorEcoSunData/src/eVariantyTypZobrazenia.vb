' Display choice for variants: variants only (0), or summary products then variants (1).
Imports ObneDor.Fw.Data

Public Enum eVariantyTypZobrazenia
    <ComponentModel.Description("Iba varianty")>
    <DescriptionEN("Variants only")>
    Varianty
    <ComponentModel.Description("Sumárne a potom varianty")>
    <DescriptionEN("Summary products, then variants")> Sumarne
End Enum
