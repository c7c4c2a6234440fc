Public Enum eUdalostZaznamu
    ''' <summary>
    ''' Nic is 0, so an unset field means no event.
    ''' </summary>
    <System.ComponentModel.Description("Žiadna")>
    <DescriptionEN("None")>
    Nic = 0

    <System.ComponentModel.Description("Mail")>
    <DescriptionEN("Mail")>
    Email = 1

    <System.ComponentModel.Description("Tlač")>
    <DescriptionEN("Print")>
    Tlac = 2

    <System.ComponentModel.Description("Export do súboru")>
    <DescriptionEN("Export to file")>
    ExportSuboru = 3

    <System.ComponentModel.Description("SMS")>
    <DescriptionEN("SMS")>
    SMS = 4

    <System.ComponentModel.Description("Import zo súboru")>
    <DescriptionEN("Import from file")>
    ImportZoSuboru = 5

    <System.ComponentModel.Description("Import")>
    <DescriptionEN("Import")>
    Import = 6

    <System.ComponentModel.Description("Export")>
    <DescriptionEN("Export")>
    Export = 7

    ''' <summary>
    ''' Funkcia is 999, well apart from 0 to 7, so new event kinds can continue from 8 without
    ''' meeting it.
    ''' </summary>
    <System.ComponentModel.Description("Funkcia")>
    <DescriptionEN("Function")>
    Funkcia = 999
End Enum
