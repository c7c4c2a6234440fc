' Enum helpers: test whether a document type is an invoice payment or its reversal, read an enum
' value's Description text, and map that text back to a payment method.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports ObneDor.FiscalModul.FiskalPRO.Data

Namespace Extensions
Public Module EnumExtensions
    <Extension()>
    Public Function JeToFaktura(typDokladu As TypDokladu) As Boolean
        Return typDokladu = TypDokladu.UhradaFaktury Or typDokladu = TypDokladu.StornoUhradyFaktury
    End Function


    <Extension()>
    Public Function DajSposobPlatby(aSposobPlatby As String) As SposobPlatby

        ' Only these five methods are searched, using an exact, case-sensitive comparison with
        ' DajNazov. An unknown or Nothing text falls back to Hotovost.
        Dim v = New SposobPlatby() {SposobPlatby.Hotovost,
                                    SposobPlatby.Karta,
                                    SposobPlatby.GastroListok,
                                    SposobPlatby.Poukazka,
                                    SposobPlatby.Kupon}.Select(
            Function(e)
                Return New With {.Nazov = DajNazov(e), .EnumData = e}
            End Function).FirstOrDefault(Function(d) d.Nazov = aSposobPlatby)

        Return If(v Is Nothing, SposobPlatby.Hotovost, v.EnumData)
    End Function

    <Extension()>
    Public Function DajNazov(hodnota As [Enum]) As String
        ' ziskane hodnota prevedieme na nazov
        Dim nazov = hodnota.ToString()

        ' necháme načítať hodnotu cez type.GetMember(), a potom si z nej vytiahneme atribút Description použitím reflection.

        Dim fi = hodnota.GetType().GetMember(nazov).First()
        ' Without a Description attribute, the plain member name is returned instead.
        Dim attribute = fi.GetCustomAttribute(Of DescriptionAttribute)()
        Return If(attribute?.Description, nazov)
    End Function
End Module
End Namespace
