''' <summary>
''' r5c: the display formats the column tree offers for number and date columns, also offered by the XML tree's
''' format dialog (014 uPanelXMLTree, which imports this class's shared members).
''' </summary>
Partial Public Class uPanelTreeStlpce

    Private Shared ReadOnly FormatyCisla As String() = {"n0", "n2", "n3", "c2", "p0", "p2"}
    Private Shared ReadOnly FormatyDatumu As String() = {"d", "g", "G", "dd.MM.yyyy", "dd.MM.yyyy HH:mm", "MMMM yyyy", "yyyy"}

    ''' <summary>The formats offered for a date column.</summary>
    Public Shared Function GetFormatDatetime() As Object()
        Return FormatyDatumu.Cast(Of Object).ToArray()
    End Function

    ''' <summary>The formats offered for a number column (whole or decimal).</summary>
    Public Shared Function GetFormatNumeric() As Object()
        Return FormatyCisla.Cast(Of Object).ToArray()
    End Function
End Class
