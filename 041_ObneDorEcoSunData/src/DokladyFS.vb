' Written from its callers (EcoSunXmlExportBase.DajDokladyPreExport, 002's ExportToXmlEcoSun): the plain
' record of invoices/delivery notes (DokladFS) exported to XML, with the year they were taken from.
Public Class DokladyFS
    ''' <summary>The list is made here, so the export can Add at once; XmlSerializer needs the public constructor.</summary>
    Public Sub New()
        Doklady = New List(Of DokladFS)
    End Sub
    Public Property Rok As Integer
    Public Property Doklady As List(Of DokladFS)
End Class
