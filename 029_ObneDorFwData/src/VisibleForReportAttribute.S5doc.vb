''' <summary>
''' Written from its callers (041 tTlacakSaldo, tTlacakSupisNevysporiadanychUhrad, tParagonHeader write the marker
''' with its Attribute suffix): the same marker as VisibleForReport, found wherever VisibleForReport is looked up.
''' </summary>
<AttributeUsage(AttributeTargets.All)>
Public Class VisibleForReportAttribute
    Inherits VisibleForReport
End Class
