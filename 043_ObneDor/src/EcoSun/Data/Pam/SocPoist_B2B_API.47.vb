' These nested classes mirror fragments of a JSON Schema document as plain property bags, so that
' a deserializer can map each schema node onto a matching class. Leaf nodes carry only a type
' string and sometimes a format string. Object nodes pair type with a properties holder whose
' members are typed as further node classes. Array nodes pair type with an items node, and
' reference nodes carry only a ref string. Numbered suffixes such as Properties53 to Properties57
' keep same-shaped holders from different schemas apart inside the one class.
Namespace EcoSun.Data.Pam
    Partial Public Class SocPoist_B2B_API
        Public Class Denod
            Public Property type() As String
            Public Property format() As String
        End Class
        Public Class Mesiacdo
            Public Property type() As String
            Public Property format() As String
        End Class
        Public Class Dendo
            Public Property type() As String
            Public Property format() As String
        End Class
        Public Class Vz
            Public Property type() As String
        End Class
        Public Class Vzvylucdob
            Public Property type() As String
        End Class
        Public Class Dnivylucdob
            Public Property type() As String
            Public Property format() As String
        End Class
        ''' <summary>
        ''' This is a ref-only node that points at another definition instead of describing a shape
        ''' inline. Nothing here resolves the ref string; it is kept as read.
        ''' </summary>
        Public Class Eldp1
            Public Property ref() As String
        End Class
        Public Class Poradcisloriadok
            Public Property type() As String
            Public Property format() As String
        End Class
        Public Class Rokod
            Public Property type() As String
            Public Property format() As String
        End Class
        Public Class Rokdo
            Public Property type() As String
            Public Property format() As String
        End Class
        ''' <summary>
        ''' This is an object node. Its properties holder, Properties53, declares one member per
        ''' field of the described object, and each member is typed as its own leaf class.
        ''' </summary>
        Public Class Vstupdocspdto
            Public Property type() As String
            Public Property properties() As Properties53
        End Class
        Public Class Properties53
            Public Property nazovAPV() As Nazovapv
            Public Property vstup() As Vstup2
            Public Property verziaAPV() As Verziaapv
            Public Property zhotovitelAPV() As Zhotovitelapv
            Public Property typVstupu() As Typvstupu
        End Class
        Public Class Nazovapv
            Public Property type() As String
        End Class
        Public Class Vstup2
            Public Property type() As String
            Public Property format() As String
        End Class
        Public Class Verziaapv
            Public Property type() As String
        End Class
        Public Class Zhotovitelapv
            Public Property type() As String
        End Class
        Public Class Typvstupu
            Public Property type() As String
        End Class
        ' Response Schema pre KNRERR
        Public Class B2bgenericresponselistknrerritemdto
            ''' <summary>
            ''' This is an envelope schema. Its properties holder, Properties54, declares the
            ''' responseData and info fields of the generic response.
            ''' </summary>
            Public Property required() As String
            Public Property type() As String
            Public Property properties() As Properties54
        End Class

        Public Class Properties54
            Public Property responseData() As Responsedata14
            Public Property info() As Info30
        End Class
        ''' <summary>
        ''' Here responseData is an array node. Its items element is ref-only, so the element shape
        ''' lives in a referenced definition, presumably Knrerritemdto below.
        ''' </summary>
        Public Class Responsedata14
            Public Property type() As String
            Public Property items() As Items41
        End Class
        Public Class Items41
            Public Property ref() As String
        End Class
        ''' <summary>
        ''' Info is a reference too, so this envelope only names its metadata definition by ref.
        ''' </summary>
        Public Class Info30
            Public Property ref() As String
        End Class
        ''' <summary>
        ''' This is an object node whose Properties55 holder declares seven fields, each with its
        ''' own leaf class carrying type and, for V and R, a format.
        ''' </summary>
        Public Class Knrerritemdto
            Public Property type() As String
            Public Property properties() As Properties55
        End Class
        Public Class Properties55
            Public Property v() As V
            Public Property r() As R
            Public Property rc() As Rc1
            Public Property typZec() As Typzec
            Public Property obdobie() As Obdobie4
            Public Property poskoncenipart1() As Poskoncenipart1
            Public Property poskoncenipart2() As Poskoncenipart2
        End Class
        Public Class V
            Public Property type() As String
            Public Property format() As String
        End Class
        Public Class R
            Public Property type() As String
            Public Property format() As String
        End Class
        Public Class Rc1
            Public Property type() As String
        End Class
        Public Class Typzec
            Public Property type() As String
        End Class
        Public Class Obdobie4
            Public Property type() As String
        End Class
        Public Class Poskoncenipart1
            Public Property type() As String
        End Class
        Public Class Poskoncenipart2
            Public Property type() As String
        End Class
        ''' <summary>
        ''' This second envelope has the same shape as the one above. The difference is that
        ''' Responsedata15 is ref-only, so here responseData points at a single referenced
        ''' definition rather than an array.
        ''' </summary>
        Public Class B2bgenericresponsechybyresponsedto
            Public Property required() As String
            Public Property type() As String
            Public Property properties() As Properties56
        End Class

        Public Class Properties56
            Public Property responseData() As Responsedata15
            Public Property info() As Info31
        End Class
        Public Class Responsedata15
            Public Property ref() As String
        End Class
        Public Class Info31
            Public Property ref() As String
        End Class
        ''' <summary>
        ''' This is an object node with two fields, chyby and varovania, declared in Properties57.
        ''' </summary>
        Public Class Chybyresponsedto
            Public Property type() As String
            Public Property properties() As Properties57
        End Class
        Public Class Properties57
            Public Property chyby() As Chyby1
            Public Property varovania() As Varovania1
        End Class
        ''' <summary>
        ''' Chyby1 is an array node. Its element shape comes from the Items42 node rather than being
        ''' declared inline.
        ''' </summary>
        Public Class Chyby1
            Public Property type() As String
            Public Property items() As Items42
        End Class
    End Class
End Namespace
