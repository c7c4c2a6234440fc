' Declares plain data holders nested in SocPoist_B2B_API. They have no methods, validation or
' shared state. Their property names match JSON Schema keywords (type, format, required,
' properties, ref), so each class describes one schema node rather than holding values of its own.
' Most classes carry only a single type string. The B2bgenericresponsemesacnyvykazdbdto node links
' through Properties45 to two child nodes, and each child holds just a ref string.
Imports System.CodeDom

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Data.Pam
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
    ''' <summary>
    ''' Obdobie2 is the only node here that carries format beside type.
    ''' </summary>
    Public Class Obdobie2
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

    ''' <summary>
    ''' The required value is one String rather than a collection, so all required names must fit
    ''' into that single value. The properties member holds the nested Properties45 node.
    ''' </summary>
    Public Class B2bgenericresponsemesacnyvykazdbdto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties45
    End Class
    ''' <summary>
    ''' Both children hold only a ref string pointing to another node, and nothing in these classes
    ''' follows or resolves that reference.
    ''' </summary>
    Public Class Properties45
        Public Property responseData As Responsedata12
        Public Property info As Info28
    End Class
    Public Class Responsedata12
        Public Property ref As String
    End Class
    Public Class Info28
        Public Property ref As String
    End Class

    ''' <summary>
    ''' Has the same shape as the generic response node but without required, and its child nodes
    ''' are typed as Properties46.
    ''' </summary>
    Public Class Mesacnyvykazdbdto
        Public Property type As String
        Public Property properties As Properties46
    End Class

End Class
End Namespace
