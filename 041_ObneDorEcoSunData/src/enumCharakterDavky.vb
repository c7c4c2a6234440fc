Imports System.ComponentModel

''' <summary>
''' Values start at 1, so an unset field (0) names no member.
''' </summary>
Public Enum enumCharakterDavky

    <Description("Nová")>
    Nová = 1

    <Description("Opravná")>
    Opravná = 2

    <Description("Aditívna")>
    Aditívna = 3
    <System.ComponentModel.Browsable(False)> ZalohovaDavka = 4 ' 003 TlacakRegistracneListyZP: another version's advance batch, its default when none is chosen

    <System.ComponentModel.Browsable(False)> Riadna = 5 ' 003 TlacakPrevodnyPrikaz: another version's member, no counterpart here (s15 g003g)
    <System.ComponentModel.Browsable(False)> RiadnaIIpolrok = 6
    <System.ComponentModel.Browsable(False)> Bezne = 7
    <System.ComponentModel.Browsable(False)> Nahradne = 8
End Enum

''' <summary>
''' Same numbering as enumCharakterDavky, 1 to 3, with no zero member.
''' </summary>
Public Enum enumCharakterDavkyHlasenia

    <Description("hlásenie")>
    hlásenie = 1

    <Description("opravné hlásenie")>
    opravné_hlásenie = 2

    <Description("dodatočné hlásenie")>
    dodatočné_hlásenie = 3

End Enum
