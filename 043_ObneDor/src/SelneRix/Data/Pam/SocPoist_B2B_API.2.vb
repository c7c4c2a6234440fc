' Plain data classes with auto-properties and no behavior, nested so that their shape follows the
' keywords of a schema description: type, format, required, properties, and items or info entries
' holding a ref string. Each wrapper class (type, required, properties) points to a numbered
' properties class. That class holds one leaf object per described field, and each leaf carries a
' type string and sometimes a format string. Nothing is shared between instances, and no call
' order applies, since values are only set and read through the properties.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

#Region "Classes"

    Partial Public Class Novahodnota
        ''' <summary>
        ''' The brackets are needed because Type is a reserved word in Visual Basic; they let the
        ''' property be named type while callers still write obj.type.
        ''' </summary>
        Public Property [type] As String
    End Class

    Public Class B2bgenericresponselistprehladmvvppdto
        ''' <summary>
        ''' Kept as one String rather than a collection, so a list of required names can be held
        ''' only as a single text value.
        ''' </summary>
        Public Property required As String
        Public Property [type] As String
        Public Property properties As Properties15
    End Class

    Public Class Properties15
        ''' <summary>
        ''' The responseData and info entries hang from this properties object, not from the wrapper
        ''' itself, which is one level up.
        ''' </summary>
        Public Property responseData As Responsedata1
        Public Property info As Info17
    End Class

    Public Class Responsedata1
        Public Property [type] As String
        ''' <summary>
        ''' Holds a single Items6 object carrying only a ref string, not an array of entries.
        ''' </summary>
        Public Property items As Items6
    End Class

    Public Class Items6
        Public Property ref As String
    End Class

    Public Class Info17
        Public Property ref As String
    End Class

    ''' <summary>
    ''' Each field under Properties16 is its own class, even where two classes share the same
    ''' members, so the field set can only be extended by adding a class and a property together.
    ''' </summary>
    Public Class Prehladmvvppdto
        Public Property [type] As String
        Public Property properties As Properties16
    End Class

    Public Class Properties16
        Public Property cislo_dokumentu_ezu As Cislo_Dokumentu_Ezu
        Public Property stav_akceptovania As Stav_Akceptovania
        Public Property stav_spracovania As Stav_Spracovania
        Public Property vstup As Vstup
        Public Property typ As Typ
        Public Property datum_prijatia_ezu As Datum_Prijatia_Ezu
        Public Property datum_akceptovania As Datum_Akceptovania
    End Class

    Public Class Cislo_Dokumentu_Ezu
        Public Property [type] As String
    End Class

    ''' <summary>
    ''' Unlike single-member leaves such as Cislo_Dokumentu_Ezu, this leaf also carries a format
    ''' string next to its type.
    ''' </summary>
    Public Class Stav_Akceptovania
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Stav_Spracovania
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Vstup
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Typ
        Public Property [type] As String
    End Class

    Public Class Datum_Prijatia_Ezu
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Datum_Akceptovania
        Public Property [type] As String
        Public Property format As String
    End Class

    ''' <summary>
    ''' Has the same layout as B2bgenericresponselistprehladmvvppdto. Each wrapper gets its own
    ''' numbered Properties, Responsedata, Items and Info classes, so the two cannot share
    ''' instances.
    ''' </summary>
    Public Class B2bgenericresponselistlightcrroladto
        Public Property required As String
        Public Property [type] As String
        Public Property properties As Properties17
    End Class

    Public Class Properties17
        Public Property responseData As Responsedata2
        Public Property info As Info18
    End Class

    Public Class Responsedata2
        Public Property [type] As String
        Public Property items As Items7
    End Class

    Public Class Items7
        Public Property ref As String
    End Class

    Public Class Info18
        Public Property ref As String
    End Class

    ''' <summary>
    ''' Plays the same role as Prehladmvvppdto, a type string plus a properties object, but its
    ''' fields are described by Properties18.
    ''' </summary>
    Public Class Lightcrroladto
        Public Property [type] As String
        Public Property properties As Properties18
    End Class

    Public Class Properties18
        Public Property icpIcz As Icpicz
        Public Property ico As Ico
        Public Property nazov As Nazov
        Public Property pobocka As Pobocka
        Public Property class_name As Class_Name
        Public Property typ_roly As Typ_Roly
        Public Property datum_ukoncenia As Datum_Ukoncenia
        Public Property dovod_automat_ukonc As Dovod_Automat_Ukonc
        ''' <summary>
        ''' Visual Basic identifiers are case-insensitive, and the As clause here names the Text
        ''' class declared below.
        ''' </summary>
        Public Property text As Text
        Public Property forma_zamestnavatela As Forma_Zamestnavatela
        Public Property forma_zamestnavatela_txt As Forma_Zamestnavatela_Txt
        Public Property datum_zaciatku As Datum_Zaciatku
        Public Property formattedDatumZaciatku As Formatteddatumzaciatku
        Public Property datum_ukonceniaStr As Datum_Ukonceniastr
        Public Property formattedDatumUkoncenia As Formatteddatumukoncenia
    End Class

    Public Class Icpicz
        Public Property [type] As String
    End Class

    Public Class Ico
        Public Property [type] As String
    End Class

    Public Class Nazov
        Public Property [type] As String
    End Class

    Public Class Pobocka
        Public Property [type] As String
    End Class

    Public Class Class_Name
        Public Property [type] As String
    End Class

    Public Class Typ_Roly
        Public Property [type] As String
    End Class

    Public Class Datum_Ukoncenia
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Dovod_Automat_Ukonc
        Public Property [type] As String
    End Class

    Public Class Text
        Public Property [type] As String
    End Class


#End Region

End Class
End Namespace
