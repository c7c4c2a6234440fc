''' <summary>
''' r5c: the address-label report the CRM grid prints (uPanelGridCRM, "rptStitok1"): a data report of the panel's
''' records whose layout is the user's rptStitok1.repx, which the report preview loads by the report's name.
''' </summary>
Public Class XtraSitok
    Inherits ObneDor.Fw.Win.rptData

    Public Sub New()
        MyBase.New()
    End Sub
End Class
