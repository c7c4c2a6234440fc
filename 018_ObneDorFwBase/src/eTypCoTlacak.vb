Imports System.ComponentModel

''' <summary>
'''  Možnosti interpretácií tlače, exportu, odoslania 
''' </summary>
Public Enum eTypCoTlacak
    ''' <summary>
    ''' Nic is 0, so an unset choice performs no action at all.
    ''' </summary>
    <Description("Žiadna akcia")> Nic = 0
    <Description("Ponúknuť výber tlače")> OknoTlacak = 1
    <Description("Vytlačiť na predvolenú tlačiareň")> Tlac = 2
    <Description("Vytlačiť s výberom tlačiarne")> TlacVyberom = 3
    <Description("Ponúknuť náhľad pred tlačou")> Preview = 4
    ''' <summary>
    ''' Unlike UlozPDF through UlozPNG, this runs the action of the Open/Send button rather than
    ''' producing a fixed file type.
    ''' </summary>
    <Description("Vykonať akciu tlačidla 'Otvoriť/Poslať'")> Export2File = 5
    <Description("Vytvoriť súbor PDF")> UlozPDF = 6
    <Description("Odoslať súbor PDF mailom")> PosliPDF = 7
    <Description("Vytvoriť súbor HTML")> UlozHTML = 8
    <Description("Uložiť exportovaný súbor")> UlozExport = 9
    <Description("Vytvoriť súbor PNG")> UlozPNG = 10
End Enum
