' Property-only data holders scoped under one outer class. Odpoved pairs a ResponseData with an
' Info. ResponseData holds one PobytNaPn object and arrays of KontrolaLiecebnehoRezimu and
' UdajeHistory records. The nested Info and ResponseData are distinct types from the same-named
' ones in IdentifikatorOznamenia, so a value of one cannot be assigned to the other.
Imports ObneDor.EcoSun.Data
Namespace Global.SPePN
Public Class IdentifikatorPN

    Public Class PobytNaPn

        Public Property krajina As String
        Public Property mesto As String
        Public Property ulica As String
        Public Property popisneCislo As String
        Public Property orientacneCislo As String
        Public Property psc As String
        Public Property telefon As String
        Public Property poschodie As String
        Public Property cisloBytu As String
        Public Property poznamka As String

    End Class
    Public Class KontrolaLiecebnehoRezimu

        Public Property datumPorusenia As String
        Public Property porusenie As Boolean

    End Class
    Public Class UdajeHistory

        Public Property udajNazov As String
        ''' <summary>
        ''' Each change record pairs a DateTime with the previous and new values as plain strings,
        ''' so the caller must do any typed comparison of those values.
        ''' </summary>
        Public Property datumZmeny As DateTime
        Public Property povodnaHodnota As String
        Public Property novaHodnota As String

    End Class
    Public Class ResponseData

        Public Property identifikatorPn As String
        Public Property meno As String
        Public Property priezvisko As String
        Public Property rodneCislo As String
        Public Property icpv As String
        Public Property typRoly As String
        Public Property dovodPn As String
        Public Property pozitieAlkoholu As Boolean
        Public Property neschopnyPraceOd As String
        Public Property predpokladaneTrvanieDo As String
        Public Property schopnyPraceOd As String
        Public Property datumStorna As String
        Public Property pokracujucaEpn As Boolean
        Public Property stav As String
        Public Property pobytNaPn As PobytNaPn
        ''' <summary>
        ''' Both array properties start as Nothing, not as empty arrays, so code that iterates them
        ''' should check for Nothing first, and pobytNaPn is likewise Nothing until it is set.
        ''' </summary>
        Public Property kontrolaLiecebnehoRezimu As KontrolaLiecebnehoRezimu()
        Public Property udajeHistory As UdajeHistory()
    End Class
    Public Class Info

        Public Property statusKod As Integer
        Public Property trvanieMs As Integer
        Public Property errorKod As String
        Public Property errorSprava As String

    End Class
    Public Class Odpoved

        Public Property responseData As ResponseData
        Public Property info As Info

    End Class

End Class
End Namespace
