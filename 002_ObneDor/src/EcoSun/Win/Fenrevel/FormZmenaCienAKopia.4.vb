' Declares two private enumerations for this form, each member carrying a Description attribute
' with its display text.
Namespace EcoSun.Win.Fenrevel
Partial Public Class FormZmenaCienAKopia
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Members start at 1, so an unassigned variable of this type holds 0, which matches no member.
    ''' </summary>
    Private Enum eZmenaCeny
        <System.ComponentModel.Description("O percento")>
        O_percento = 1
        <System.ComponentModel.Description("Pripočítať hodnotu")>
        O_hodnotu = 2
        <System.ComponentModel.Description("Vynásobiť hodnotou")>
        O_hodnotu_nasobok = 3
        <System.ComponentModel.Description("Na hodnotu")>
        Na_hodnotu = 4
    End Enum

    ''' <summary>
    ''' PodlaNastavenia is 0, so it is the value any unassigned variable of this type holds.
    ''' </summary>
    Private Enum eZachovatCeny
        <System.ComponentModel.Description("Podľa cenníka (maloobchodný=s DPH, veľkoobchodný=bez DPH)")>
        PodlaNastavenia = 0
        <System.ComponentModel.Description("Ceny bez DPH")>
        BezDPH = 1
        <System.ComponentModel.Description("Ceny s DPH")>
        SDPH = 2
    End Enum

    End Class
End Namespace
