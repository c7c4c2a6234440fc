Imports System.Text.RegularExpressions

''' <summary>
''' Format provider that shows an enum value (or a text) as display text. The value's description
''' (Description attribute, else its name) is turned into a resource key, the way resource keys are
''' written (characters other than letters, digits and "_" become "_", a leading digit gets "_"),
''' and handed to FormatExtracted, which a subclass overrides to look the key up in its resources.
''' </summary>
Public Class EnumConverterBase
    Implements IFormatProvider, ICustomFormatter

    Public Function GetFormat(formatType As Type) As Object Implements IFormatProvider.GetFormat
        If formatType Is GetType(ICustomFormatter) Then Return Me
        Return Nothing
    End Function

    Public Function Format(formatText As String, arg As Object) As String
        Return Format(formatText, arg, Me)
    End Function

    Public Function Format(formatText As String, arg As Object, formatProvider As IFormatProvider) As String Implements ICustomFormatter.Format
        If arg Is Nothing Then Return String.Empty
        Dim text As String
        If TypeOf arg Is [Enum] Then
            text = Retazce.GetEnumDescription(DirectCast(arg, [Enum]))
        Else
            text = arg.ToString
        End If
        If String.IsNullOrEmpty(text) Then Return text
        Dim kluc As String = Regex.Replace(text, "[^\p{L}\p{Nd}_]", "_")
        If Char.IsDigit(kluc(0)) Then kluc = "_" & kluc
        Dim vysledok As String = kluc
        FormatExtracted(kluc, vysledok)
        ' A key with no entry of its own comes back unchanged: the plain text is shown then.
        If vysledok Is Nothing OrElse vysledok = kluc Then Return text
        Return vysledok
    End Function

    Public Overridable Sub FormatExtracted(value As String, ByRef lReturnString As String)
        lReturnString = value
    End Sub
End Class
