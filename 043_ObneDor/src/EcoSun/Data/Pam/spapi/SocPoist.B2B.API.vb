' Declares, as nested classes of SocPoist_B2B_API, small data holders that each describe one value
' with strings: a type, often a format, or a ref. Errorsblobasbyte, Warningsblobasbyte and
' Kontrolanesuladblobasbyte link through an items property to an Items class, which links to a
' second Items class that ends in a type and format, giving a fixed three-level chain. None of the
' classes holds logic or shares state. Every property is an auto-implemented value that stays
' Nothing, or False for the one Boolean, until something assigns it.
Imports devexpress.Xpo
Imports Devexpress.Data.Filtering
Imports DevExpress.Utils.Serialization.Helpers
Imports System.Xml.Serialization
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Pam.spapi.SocPoist_B2B_API
Imports System.Security.Policy
Imports ObneDor.EcoSun.Data.Pam.spapi


Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

        Partial Public Class Nazovzel
            ''' <summary>
            ''' Nazovzel is declared Partial, so other declarations of the same nested class may add
            ''' members to it. In this block it carries only type.
            ''' </summary>
            Public Property type As String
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

    Public Class Supisnecislozel
        Public Property type As String
        ''' <summary>
        ''' Supisnecislozel pairs type with format. So do Datumodoslania, Datumprenosu, Prenos,
        ''' Datumspracovania, Hromadnavazbaid and the innermost Items classes. The other leaf nodes
        ''' carry type alone.
        ''' </summary>
        Public Property format As String
    End Class

    Public Class Obeczel
        Public Property type As String
    End Class

    Public Class Psczel
        Public Property type As String
    End Class


    Public Class Pobocka5
        ''' <summary>
        ''' The brackets make ref an escaped identifier, but the property is still named ref. It
        ''' holds a reference string instead of a type, the same shape used by Errorsblob,
        ''' Warningsblob, Kontrolanesuladblob and Items38.
        ''' </summary>
        Public Property [ref] As String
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
        Public Property [ref] As String
    End Class

    Public Class Warningsblob
        Public Property [ref] As String
    End Class


    Public Class Errorsblobasbyte
        Public Property type As String
        ''' <summary>
        ''' items points to Items32, whose own items points to Items33, so reading the leaf format
        ''' takes x.items.items.format. That expression throws NullReferenceException if either
        ''' items level was never assigned.
        ''' </summary>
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


    Public Class Warningsblobasbyte
        Public Property type As String
        ''' <summary>
        ''' Mirrors Errorsblobasbyte level for level through Items34 and Items35. The classes are
        ''' distinct types, so changing one chain leaves the other untouched.
        ''' </summary>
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
        Public Property [ref] As String
    End Class
    Public Class Kontrolanesuladblobasbyte
        Public Property type As String
        ''' <summary>
        ''' The same three-level shape again, through Items36 to Items37, where type and format end
        ''' the chain.
        ''' </summary>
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

    Public Class Uploaddataset
        ''' <summary>
        ''' uniqueItems is the only Boolean among these classes and defaults to False when not
        ''' assigned.
        ''' </summary>
        Public Property uniqueItems As Boolean
        Public Property type As String
        ''' <summary>
        ''' Items38 holds only a ref, so this node points to another node by reference instead of
        ''' nesting a typed leaf as the other items chains do.
        ''' </summary>
        Public Property items As Items38
    End Class

    Public Class Items38
        Public Property [ref] As String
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

    Public Class Evidlistdochodpoisteniadberrorsblobdto
        Public Property type As String
        ''' <summary>
        ''' Properties54 is Partial and declares no members in this block. An instance here
        ''' therefore carries only the object reference, which stays Nothing until assigned.
        ''' </summary>
        Public Property properties As Properties54
    End Class

    Partial Public Class Properties54
    End Class


End Class
End Namespace
