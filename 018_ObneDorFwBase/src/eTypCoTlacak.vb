' Lists what a print, export or send command should do, with a Slovak Description on each base
' action 0–10 for display. Most later members are aliases that reuse those values; those marked
' Browsable(False) have their own values from 100 up and are hidden from property grids.
Imports System.ComponentModel

''' <summary>
'''  Možnosti interpretácií tlače, exportu, odoslania 
''' </summary>
Public Enum eTypCoTlacak
    ''' <summary>
    ''' Zero is the default of any unset variable of this type, so an uninitialised setting means no
    ''' action.
    ''' </summary>
    <Description("Žiadna akcia")> Nic = 0
    <Description("Ponúknuť výber tlače")> OknoTlacak = 1
    <Description("Vytlačiť na predvolenú tlačiareň")> Tlac = 2
    <Description("Vytlačiť s výberom tlačiarne")> TlacVyberom = 3
    <Description("Ponúknuť náhľad pred tlačou")> Preview = 4
    <Description("Vykonať akciu tlačidla 'Otvoriť/Poslať'")> Export2File = 5
    <Description("Vytvoriť súbor PDF")> UlozPDF = 6
    <Description("Odoslať súbor PDF mailom")> PosliPDF = 7
    <Description("Vytvoriť súbor HTML")> UlozHTML = 8
    <Description("Uložiť exportovaný súbor")> UlozExport = 9
    <Description("Vytvoriť súbor PNG")> UlozPNG = 10
    ' Names other files use: no action, the print dialog, printing, PDF (to a file or by mail), HTML, PNG, an export; the rest are actions of their own.
    Nikam = Nic
    Dialog = OknoTlacak
    ''' <summary>
    ''' Values 100–107 have no Description and are not offered in designers.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> SpusteneControllerom = 100
    ''' <summary>
    ''' Aliases share a value with a base member, so turning such a value back into a name may give
    ''' either spelling.
    ''' </summary>
    ExportToPDF = UlozPDF
    Export = UlozExport
    DoPDF = UlozPDF
    <Global.System.ComponentModel.Browsable(False)> PoloziekGridu = 101
    GenerovatPDF = UlozPDF
    toNic = Nic
    PDF = UlozPDF
    ExportToGeneralInvoiceData = UlozExport
    <Global.System.ComponentModel.Browsable(False)> NovyTypParametra = 102
    ZobrazTlacak = OknoTlacak
    ExportPDF = UlozPDF
    ExportPDFMail = PosliPDF
    ExportHTML = UlozHTML
    ExportParam = UlozExport
    ExportPNG = UlozPNG
    <Global.System.ComponentModel.Browsable(False)> Vytvor = 103
    Vytlac = Tlac
    Rychla = Tlac
    NeTlacit = Nic
    TlacSposobomNaPDF = UlozPDF
    <Global.System.ComponentModel.Browsable(False)> vsetky_formulare = 104
    <Global.System.ComponentModel.Browsable(False)> ZaznamyGridu = 105
    ExportDoHTML = UlozHTML
    <Global.System.ComponentModel.Browsable(False)> ReportPlusData = 106
    <Global.System.ComponentModel.Browsable(False)> parOras = 107
    TlacTiskopis = Tlac
    InitPdf = UlozPDF
    GenerovaniePdf = UlozPDF
    ctPrimaTlac = Tlac
    UlozPDFSubor = UlozPDF
    NicNerob = Nic
End Enum
