' Nested classes that mirror a JSON-Schema-like description of API data types, with each object
' holding only public string metadata and references and no behaviour. Leaf classes record one
' field's schema type and, for some, its format. The generic response wrappers follow one shape:
' required and type strings, plus a properties object that pairs responseData, an array type whose
' items point elsewhere by ref, with an info ref. Item objects such as
' Registersearchperiodinfoobjectdto and Prehladrlfodto carry a type and a properties class with
' one member per described field.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API
    ''' <remarks>87.	formaZamestnavatela</remarks>
    Public Class Forma_Zamestnavatela
        ''' <summary>
        ''' Only the schema type string is kept for this field, with no format, unlike
        ''' Datum_Zaciatku below.
        ''' </summary>
        Public Property type As String
    End Class

    Public Class Forma_Zamestnavatela_Txt
        Public Property type As String
    End Class

    ''' <remarks>100.	datumZaciatku</remarks>
    Public Class Datum_Zaciatku
        Public Property type As String
        ''' <summary>
        ''' format refines type, so consumers need both strings together to interpret the field's
        ''' value.
        ''' </summary>
        Public Property format As String
    End Class

    Public Class Formatteddatumzaciatku
        Public Property type As String
    End Class

    ''' <remarks>101.	datumUkoncenia</remarks>
    Public Class Datum_Ukonceniastr
        Public Property type As String
    End Class

    Public Class Formatteddatumukoncenia
        Public Property type As String
    End Class

    ''' <remarks>88.	b2bgenericresponselistregistersearchperiodinfoobjectdto</remarks>
    Public Class B2bgenericresponselistregistersearchperiodinfoobjectdto
        ''' <summary>
        ''' required is held as one String rather than a collection, so any list of required names
        ''' must arrive as a single value.
        ''' </summary>
        Public Property required As String
        Public Property type As String
        ''' <summary>
        ''' Properties19 gives the wrapper its two members: the payload list under responseData and
        ''' the info block.
        ''' </summary>
        Public Property properties As Properties19
    End Class

    Public Class Properties19
        Public Property responseData As Responsedata3
        Public Property info As Info19
    End Class

    Public Class Responsedata3
        Public Property type As String
        ''' <summary>
        ''' items is a single object rather than a list, so the array's element type is given by
        ''' reference, not described inline.
        ''' </summary>
        Public Property items As Items8
    End Class

    Public Class Items8
        ''' <summary>
        ''' ref is kept as an opaque string; nothing in these classes resolves it to another class.
        ''' </summary>
        Public Property ref As String
    End Class

    Public Class Info19
        Public Property ref As String
    End Class

    ''' <remarks>89.	registersearchperiodinfoobjectdto</remarks>
    Public Class Registersearchperiodinfoobjectdto
        Public Property type As String
        Public Property properties As Properties20
    End Class

    Public Class Properties20
        ''' <summary>
        ''' Each described field gets its own class even where shapes match, as with Numberpp,
        ''' Numbernp and Numberd, which all hold type and format.
        ''' </summary>
        Public Property period As Period
        Public Property numberPP As Numberpp
        Public Property numberNP As Numbernp
        Public Property numberD As Numberd
    End Class

    ''' <remarks>102.	period</remarks>
    Public Class Period
        Public Property type As String
    End Class

    ''' <remarks>103.	numberPP</remarks>
    Public Class Numberpp
        Public Property type As String
        Public Property format As String
    End Class

    ''' <remarks>104.	numberNP</remarks>
    Public Class Numbernp
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Numberd
        Public Property type As String
        Public Property format As String
    End Class

    ''' <remarks>90.	b2bgenericresponselistprehladrlfodto</remarks>
    Public Class B2bgenericresponselistprehladrlfodto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties21
    End Class

    Public Class Properties21
        Public Property responseData As Responsedata4
        Public Property info As Info20
    End Class

    Public Class Responsedata4
        Public Property type As String
        Public Property items As Items9
    End Class

    Public Class Items9
        Public Property ref As String
    End Class

    Public Class Info20
        Public Property ref As String
    End Class

    ''' <remarks>91.	prehladrlfodto</remarks>
    Public Class Prehladrlfodto
        Public Property type As String
        Public Property properties As Properties22
    End Class

    Public Class Properties22
        ''' <summary>
        ''' Member names keep the underscores and lower case of the fields they describe, unlike the
        ''' Pascal-cased class names that type them.
        ''' </summary>
        Public Property cislo_dokumentu_ezu As Cislo_Dokumentu_Ezu1
        Public Property cas_prijatia_ezu As Cas_Prijatia_Ezu
        Public Property stav_akceptovania As Stav_Akceptovania1
        Public Property stav_spracovania As Stav_Spracovania1
        Public Property user_prijatia_ezu As User_Prijatia_Ezu
        Public Property owner As Owner
    End Class

    ''' <remarks>123.	cislo_dokumentu_ezu</remarks>
    Public Class Cislo_Dokumentu_Ezu1
        Public Property type As String
    End Class

    ''' <remarks>124.	cas_prijatia_ezu</remarks>
    Public Class Cas_Prijatia_Ezu
        Public Property type As String
        Public Property format As String
    End Class

    ''' <remarks>125.	stav_akceptovania</remarks>
    Public Class Stav_Akceptovania1
        Public Property type As String
        ''' <summary>
        ''' stav_akceptovania and stav_spracovania both carry a format, unlike the other string-only
        ''' fields in Properties22.
        ''' </summary>
        Public Property format As String
    End Class

    ''' <remarks>126.	stav_spracovania</remarks>
    Public Class Stav_Spracovania1
        Public Property type As String
        Public Property format As String
    End Class

    ''' <remarks>127.	user_prijatia_ezu</remarks>
    Public Class User_Prijatia_Ezu
        Public Property type As String
    End Class

    ''' <remarks>128.	owner</remarks>
    Public Class Owner
        Public Property type As String
    End Class

    ''' <remarks>101. ICPVItemDTOListGenericResponse</remarks>
    Public Class B2bgenericresponselisticpvitemdto
        ''' <summary>
        ''' Same three-member wrapper shape as the register search and RLFO response classes; only
        ''' the properties class and its refs differ.
        ''' </summary>
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties23
    End Class

    Public Class Properties23
        Public Property responseData As Responsedata5
        Public Property info As Info21
    End Class

    Public Class Responsedata5
        Public Property type As String
        Public Property items As Items10
    End Class

    Public Class Items10
        Public Property ref As String
    End Class

    Public Class Info21
        Public Property ref As String
    End Class

    ''' <remarks>102. ICPVItemDTO</remarks>
    Public Class Icpvitemdto
        ''' <summary>
        ''' As with the other item objects, type and properties together describe one element that
        ''' the list response refers to.
        ''' </summary>
        Public Property type As String
        Public Property properties As Properties24
    End Class

End Class
End Namespace
