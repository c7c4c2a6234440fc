' Declares plain data holders, nested in the partial SocPoist_B2B_API class, that carry
' descriptive strings and link to each other only through typed properties. Most hold a single
' type string, and a few add format, required or a properties object. The only nesting runs from
' B2bgenericresponsemesacnyvykazdbdto through Properties49 to Responsedata18 and Info29, each
' ending in a ref string, plus Mesacnyvykazdbdto pointing to Properties50. There are no methods,
' validation or shared state, so any assigned value, including Nothing, is stored and returned as
' is.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API


    Partial Public Class Datumoznukoncuplatnoopview
        Public Property type As String
    End Class

    Public Class Formatteddatumpredreg
        Public Property type As String
    End Class

    Public Class Vdivdzaciatokview
        Public Property type As String
    End Class

    Public Class Datumzaciatkumdview
        Public Property type As String
    End Class

    Public Class Typzamestnancakodview
        Public Property type As String
    End Class

    Public Class Zeltypidentifikatoraview
        Public Property type As String
    End Class

    Public Class Obdobie2
        ''' <summary>
        ''' Obdobie2 is the only holder in this part that carries format beside type.
        ''' </summary>
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Kodpobocky3
        Public Property type As String
    End Class

    Public Class Cislouctuakod1
        Public Property type As String
    End Class

    Public Class Npvyskavzview
        Public Property type As String
    End Class

    Public Class Prerusenie
        Public Property type As String
    End Class

    Public Class Rlzamestnanca
        Public Property type As String
    End Class

    Public Class Rlszco
        Public Property type As String
    End Class

    Public Class Odhlaska
        Public Property type As String
    End Class

    Public Class Zmena
        Public Property type As String
    End Class

    Public Class Rldpo
        Public Property type As String
    End Class

    Public Class Rlfostat
        Public Property type As String
    End Class

    Public Class Prihlaska
        Public Property type As String
    End Class

    Public Class Npneplatiodview
        Public Property type As String
    End Class

    Public Class Dpvyskavzview
        Public Property type As String
    End Class

    Public Class Dp
        Public Property type As String
    End Class

    Public Class Ipneplatiodview
        Public Property type As String
    End Class

    Public Class Dohoda2
        Public Property type As String
    End Class

    Public Class Pvnvyskavzview
        Public Property type As String
    End Class

    Public Class Pohlavieview
        Public Property type As String
    End Class

    Public Class Typdochodkuview
        Public Property type As String
    End Class

    Public Class Rodinnystavview
        Public Property type As String
    End Class

    Public Class Icpvdoplnene
        Public Property type As String
    End Class

    Public Class Key3
        Public Property type As String
    End Class

    Public Class B2bgenericresponsemesacnyvykazdbdto
        ''' <summary>
        ''' required is a single String rather than a collection, so several entries can only be
        ''' held if they are packed into one string.
        ''' </summary>
        Public Property required As String
        Public Property type As String
        ''' <summary>
        ''' properties links to Properties49, whose two members each hold only a ref string, not
        ''' nested content.
        ''' </summary>
        Public Property properties As Properties49
    End Class

    Public Class Properties49
        Public Property responseData As Responsedata18
        Public Property info As Info29
    End Class

    ''' <summary>
    ''' Responsedata18 and Info29 have the same shape, a single ref string, but stay separate types.
    ''' </summary>
    Public Class Responsedata18
        Public Property ref As String
    End Class

    Public Class Info29
        Public Property ref As String
    End Class

    ''' <summary>
    ''' Unlike the response wrapper above, this holder has no required member.
    ''' </summary>
    Public Class Mesacnyvykazdbdto
        Public Property type As String
        Public Property properties As Properties50
    End Class


End Class
End Namespace
