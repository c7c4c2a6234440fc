' Nested classes that mirror JSON Schema definitions for request and response bodies. Each class
' stores schema keywords such as type, properties, required, ref, items and format, either as
' strings or as further nested schema objects. A value therefore describes a field's schema rather
' than carrying its data. Wrapper classes lead through a properties object to responseData and
' info nodes whose ref strings point at other definitions, while detail classes such as
' Xmlimportresponsedto give one class per field. There are no methods or shared state; every class
' is a plain property holder.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API


    ''' <summary>
    ''' Request envelope schema whose properties node holds a single requestData entry, described
    ''' only by its type keyword.
    ''' </summary>
    Public Class B2bstringrequest
        Public Property type As String
        Public Property properties As Properties6
    End Class

    Public Class Properties6
        Public Property requestData As Requestdata
    End Class

    Public Class Requestdata
        Public Property type As String
    End Class

    ''' <summary>
    ''' Generic response wrapper schema; required is kept as one String, and properties leads to a
    ''' responseData node and an info node.
    ''' </summary>
    Public Class B2bgenericresponsexmlimportresponsedto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties7
    End Class

    Public Class Properties7
        Public Property responseData As Responsedata2
        Public Property info As Info13
    End Class

    Public Class Responsedata2
        ''' <summary>
        ''' ref names another definition instead of describing the schema inline; Info13.ref works
        ''' the same way.
        ''' </summary>
        Public Property ref As String
    End Class

    Public Class Info13
        Public Property ref As String
    End Class

    Public Class Xmlimportresponsedto
        Public Property type As String
        Public Property properties As Properties8
    End Class

    Public Class Properties8
        Public Property chyby As Chyby
        Public Property varovania As Varovania
        Public Property pocetChyb As Pocetchyb
        Public Property imported As Imported
        Public Property cisloDokumentuEzu As Cislodokumentuezu
    End Class

    Public Class Chyby
        Public Property type As String
        ''' <summary>
        ''' items describes the element schema of the array, keeping only its type keyword.
        ''' </summary>
        Public Property items As Items
    End Class

    Public Class Items
        Public Property type As String
    End Class

    Public Class Varovania
        Public Property type As String
        Public Property items As Items1
    End Class

    Public Class Items1
        Public Property type As String
    End Class

    Public Class Pocetchyb
        Public Property type As String
        ''' <summary>
        ''' format carries the JSON Schema format keyword next to type, so both keywords are needed
        ''' to describe this field.
        ''' </summary>
        Public Property format As String
    End Class

    Public Class Imported
        Public Property type As String
    End Class

    Public Class Cislodokumentuezu
        Public Property type As String
    End Class

    Public Class B2bgenericresponselistoznameniekratkedto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties9
    End Class

    Public Class Properties9
        Public Property responseData As Responsedata3
        Public Property info As Info14
    End Class

    Public Class Responsedata3
        Public Property type As String
        ''' <summary>
        ''' Unlike Responsedata2, this response data is an array schema: the ref to the element
        ''' definition sits on items, not on the node itself.
        ''' </summary>
        Public Property items As Items2
    End Class

    Public Class Items2
        Public Property ref As String
    End Class

    Public Class Info14
        Public Property ref As String
    End Class

    Public Class Oznameniekratkedto
        Public Property type As String
        Public Property properties As Properties10
    End Class

    ''' <summary>
    ''' One property per field of the short notification record, each pointing to a small class that
    ''' holds that field's type keyword; Datumpodania1 adds format and Typoznamenia3 adds _enum.
    ''' </summary>
    Public Class Properties10
        Public Property identifikatorOznamenia As Identifikatoroznamenia1
        Public Property datumPodania As Datumpodania1
        Public Property identifikatorPn As Identifikatorpn
        Public Property identifikatorPnNczi As Identifikatorpnnczi
        Public Property meno As Meno
        Public Property priezvisko As Priezvisko
        Public Property rodneCislo As Rodnecislo
        Public Property typOznamenia As Typoznamenia3
    End Class

    Public Class Identifikatoroznamenia1
        Public Property type As String
    End Class

    Public Class Datumpodania1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Identifikatorpn
        Public Property type As String
    End Class

    Public Class Identifikatorpnnczi
        Public Property type As String
    End Class

    Public Class Meno
        Public Property type As String
    End Class

    Public Class Priezvisko
        Public Property type As String
    End Class

    Public Class Rodnecislo
        Public Property type As String
    End Class

    Public Class Typoznamenia3
        Public Property type As String
        ''' <summary>
        ''' _enum holds the JSON Schema enum keyword as a single String; the leading underscore
        ''' keeps the name apart from the Visual Basic Enum keyword.
        ''' </summary>
        Public Property _enum As String
    End Class

    ''' <summary>
    ''' Wrapper for the single-notification response, with the same responseData and info ref shape
    ''' as the XML import wrapper.
    ''' </summary>
    Public Class B2bgenericresponsegetoznamenie200responsedto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties11
    End Class

    Public Class Properties11
        Public Property responseData As Responsedata4
        Public Property info As Info15
    End Class

    Public Class Responsedata4
        Public Property ref As String
    End Class

    Public Class Info15
        Public Property ref As String
    End Class

    ''' <summary>
    ''' Detail schema with the same type-plus-properties shape as Oznameniekratkedto, its fields
    ''' described through Properties12.
    ''' </summary>
    Public Class Getoznamenie200responsedto
        Public Property type As String
        Public Property properties As Properties12
    End Class
End Class
End Namespace
