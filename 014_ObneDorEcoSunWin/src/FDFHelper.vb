Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Written from its caller (PrikazHB: the bank's blank FDF form of a payment order is filled once per page with the
''' field values the generator gathered, and saved under the page's own name next to the PDF form).
''' </summary>
Public Class FDFHelper

    Private Shared ReadOnly PolePattern As New Regex("/T\s*\((?<meno>(?:\\.|[^\\)])*)\)(?<medzi>\s*)/V\s*(?:\((?:\\.|[^\\)])*\)|<[0-9A-Fa-f\s]*>)",
                                                      RegexOptions.Compiled)

    ''' <summary>
    ''' Prečíta vzorový FDF súbor lVzor, hodnoty (/V) polí, ktorých názov (/T) je v lPolia, nahradí hodnotou z lPolia
    ''' a výsledok zapíše do lVysledok. Polia, ktoré v lPolia nie sú, ostanú ako vo vzore.
    ''' </summary>
    Public Sub VytvorFdf(lVzor As String, lVysledok As String, lPolia As Dictionary(Of String, String))
        Dim latin1 As Encoding = Encoding.GetEncoding(28591)
        Dim obsah As String = File.ReadAllText(lVzor, latin1)
        If lPolia IsNot Nothing AndAlso lPolia.Count > 0 Then
            obsah = PolePattern.Replace(obsah,
                Function(m As Match) As String
                    Dim meno As String = m.Groups("meno").Value
                    Dim hodnota As String = Nothing
                    If Not lPolia.TryGetValue(meno, hodnota) OrElse hodnota Is Nothing Then Return m.Value
                    Return "/T (" & meno & ")" & m.Groups("medzi").Value & "/V " & PdfText(hodnota)
                End Function)
        End If
        File.WriteAllText(lVysledok, obsah, latin1)
    End Sub

    ''' <summary> Text ako PDF reťazec v UTF-16BE (hex so znakom BOM), aby prešla aj diakritika. </summary>
    Private Shared Function PdfText(lText As String) As String
        Dim sb As New StringBuilder("<FEFF")
        For Each b As Byte In Encoding.BigEndianUnicode.GetBytes(lText)
            sb.Append(b.ToString("X2"))
        Next
        Return sb.Append(">").ToString()
    End Function

End Class
