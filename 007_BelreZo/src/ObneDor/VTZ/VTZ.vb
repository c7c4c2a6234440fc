' Declares enums for task mail direction, task kind, priority, mailing state and contact-number
' kind.
Namespace BelreZo.ObneDor.VTZ

#Region " Úlohy "

    Public Enum eTypPosty
        Cela
        Dosla
        Vysla
    End Enum

    Public Enum EnumTypUlohy
        Úloha 'ako pre Žiadosť
        Schôdzka 'ako pre Stretnutie
    End Enum

    Public Enum EnumPriorita
        Nízka
        Normálna
        Vysoká
    End Enum

    Public Enum EnumStavMailingu
        Pripravené
        Odoslané
        Chyba
    End Enum

#End Region

#Region " List Box "

    ''' <summary>
    ''' Telefón starts at 1, so the members that follow run from 2 to 8 and 0 matches no member.
    ''' </summary>
    Public Enum eTypCisla
        Telefón = 1
        Mobil
        Fax
        Mail
        Skype
        Messenger
        ICQ
        Ine
    End Enum

#End Region

End Namespace
