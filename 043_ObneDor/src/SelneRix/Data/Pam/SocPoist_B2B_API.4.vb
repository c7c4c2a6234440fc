' Declares plain data-holder classes nested in SocPoist_B2B_API, each carrying only string members
' named like schema keywords (type, format, ref), plus a few nested links through items or
' properties. No class holds logic, validation or shared state, so values live only in each
' instance and no call order is required. Some classes link in chains: a blob-as-byte class points
' through items to an intermediate class, which points through items to a leaf with type and
' format. That gives a two-level item description. Classes with ref instead of type hold a
' reference string rather than an embedded description.
Imports ObneDor.SelneRix.Data.B2B
Imports ObneDor.SelneRix.Base.ObjModel
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Metadata
Imports ObneDor.SelneRix.Data.Pam

Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API


    Partial Public Class Nazovzel
        ''' <summary>
        ''' Backing field for type. Because Nazovzel is Partial, code in any part of the class can
        ''' read or set _type directly, bypassing the property.
        ''' </summary>
        Private _type As String

        ''' <summary>
        ''' Plain pass-through to _type with no checks, so Nothing or an empty string is stored and
        ''' returned exactly as given.
        ''' </summary>
        Public Property type As String
            Get
                Return _type
            End Get
            Set(value As String)
                _type = value
            End Set
        End Property
    End Class

    Public Class Identifikaciatyp
        Public Property type As String
    End Class

    Public Class Identifikacia
        Public Property type As String
    End Class

    Public Class Ulicazel
        Public Property type As String
    End Class

    Public Class Orientacnecislozel
        Public Property type As String
    End Class

    ''' <summary>
    ''' Alongside type, this class adds a format string, as do Datumodoslania, Datumprenosu, Prenos,
    ''' Datumspracovania and Hromadnavazbaid. The two values are independent and neither is checked
    ''' against the other.
    ''' </summary>
    Public Class Supisnecislozel
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Obeczel
        Public Property type As String
    End Class

    Public Class Psczel
        Public Property type As String
    End Class

    ''' <summary>
    ''' Carries only ref, a reference string in place of an inline type. Errorsblob, Warningsblob,
    ''' Kontrolanesuladblob and Items38 share this shape.
    ''' </summary>
    Public Class Pobocka5
        Public Property ref As String
    End Class

    Public Class Formularvyplnil2
        Public Property type As String
    End Class

    Public Class Datumodoslania
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Menokontaktosoba
        Public Property type As String
    End Class

    Public Class Priezviskokontaktosoba
        Public Property type As String
    End Class

    Public Class Email
        Public Property type As String
    End Class

    Public Class Telefon3
        Public Property type As String
    End Class

    Public Class Datumprenosu
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Prenos
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Eoksp
        Public Property type As String
    End Class

    Public Class Errorsblob
        Public Property ref As String
    End Class

    Public Class Warningsblob
        Public Property ref As String
    End Class

    ''' <summary>
    ''' Starts a three-class chain: items here is an Items32, whose items is an Items33 ending in
    ''' type and format. Each link stays Nothing until assigned, so a reader must test every level
    ''' before descending.
    ''' </summary>
    Public Class Errorsblobasbyte
        Public Property type As String
        Public Property items As Items32
    End Class

    Public Class Items32
        Public Property type As String
        Public Property items As Items33
    End Class

    Public Class Items33
        Public Property type As String
        Public Property format As String
    End Class

    ''' <summary>
    ''' Same chain shape as Errorsblobasbyte, but through Items34 and Items35. The chains share no
    ''' classes, so changing one leaves the other untouched.
    ''' </summary>
    Public Class Warningsblobasbyte
        Public Property type As String
        Public Property items As Items34
    End Class

    Public Class Items34
        Public Property type As String
        Public Property items As Items35
    End Class

    Public Class Items35
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Ssn3
        Public Property type As String
    End Class

    Public Class Owner2
        Public Property type As String
    End Class

    Public Class Kontrolanesuladblob
        Public Property ref As String
    End Class

    ''' <summary>
    ''' A third chain of the same shape, running through Items36 and Items37, again with no classes
    ''' shared with the other two.
    ''' </summary>
    Public Class Kontrolanesuladblobasbyte
        Public Property type As String
        Public Property items As Items36
    End Class

    Public Class Items36
        Public Property type As String
        Public Property items As Items37
    End Class

    Public Class Items37
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Staveeldppopis
        Public Property type As String
    End Class

    Public Class Staveeldperr
        Public Property type As String
    End Class

    Public Class Datumzanikupptrva
        Public Property type As String
    End Class

    Public Class Ukoncpopiszel
        Public Property type As String
    End Class

    ''' <summary>
    ''' uniqueItems is a Boolean, so it defaults to False, unlike the string members, which default
    ''' to Nothing. items holds an Items38, which carries only a ref.
    ''' </summary>
    Public Class Uploaddataset
        Public Property uniqueItems As Boolean

        Public Property type As String

        Public Property items As Items38
    End Class

    Public Class Items38
        Public Property ref As String
    End Class

    Public Class Datumspracovania
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Hromadnavazbaid
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Refcislodokumentuezuriadneho
        Public Property type As String
    End Class

    Public Class Zelstat1
        Public Property type As String
    End Class

    Public Class Stavakceptovaniaview1
        Public Property type As String
    End Class

    Public Class Stavspracovaniaview1
        Public Property type As String
    End Class

    Public Class Typidentifikatoraview2
        Public Property type As String
    End Class

    Public Class Formatteddatumprijatia
        Public Property type As String
    End Class

    Public Class Formatteddatumspracovania
        Public Property type As String
    End Class

    Public Class Formatteddatumvzniku
        Public Property type As String
    End Class

    Public Class Formatteddatumzaniku
        Public Property type As String
    End Class

    Public Class Formatteddatumodoslania
        Public Property type As String
    End Class

    Public Class Kodpobocky5
        Public Property type As String
    End Class

    Public Class Opravny
        Public Property type As String
    End Class

    ''' <summary>
    ''' Links to Properties50 through properties. Properties50 is Partial and has no members in this
    ''' declaration.
    ''' </summary>
    Public Class Evidlistdochodpoisteniadberrorsblobdto
        Public Property type As String
        Public Property properties As Properties50
    End Class

    Partial Public Class Properties50
    End Class

End Class
End Namespace
