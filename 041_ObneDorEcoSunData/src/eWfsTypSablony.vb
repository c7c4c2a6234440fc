' Kinds of mail template in approval workflows, valued in tens: approval request, repeated
' request, automatic approval, step completion and supplier approval run from 10 to 50.
Imports ObneDor.Fw.Data

''' <summary>
''' Zero is the default of any enum field, so a field that is never set reads as no template.
''' </summary>
Public Enum eWfsTypSablony
    <DescriptionEN("None")> Žiadna = 0
    <ComponentModel.Description("Šablóna pre výzvu na schválenie")>
    <DescriptionEN("Approval request template")> SablonaVyzva = 10
    <ComponentModel.Description("Šablóna pre opakovanú výzvu na schválenie")>
    <DescriptionEN("Repeated approval request template")> SablonaOpakovanaVyzva = 20
    <ComponentModel.Description("Šablóna pre automatické schválenie")>
    <DescriptionEN("Automatic approval template")> SablonaAutomatickeSchvalenie = 30
    <ComponentModel.Description("Šablóna pre ukončenie kroku schvaľovania")>
    <DescriptionEN("Approval step completion template")> SablonaUkoncenieKroku = 40
    <ComponentModel.Description("Šablóna pre schválenie dodávateľa")>
    <DescriptionEN("Supplier approval template")> SablonaSchvalenieDodavatela = 50
End Enum
