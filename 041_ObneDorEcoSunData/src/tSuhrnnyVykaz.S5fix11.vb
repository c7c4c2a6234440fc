Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports ObneDor.Fw.Data
' Written from its caller (SuhrnnyVykaz_2014_10): the organization the summary report is limited to,
' as tDphVykaz.Organizacia on the VAT return. No screen sets it, so the report covers every organization.

Partial Public Class tSuhrnnyVykaz

    Private _organizacia As tOrganizacia
    <DXDisplayName(GetType(tSuhrnnyVykaz), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Organizacia), _organizacia, value)
        End Set
    End Property

End Class
