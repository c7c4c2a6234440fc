' Defines, inside the partial class SocPoist_B2B_API, a flat set of descriptor classes that each
' hold a type string, and in some cases a format string too. None of them has logic, constructors
' or validation, so every property stays Nothing until the code that creates the object assigns
' it. The classes do not reference one another. Many have identical shapes but are still separate
' types, so an instance of one cannot be used where another class is expected.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    ''' <summary>
    ''' Holds only a type string. Every single-property class in this file follows this same shape.
    ''' </summary>
    Public Class Npvyskavz
        ''' <summary>
        ''' Type is a reserved word in Visual Basic, so the brackets are required to use it as a
        ''' property name. Callers still reach the property as .type without brackets, and
        ''' reflection reports the name as type.
        ''' </summary>
        Public Property [type] As String
    End Class
    ''' <summary>
    ''' Adds a format string beside type. Every class here that declares format uses this same
    ''' two-property shape, and nothing requires format to be set when type is set.
    ''' </summary>
    Public Class Npdatumvzniku
        Public Property [type] As String
        ''' <summary>
        ''' The lowercase spelling is the declared name. Visual Basic is case-insensitive, so code
        ''' may write Format, but reflection and any lookup by name see format exactly as declared.
        ''' </summary>
        Public Property format As String
    End Class
    Public Class Npdatumzaniku
        Public Property [type] As String
        Public Property format As String
    End Class
    Public Class Pvnvyskavz
        Public Property [type] As String
    End Class
    Public Class Pvndatumvzniku
        Public Property [type] As String
        Public Property format As String
    End Class
    Public Class Pvndatumzaniku
        Public Property [type] As String
        Public Property format As String
    End Class
    Public Class Rodnepriezvisko1
        Public Property [type] As String
    End Class
    Public Class Meno5
        Public Property [type] As String
    End Class
    Public Class Menoun
        Public Property [type] As String
    End Class
    Public Class Titulpred
        Public Property [type] As String
    End Class
    Public Class Titulza
        Public Property [type] As String
    End Class
    Public Class Datumnarodenia1
        Public Property [type] As String
        Public Property format As String
    End Class
    Public Class Ssnfo
        Public Property [type] As String
    End Class
    Public Class Rodinnystav
        Public Property [type] As String
        Public Property format As String
    End Class
    Public Class Miestonarodenia1
        Public Property [type] As String
    End Class
    Public Class Identifikatorfo
        Public Property [type] As String
    End Class
    Public Class Priezvisko4
        Public Property [type] As String
    End Class
    Public Class Priezviskoun
        Public Property [type] As String
    End Class
    Public Class Pohlavie
        Public Property [type] As String
        Public Property format As String
    End Class
    Public Class Ssnstatprisl
        Public Property [type] As String
    End Class
    Public Class Statnaprislusnost
        Public Property [type] As String
    End Class
    Public Class Typdochodku
        Public Property [type] As String
        Public Property format As String
    End Class
    Public Class Ipneplatiod
        Public Property [type] As String
        Public Property format As String
    End Class
    Public Class Npneplatiod
        Public Property [type] As String
        Public Property format As String
    End Class
    ''' <summary>
    ''' The Trvalypobyt classes begin a group that is repeated by the Korespadresa classes and again
    ''' by the Zel classes. Matching members across these groups are still distinct types, even
    ''' where their properties are identical.
    ''' </summary>
    Public Class Trvalypobytulica
        Public Property [type] As String
    End Class
    Public Class Trvalypobytorientacnecislo
        Public Property [type] As String
    End Class
    Public Class Trvalypobytsupisnecislo
        Public Property [type] As String
        Public Property format As String
    End Class
    Public Class Trvalypobytobec
        Public Property [type] As String
    End Class
    Public Class Trvalypobytpsc
        Public Property [type] As String
    End Class
    Public Class Trvalypobytstat
        Public Property [type] As String
    End Class
    Public Class Korespadresaulica
        Public Property [type] As String
    End Class
    Public Class Korespadresaorientacnecislo
        Public Property [type] As String
    End Class
    ''' <summary>
    ''' This is the only class in the Korespadresa group with a format property, in the same way
    ''' that Trvalypobytsupisnecislo and Zelsupisnecislo are the only ones in their groups.
    ''' </summary>
    Public Class Korespadresasupisnecislo
        Public Property [type] As String
        Public Property format As String
    End Class
    Public Class Korespadresaobec
        Public Property [type] As String
    End Class
    Public Class Korespadresapsc
        Public Property [type] As String
    End Class
    Public Class Korespadresastat
        Public Property [type] As String
    End Class
    Public Class Korespadresatelefon
        Public Property [type] As String
    End Class
    Public Class Korespadresafax
        Public Property [type] As String
    End Class
    Public Class Korespadresaemail
        Public Property [type] As String
    End Class
    ''' <summary>
    ''' The Zel classes from here on hold only type, except Zelsupisnecislo, which also declares
    ''' format.
    ''' </summary>
    Public Class Zelssn
        Public Property [type] As String
    End Class
    Public Class Zelidentifikator
        Public Property [type] As String
    End Class
    Public Class Zeltypidentifikatora
        Public Property [type] As String
    End Class
    Public Class Zelnazov
        Public Property [type] As String
    End Class
    Public Class Zelidentifikatorfo
        Public Property [type] As String
    End Class
    Public Class Zeltypidentifikatorafo
        Public Property [type] As String
    End Class
    Public Class Zelpriezvisko
        Public Property [type] As String
    End Class
    Public Class Zelmeno
        Public Property [type] As String
    End Class
    Public Class Zeltitulpred
        Public Property [type] As String
    End Class
    Public Class Zeltitulza
        Public Property [type] As String
    End Class
    Public Class Zelulica
        Public Property [type] As String
    End Class
    Public Class Zelorientacnecislo
        Public Property [type] As String
    End Class
    Public Class Zelsupisnecislo
        Public Property [type] As String
        Public Property format As String
    End Class
    Public Class Zelobec
        Public Property [type] As String
    End Class
    Public Class Zelpsc
        Public Property [type] As String
    End Class
    Public Class Zelstat
        Public Property [type] As String
    End Class
    Public Class Zeltelefon
        Public Property [type] As String
    End Class
    Public Class Zelfax
        Public Property [type] As String
    End Class
    Public Class Zelemail
        Public Property [type] As String
    End Class
    Partial Public Class Uuid2

    End Class

End Class
End Namespace
