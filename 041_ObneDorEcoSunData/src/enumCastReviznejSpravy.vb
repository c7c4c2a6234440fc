''' <summary>
''' Inspection report parts: introduction 0, main part 10, conclusion 90, parameters 95; 99 marks a
''' new template.
''' </summary>
Public Enum enumCastReviznejSpravy

    <ComponentModel.Description("Úvod RS")>
    Uvod = 0

    <ComponentModel.Description("Hlavná časť RS")>
    Hlavna_cast = 10

    <ComponentModel.Description("Záver")>
    Zaver = 90

    <ComponentModel.Description("Parametre")>
    Parametre = 95

    <ComponentModel.Description("Nová šablóna")>
    Nova_sablona = 99

End Enum
