' s16 g003i: the code under which a wage item is recorded in the monthly payroll (another version's member; 003's
' ExportToXMLPam sums the lines by it: "AO", "KO", "ZP", "PR", "PM", "ND", "PP", "NH", "OS", "MN", "PZ", "CM"...),
' a persistent string in this record's style.
Partial Public Class tDefiniciaMzdovaPolozka
    Private _evidenciaPamMzdyVypocet As String
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "EvidenciaPamMzdyVypocet", "Evidencia vo výpočte miezd")>
    Public Property EvidenciaPamMzdyVypocet() As String
        Get
            Return _evidenciaPamMzdyVypocet
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(EvidenciaPamMzdyVypocet), _evidenciaPamMzdyVypocet, value)
        End Set
    End Property
End Class
