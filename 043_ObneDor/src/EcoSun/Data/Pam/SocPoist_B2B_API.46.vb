' Declares property-only classes that mirror a schema-style description. Each object entry carries
' a type string and a properties holder, each field descriptor carries a type and sometimes a
' format, and reference entries carry only a ref string. Classes nest by type: for example,
' Evidlistdochodpoisteniauploaddatadto holds Properties51, whose xmlContent leads on through
' Xmlcontent, Items39 and Items40. The classes hold no logic and share no state, and any member
' never set stays Nothing.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

#Region "Classes"

    Partial Public Class Properties50
        ''' <summary>
        ''' Properties50 is partial, so this part adds only binaryStream and the class's other
        ''' members live in its other parts.
        ''' </summary>
        Public Property binaryStream As Binarystream
    End Class

    Public Class Binarystream
        ''' <summary>
        ''' The brackets let the member be named type even though Type is a reserved word in Visual
        ''' Basic, and every class here follows that pattern.
        ''' </summary>
        Public Property [type] As String
    End Class

    ''' <summary>
    ''' This entry has the same type-and-properties shape as Riadokevidlistdochodpoisteniadbdto, but
    ''' its properties point at Properties51.
    ''' </summary>
    Public Class Evidlistdochodpoisteniauploaddatadto
        Public Property [type] As String
        Public Property properties As Properties51
    End Class

    Public Class Properties51
        Public Property id As Id14
        Public Property lastUpdated As Lastupdated6
        Public Property lastUpdatedBy As Lastupdatedby6
        Public Property createdDate As Createddate6
        Public Property createdBy As Createdby6
        Public Property uuid As Uuid6
        Public Property nazov As Nazov2
        Public Property typ As Typ1
        ''' <summary>
        ''' data and eldp hold only a ref string, so they point at another definition rather than
        ''' describing a field inline.
        ''' </summary>
        Public Property data As Data2
        Public Property eldp As Eldp
        ''' <summary>
        ''' xmlContent is the one descriptor in Properties51 that nests, passing through two levels
        ''' of items before it reaches a type and format.
        ''' </summary>
        Public Property xmlContent As Xmlcontent
    End Class

    Public Class Id14
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Lastupdated6
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Lastupdatedby6
        Public Property [type] As String
    End Class

    Public Class Createddate6
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Createdby6
        Public Property [type] As String
    End Class

    Public Class Uuid6
        Public Property [type] As String
    End Class

    Public Class Nazov2
        Public Property [type] As String
    End Class

    Public Class Typ1
        Public Property [type] As String
    End Class

    Public Class Data2
        Public Property ref As String
    End Class

    Public Class Eldp
        Public Property ref As String
    End Class

    Public Class Xmlcontent
        Public Property [type] As String
        Public Property items As Items39
    End Class

    Public Class Items39
        Public Property [type] As String
        Public Property items As Items40
    End Class

    ''' <summary>
    ''' Items40 is the innermost level of the xmlContent chain and is the only one there that
    ''' carries a format.
    ''' </summary>
    Public Class Items40
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Riadokevidlistdochodpoisteniadbdto
        Public Property [type] As String
        Public Property properties As Properties52
    End Class

    ''' <summary>
    ''' The first six descriptors repeat those of Properties51 in their own numbered classes, such
    ''' as Id15 instead of Id14, and eldp here is Eldp1, a different type from Eldp.
    ''' </summary>
    Public Class Properties52
        Public Property id As Id15
        Public Property lastUpdated As Lastupdated7
        Public Property lastUpdatedBy As Lastupdatedby7
        Public Property createdDate As Createddate7
        Public Property createdBy As Createdby7
        Public Property uuid As Uuid7
        Public Property rok As Rok
        Public Property znakPoistenia As Znakpoistenia
        Public Property mesiacOd As Mesiacod
        Public Property denOd As Denod
        Public Property mesiacDo As Mesiacdo
        Public Property denDo As Dendo
        Public Property vz As Vz
        Public Property vzVylucDob As Vzvylucdob
        Public Property dniVylucDob As Dnivylucdob
        Public Property eldp As Eldp1
        Public Property poradCisloRiadok As Poradcisloriadok
        Public Property rokOd As Rokod
        Public Property rokDo As Rokdo
    End Class

    Public Class Id15
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Lastupdated7
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Lastupdatedby7
        Public Property [type] As String
    End Class

    Public Class Createddate7
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Createdby7
        Public Property [type] As String
    End Class

    Public Class Uuid7
        Public Property [type] As String
    End Class

    ''' <summary>
    ''' Rok and Mesiacod carry a format beside their type, while Znakpoistenia carries a type only.
    ''' </summary>
    Public Class Rok
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Znakpoistenia
        Public Property [type] As String
    End Class

    Public Class Mesiacod
        Public Property [type] As String
        Public Property format As String
    End Class

#End Region

End Class

End Namespace
