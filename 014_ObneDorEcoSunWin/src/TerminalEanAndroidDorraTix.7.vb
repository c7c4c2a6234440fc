' Declares two private enumerations that only this class's code can use.
Partial Public Class TerminalEanAndroidDorraTix
    Inherits TerminalEanAutomat

#Region "Inner Classes DocTypes"

    Private Enum eSuborPresun
        ''' <summary>
        ''' As the first member this is zero, so an unassigned field of this enum holds it.
        ''' </summary>
        Nedefinovany
        OK
        Chybny
    End Enum

    Private Enum eTypDoklad
        ''' <summary>
        ''' Zero as well, so an unassigned field of this enum defaults to this member.
        ''' </summary>
        Nedefinovany
        Vydaj
        Prijem
        Inventura
        ObjednavkaDosla
        ObjednavkaVystavena
        InternyVydaj
        InternyPrijem
        Shop
    End Enum
#End Region

End Class
