' Nested classes that hold, as plain auto-properties with no logic, a description of record shapes
' whose keys (type, format, items, uniqueItems, ref) match JSON Schema keywords. Leaf descriptors
' carry only a type string. Reference descriptors carry a ref string. Collection descriptors pair
' a type with an items descriptor. Properties31 and Properties32 group one descriptor per field.
' Pobockadto and Riadokprilohyvppdbdto pair a type string with such a field group, so walking from
' a DTO down to a field means reading properties and then the named descriptor.
Namespace EcoSun.Data.Pam
    Partial Public Class SocPoist_B2B_API
#Region "Properties31"
        Partial Public Class Properties31
            ''' <summary>
            ''' Each property is named after one field and holds that field's descriptor; the
            ''' property name, not the class name, identifies the field.
            ''' </summary>
            Public Property supCislo As Supcislo

            Public Property ucetVub As Ucetvub

            Public Property ucetSp As Ucetsp

            Public Property idVoj As Idvoj

            Public Property xmlAdresar As Xmladresar

            ''' <summary>
            ''' The field is ulica but its class is Ulica1, so match descriptors to fields by
            ''' property name rather than by class name.
            ''' </summary>
            Public Property ulica As Ulica1

            ''' <summary>
            ''' Unlike its typed neighbours, this descriptor points to another definition through
            ''' its ref text instead of stating a type.
            ''' </summary>
            Public Property nadradenaOrgZlozka As Nadradenaorgzlozka

            ''' <summary>
            ''' Set-valued field: its descriptor combines a type, a uniqueness flag and an element
            ''' descriptor.
            ''' </summary>
            Public Property orgZlozkaSet As Orgzlozkaset

            Public Property key As Key
        End Class
#End Region

#Region "Id2"
        ''' <summary>
        ''' Id2 is the only leaf class here that adds format to type, so a format value is kept only
        ''' for descriptors of this class.
        ''' </summary>
        Public Class Id2
            Public Property type As String

            Public Property format As String
        End Class
#End Region

#Region "Kod2"
        ''' <summary>
        ''' Kod2, Kod3 and the following single-property classes are interchangeable in shape; each
        ''' stores only its field's type string.
        ''' </summary>
        Public Class Kod2
            Public Property type As String
        End Class
#End Region

#Region "Kod3"
        Public Class Kod3
            Public Property type As String
        End Class
#End Region

#Region "Nazov1"
        Public Class Nazov1
            Public Property type As String
        End Class
#End Region

#Region "Nazovun"
        Public Class Nazovun
            Public Property type As String
        End Class
#End Region

#Region "Obec"
        Public Class Obec
            Public Property type As String
        End Class
#End Region

#Region "Orcislo"
        Public Class Orcislo
            Public Property type As String
        End Class
#End Region

#Region "Psc1"
        Public Class Psc1
            Public Property type As String
        End Class
#End Region

#Region "Supcislo"
        Public Class Supcislo
            Public Property type As String
        End Class
#End Region

#Region "Ucetvub"
        Public Class Ucetvub
            Public Property type As String
        End Class
#End Region

#Region "Ucetsp"
        Public Class Ucetsp
            Public Property type As String
        End Class
#End Region

#Region "Idvoj"
        Public Class Idvoj
            Public Property type As String
        End Class
#End Region

#Region "Xmladresar"
        Public Class Xmladresar
            Public Property type As String
        End Class
#End Region

#Region "Ulica1"
        Public Class Ulica1
            Public Property type As String
        End Class
#End Region

#Region "Nadradenaorgzlozka"
        Public Class Nadradenaorgzlozka
            ''' <summary>
            ''' The ref string is stored as given; nothing in these classes looks up or resolves the
            ''' definition it names.
            ''' </summary>
            Public Property ref As String
        End Class
#End Region

#Region "Orgzlozkaset"
        Public Class Orgzlozkaset
            ''' <summary>
            ''' True when the set's elements are meant to be distinct; the default False applies if
            ''' no value is supplied.
            ''' </summary>
            Public Property uniqueItems As Boolean

            Public Property type As String

            ''' <summary>
            ''' The element descriptor is a reference, so each element's shape is given by the ref
            ''' in Items13 rather than by a type.
            ''' </summary>
            Public Property items As Items13
        End Class
#End Region

#Region "Items13"
        Public Class Items13
            Public Property ref As String
        End Class
#End Region

#Region "Key"
        Public Class Key
            Public Property type As String
        End Class
#End Region

#Region "Pobockadto"
        Public Class Pobockadto
            Public Property type As String

            Public Property properties As Properties32
        End Class
#End Region

#Region "Properties32"
        Public Class Properties32
            ''' <summary>
            ''' Field descriptors of the branch record follow the same one-property-per-field
            ''' pattern as Properties31.
            ''' </summary>
            Public Property kodPobocky As Kodpobocky

            ''' <summary>
            ''' pjcPobocka refers to another definition by ref, like nadradenaOrgZlozka above.
            ''' </summary>
            Public Property pjcPobocka As Pjcpobocka

            ''' <summary>
            ''' Sits among the branch fields without the pobocka prefix and holds a collection
            ''' descriptor whose elements (Items14) carry only a type string.
            ''' </summary>
            Public Property enumerations As Enumerations

            Public Property pobockaPscObec As Pobockapscobec

            Public Property pobockaKod3 As Pobockakod3

            Public Property pobockaOrCislo As Pobockaorcislo

            Public Property pobockaUlica As Pobockaulica

            Public Property pobockaKod2 As Pobockakod2

            Public Property pobockaNazov As Pobockanazov

            Public Property pobockaObec As Pobockaobec

            Public Property pobockaSupCislo As Pobockasupcislo
        End Class
#End Region

#Region "Kodpobocky"
        Public Class Kodpobocky
            Public Property type As String
        End Class
#End Region

#Region "Pjcpobocka"
        Public Class Pjcpobocka
            Public Property ref As String
        End Class
#End Region

#Region "Enumerations"
        Public Class Enumerations
            Public Property type As String

            Public Property items As Items14
        End Class
#End Region

#Region "Items14"
        Public Class Items14
            Public Property type As String
        End Class
#End Region

#Region "Pobockapscobec"
        Public Class Pobockapscobec
            Public Property type As String
        End Class
#End Region

#Region "Pobockakod3"
        Public Class Pobockakod3
            Public Property type As String
        End Class
#End Region

#Region "Pobockaorcislo"
        Public Class Pobockaorcislo
            Public Property type As String
        End Class
#End Region

#Region "Pobockaulica"
        Public Class Pobockaulica
            Public Property type As String
        End Class
#End Region

#Region "Pobockakod2"
        Public Class Pobockakod2
            Public Property type As String
        End Class
#End Region

#Region "Pobockanazov"
        Public Class Pobockanazov
            Public Property type As String
        End Class
#End Region

#Region "Pobockaobec"
        Public Class Pobockaobec
            Public Property type As String
        End Class
#End Region

#Region "Pobockasupcislo"
        Public Class Pobockasupcislo
            Public Property type As String
        End Class
#End Region

#Region "Riadokprilohyvppdbdto"
        ''' <summary>
        ''' Same type-plus-properties pairing as Pobockadto, with its field group in Properties33.
        ''' </summary>
        Public Class Riadokprilohyvppdbdto
            Public Property type As String

            Public Property properties As Properties33
        End Class
#End Region

    End Class
End Namespace
