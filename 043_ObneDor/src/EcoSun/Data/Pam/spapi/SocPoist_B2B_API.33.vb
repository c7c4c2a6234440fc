' Declares small public classes nested inside the partial SocPoist_B2B_API class. Each holds a
' string type, and some also hold a string format; none has any behavior of its own. No code here
' reads or writes them, so values arrive only through the auto-property setters, and every member
' stays Nothing until a caller or a name-based binder assigns it. Outside code must refer to these
' classes through SocPoist_B2B_API, and because they are separate types with matching shapes, an
' instance of one cannot stand in for another.
Imports System.Security.Cryptography.X509Certificates
Imports ObneDor.EcoSun.Data.Pam.spapi

Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    ''' <summary>
    ''' Holds only type, so code that reads format from this class fails to compile instead of
    ''' getting Nothing.
    ''' </summary>
    Public Class Npvyskavz
        Public Property type As String
    End Class

    ''' <summary>
    ''' Pairs type with format. Both are plain auto-properties with no validation, so any string,
    ''' including an empty one or Nothing, is kept exactly as given.
    ''' </summary>
    Public Class Npdatumvzniku
        Public Property type As String

        ''' <summary>
        ''' Nothing here ties format to type or checks that the two agree, so each must be set on
        ''' its own.
        ''' </summary>
        Public Property format As String
    End Class

    Public Class Npdatumzaniku
        Public Property type As String

        Public Property format As String
    End Class

    ''' <summary>
    ''' Has the same shape as Npvyskavz but is a separate type, so the two cannot be assigned to
    ''' each other even though their members match.
    ''' </summary>
    Public Class Pvnvyskavz
        Public Property type As String
    End Class

    Public Class Pvndatumvzniku
        Public Property type As String

        Public Property format As String
    End Class

    Public Class Pvndatumzaniku
        Public Property type As String

        Public Property format As String
    End Class


    '-------------------------------------------------------------------------------------------------------------------
    Public Class Rodnepriezvisko1
        ''' <summary>
        ''' The lower-case member names are used as they stand. Renaming type or format in any of
        ''' these classes changes the public member name that every caller, and any mapping by
        ''' member name, depends on.
        ''' </summary>
        Public Property type As String
    End Class

    Public Class Meno5
        Public Property type As String
    End Class

    Public Class Menoun
        Public Property type As String
    End Class

    Public Class Titulpred
        Public Property type As String
    End Class

    Public Class Titulza
        Public Property type As String
    End Class

    Public Class Datumnarodenia1
        Public Property type As String

        Public Property format As String
    End Class

    Public Class Ssnfo
        Public Property type As String
    End Class

    Public Class Rodinnystav
        Public Property type As String

        Public Property format As String
    End Class

    Public Class Miestonarodenia1
        Public Property type As String
    End Class

    Public Class Identifikatorfo
        Public Property type As String
    End Class

    Public Class Priezvisko4
        Public Property type As String
    End Class

    Public Class Priezviskoun
        Public Property type As String
    End Class

    Public Class Pohlavie
        Public Property type As String

        Public Property format As String
    End Class

    Public Class Ssnstatprisl
        Public Property type As String
    End Class

    Public Class Statnaprislusnost
        Public Property type As String
    End Class

    Public Class Typdochodku
        Public Property type As String

        Public Property format As String
    End Class

    Public Class Ipneplatiod
        Public Property type As String

        Public Property format As String
    End Class

    Public Class Npneplatiod
        Public Property type As String

        Public Property format As String
    End Class

    Public Class Trvalypobytulica
        Public Property type As String
    End Class

    Public Class Trvalypobytorientacnecislo
        Public Property type As String
    End Class

    ''' <summary>
    ''' Among the address-number classes, only the supisnecislo variants carry a format. The
    ''' orientacnecislo classes and the other address parts keep type alone.
    ''' </summary>
    Public Class Trvalypobytsupisnecislo
        Public Property type As String

        Public Property format As String
    End Class

    Public Class Trvalypobytobec
        Public Property type As String
    End Class

    Public Class Trvalypobytpsc
        Public Property type As String
    End Class

    Public Class Trvalypobytstat
        Public Property type As String
    End Class

    Public Class Korespadresaulica
        Public Property type As String
    End Class

    Public Class Korespadresaorientacnecislo
        Public Property type As String
    End Class

    Public Class Korespadresasupisnecislo
        Public Property type As String

        Public Property format As String
    End Class

    Public Class Korespadresaobec
        Public Property type As String
    End Class

    Public Class Korespadresapsc
        Public Property type As String
    End Class

    Public Class Korespadresastat
        Public Property type As String
    End Class

    Public Class Korespadresatelefon
        Public Property type As String
    End Class

    Public Class Korespadresafax
        Public Property type As String
    End Class

    Public Class Korespadresaemail
        Public Property type As String
    End Class

    ''' <summary>
    ''' The Zel-prefixed classes start here and first cover identifiers and names. Like most classes
    ''' in this block, each keeps only type.
    ''' </summary>
    Public Class Zelssn
        Public Property type As String
    End Class

    Public Class Zelidentifikator
        Public Property type As String
    End Class

    Public Class Zeltypidentifikatora
        Public Property type As String
    End Class

    Public Class Zelnazov
        Public Property type As String
    End Class

    Public Class Zelidentifikatorfo
        Public Property type As String
    End Class

    Public Class Zeltypidentifikatorafo
        Public Property type As String
    End Class

    Public Class Zelpriezvisko
        Public Property type As String
    End Class

    Public Class Zelmeno
        Public Property type As String
    End Class

    Public Class Zeltitulpred
        Public Property type As String
    End Class

    Public Class Zeltitulza
        Public Property type As String
    End Class

    ''' <summary>
    ''' From here on, the Zel classes repeat the Korespadresa address and contact set one for one,
    ''' and again only the supisnecislo entry carries a format.
    ''' </summary>
    Public Class Zelulica
        Public Property type As String
    End Class

    Public Class Zelorientacnecislo
        Public Property type As String
    End Class

    Public Class Zelsupisnecislo
        Public Property type As String

        Public Property format As String
    End Class

    Public Class Zelobec
        Public Property type As String
    End Class

    Public Class Zelpsc
        Public Property type As String
    End Class

    Public Class Zelstat
        Public Property type As String
    End Class

    Public Class Zeltelefon
        Public Property type As String
    End Class

    Public Class Zelfax
        Public Property type As String
    End Class

    ''' <summary>
    ''' This is the last of the single-property classes. None of these classes declares a
    ''' constructor, so each gets only the implicit parameterless one and is created empty, then
    ''' filled through its setters.
    ''' </summary>
    Public Class Zelemail
        Public Property type As String
    End Class

    Partial Public Class Uuid2

    End Class

End Class

End Namespace
