' Class-level attribute holding a singular and a plural table name, each kept both as given and in
' a normalized form. Normalization turns spaces into underscores and then removes hyphens, colons,
' plus signs and commas. The result is passed through MLString.ml_string1.
Imports ObneDor.Fw.Base

<AttributeUsage(AttributeTargets.Class)>
Public Class NazovTabulkyAttribute
    Inherits Attribute


    Public Jednotne As String
    Public Mnozne As String
    Public JednotneOriginal As String
    Public MnozneOriginal As String

    ''' <summary>
    ''' With one name given, the plural is the same text.
    ''' </summary>
    Public Sub New(NazovJednotne As String, Optional NazovMnozne As String = Nothing)
        If NazovMnozne Is Nothing Then NazovMnozne = NazovJednotne
        ' Spaces are replaced before the other characters are stripped, so "Stav, Nový" becomes
        ' "Stav,_Nový" and then "Stav_Nový".
        Dim tJednotne As String = NazovJednotne.Replace(" ", "_")
        Dim tMnozne As String = NazovMnozne.Replace(" ", "_")

        tJednotne = tJednotne.Replace("-", String.Empty).Replace(":", String.Empty).Replace("+", String.Empty).Replace(",", String.Empty)
        tMnozne = tMnozne.Replace("-", String.Empty).Replace(":", String.Empty).Replace("+", String.Empty).Replace(",", String.Empty)

        Jednotne = MLString.ml_string1(tJednotne)
        Mnozne = MLString.ml_string1(tMnozne)

        ' The Original fields keep the unmodified text, with the plural already defaulted to the
        ' singular.
        JednotneOriginal = NazovJednotne
        MnozneOriginal = NazovMnozne
    End Sub
End Class
