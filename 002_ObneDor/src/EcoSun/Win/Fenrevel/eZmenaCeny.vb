' Enumerates the kinds of price change, each tagged with a Description attribute text.
Imports System.ComponentModel

Namespace EcoSun.Win.Fenrevel
Public Enum eZmenaCeny
    ''' <summary>
    ''' Starts at 1, so the later members are 2 to 5 and 0 matches no member.
    ''' </summary>
    <Description("O percento")> O_percento = 1
    <Description("O hodnotu - doplnok")> O_hodnotu
    <Description("O hodnotu - násobok")> O_hodnotu_nasobok
    <Description("Na hodnotu")> Na_hodnotu
    <Description("Podľa nastavenej prirážky")> Podla_prirazky
End Enum
End Namespace
