''' <summary>
''' Kind of event recorded on a record: none 0, then mail, print, file export, SMS, file import,
''' import and export 1 to 7, and function 999; aliases share those values and hidden members use
''' 1000 to 1011.
''' </summary>
Public Enum eUdalostZaznamu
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
    ''' 999 sits well above 7, so a new described event can take 8 without clashing.
    ''' </summary>
    <System.ComponentModel.Description("Funkcia")>
    <DescriptionEN("Function")>
    Funkcia = 999
    ' Names other files use: e-mail sent, export, import, print, SMS; the rest are events of their own.
    ODOSLANY_EMAIL = Email
    ExportObrarel = Export
    ''' <summary>
    ''' Sprava starts the hidden run at 1000, each later hidden member one higher, so none equals a
    ''' described event.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> Sprava = 1000
    eshop_chyby_pri_importe = Import
    eshop_chyby_pri_exporte = Export
    <Global.System.ComponentModel.Browsable(False)> UdZáznamSme = 1001
    ''' <summary>
    ''' Mail and the odoslany and Odoslanie names all equal Email 1, so they record as the same
    ''' event.
    ''' </summary>
    Mail = Email
    <Global.System.ComponentModel.Browsable(False)> Dokument = 1002
    odoslanyEmail = Email
    Odoslanie_Email = Email
    Email_Odoslaný = Email
    ExportMrp = Export
    Exportovany = Export
    <Global.System.ComponentModel.Browsable(False)> ProstyZaznam = 1003
    <Global.System.ComponentModel.Browsable(False)> Odoslanie = 1004
    <Global.System.ComponentModel.Browsable(False)> Vyrob = 1005
    OdoslanieMailu = Email
    <Global.System.ComponentModel.Browsable(False)> Bola_vytvorena = 1006
    <Global.System.ComponentModel.Browsable(False)> Bola_odoslana_na_dodavatela = 1007
    <Global.System.ComponentModel.Browsable(False)> Info = 1008
    _Email = Email
    <Global.System.ComponentModel.Browsable(False)> UlozenieDoObjemnehoFormatu = 1009
    <Global.System.ComponentModel.Browsable(False)> TypDokladuOPF = 1010
    <Global.System.ComponentModel.Browsable(False)> Uprava = 1011
    Odoslanie_mailu = Email
End Enum
