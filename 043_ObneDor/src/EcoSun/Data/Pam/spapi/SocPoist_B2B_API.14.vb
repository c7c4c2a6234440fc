' Declares plain property-bag classes, nested in SocPoist_B2B_API, shaped like schema definitions:
' each node holds keyword values such as type, format, ref, items, required and uniqueItems.
' Object nodes reach their fields through a PropertiesNN class whose members are per-field node
' classes, and array nodes reach their element through an ItemsNN class holding a ref. None of the
' classes has any behavior or validation, so unset properties stay Nothing or False.
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API
    Partial Public Class Pokracujucaepn
        Public Property type As String
    End Class
    Public Class Stav
        Public Property type As String
        ''' <summary>
        ''' The leading underscore is needed because Enum is a reserved word in Visual Basic, so
        ''' anything that matches by member name sees _enum, not enum.
        ''' </summary>
        Public Property _enum As String
    End Class
    Public Class Pobytnapn
        Public Property ref As String
    End Class
    Public Class Kontrolaliecebnehorezimu
        ''' <summary>
        ''' As a Boolean, uniqueItems reads False when never set, so an unset value cannot be told
        ''' apart from an explicit false.
        ''' </summary>
        Public Property uniqueItems As Boolean
        Public Property type As String
        ''' <summary>
        ''' Items4 carries only a ref to the element definition. It has the same shape as Items5,
        ''' Items6 and Items7 but is a separate type, so none of them can be assigned to the others.
        ''' </summary>
        Public Property items As Items4
    End Class

    Public Class Items4
        Public Property ref As String
    End Class
    Public Class Udajehistory
        Public Property type As String
        Public Property items As Items5
    End Class
    Public Class Items5
        Public Property ref As String
    End Class
    Public Class Historydto
        Public Property type As String
        Public Property properties As Properties17
    End Class
    Public Class Properties17
        ''' <summary>
        ''' Each field of the object node gets its own class here, so adding a field takes both a
        ''' new member and a new node class.
        ''' </summary>
        Public Property udajNazov As Udajnazov
        Public Property datumZmeny As Datumzmeny
        Public Property povodnaHodnota As Povodnahodnota
        Public Property novaHodnota As Novahodnota
    End Class
    Public Class Udajnazov
        Public Property type As String
    End Class
    Public Class Datumzmeny
        Public Property type As String
        Public Property format As String
    End Class
    Public Class Povodnahodnota
        Public Property type As String
    End Class
    Public Class Novahodnota
        Public Property type As String
    End Class
    Public Class Kontrolaliecbydetaildto
        Public Property type As String
        Public Property properties As Properties18
    End Class
    Public Class Properties18
        Public Property datumPorusenia As Datumporusenia
        Public Property porusenie As Porusenie
    End Class
    Public Class Datumporusenia
        Public Property type As String
        Public Property format As String
    End Class
    Public Class Porusenie
        Public Property type As String
    End Class
    ''' <summary>
    ''' The response wrapper splits into two parts: responseData, an array node whose items hold a
    ''' ref, and info, which is only a ref.
    ''' </summary>
    Public Class B2bgenericresponselistprehladmvvppdto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties19
    End Class
    Public Class Properties19
        Public Property responseData As Responsedata7
        Public Property info As Info18
    End Class
    Public Class Responsedata7
        Public Property type As String
        Public Property items As Items6
    End Class
    Public Class Items6
        Public Property ref As String
    End Class
    Public Class Info18
        Public Property ref As String
    End Class
    Public Class Prehladmvvppdto
        Public Property type As String
        Public Property properties As Properties20
    End Class
    Public Class Properties20
        ''' <summary>
        ''' The member names use underscores, and each member's class repeats its name, so renaming
        ''' one means renaming the other.
        ''' </summary>
        Public Property cislo_dokumentu_ezu As Cislo_Dokumentu_Ezu
        Public Property stav_akceptovania As Stav_Akceptovania
        Public Property stav_spracovania As Stav_Spracovania
        Public Property vstup As Vstup
        Public Property typ As Typ
        Public Property datum_prijatia_ezu As Datum_Prijatia_Ezu
        Public Property datum_akceptovania As Datum_Akceptovania
    End Class
    Public Class Cislo_Dokumentu_Ezu
        Public Property type As String
    End Class
    Public Class Stav_Akceptovania
        Public Property type As String
        Public Property format As String
    End Class
    Public Class Stav_Spracovania
        Public Property type As String
        Public Property format As String
    End Class
    Public Class Vstup
        Public Property type As String
        Public Property format As String
    End Class
    Public Class Typ
        Public Property type As String
    End Class
    Public Class Datum_Prijatia_Ezu
        Public Property type As String
        Public Property format As String
    End Class
    Public Class Datum_Akceptovania
        Public Property type As String
        Public Property format As String
    End Class
    ''' <summary>
    ''' This wrapper has the same layout as B2bgenericresponselistprehladmvvppdto but goes through
    ''' Properties21, Responsedata8, Items7 and Info19, so the two wrappers share no types.
    ''' </summary>
    Public Class B2bgenericresponselistlightcrroladto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties21
    End Class
    Public Class Properties21
        Public Property responseData As Responsedata8
        Public Property info As Info19
    End Class
    Public Class Responsedata8
        Public Property type As String
        Public Property items As Items7
    End Class
    Public Class Items7
        Public Property ref As String
    End Class
    Public Class Info19
        Public Property ref As String
    End Class
End Class
End Namespace
