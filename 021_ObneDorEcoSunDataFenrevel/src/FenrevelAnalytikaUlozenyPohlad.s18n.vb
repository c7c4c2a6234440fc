' Written from its callers (002 FormFenrevelAnalytika: saving, replacing and deleting a named view): the key that
' names a saved view in its book. Names are trimmed and compared ignoring case under the current culture, as the
' book's own check (FenrevelAnalytikaKnihaPohladov.Over) and the restore by name compare them, so "Plan" and " plan "
' are one view. The key is derived from Nazov and is not written to the file.
Partial Public Class FenrevelAnalytikaUlozenyPohlad
    <System.Xml.Serialization.XmlIgnore>
    Public ReadOnly Property Kluc As String
        Get
            Return DajKluc(Nazov)
        End Get
    End Property

    Public Shared Function DajKluc(nazov As String) As String
        Return If(nazov, String.Empty).Trim().ToUpper(Globalization.CultureInfo.CurrentCulture)
    End Function
End Class
