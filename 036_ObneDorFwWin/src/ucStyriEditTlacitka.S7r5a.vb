' Written from its callers (014 EditVfpAktivacia; 002 EditODPFV, RezervaciaNakupuDialog; 003 EditPlanKalAppointment,
' EditPlanovaciKalendar; 020 EditVyberSobasiacich): forms that edit one record and do not move to another show only
' the save and cancel buttons.
Partial Public Class ucStyriEditTlacitka

    Private _DveTlacidla As Boolean

    ''' <summary>Only the save and cancel buttons are shown; the previous/next record buttons are hidden.</summary>
    Public Property DveTlacidla As Boolean
        Get
            Return _DveTlacidla
        End Get
        Set(value As Boolean)
            _DveTlacidla = value
            cmdPredosly.Visible = Not value
            cmdDalsi.Visible = Not value
        End Set
    End Property

End Class
