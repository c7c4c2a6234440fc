Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class tOsoba

    Private _Kod As String
    ''' <summary>The person's code (the Bukna edition shows it read-only in EditOsoba).</summary>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Kod), "Kód")>
    <GroupField("Doplnkové polia")>
    <ShowInGrid(InGrid.Skryt)>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Kod), _Kod, value)
        End Set
    End Property
End Class
