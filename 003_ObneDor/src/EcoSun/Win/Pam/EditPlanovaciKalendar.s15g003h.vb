Imports DevExpress.XtraScheduler

Namespace EcoSun.Win.Pam
' s15 g003h: what EditPlanovaciKalendar names and no part holds: NerobReload (another version's "do not reload" flag,
' set once the window is set up; kept), and AppointmentComparerEcoSun, the order of appointments by a named member
' ("Start": the reference shifts in time order).
Partial Public Class EditPlanovaciKalendar
    Public Property NerobReload As Boolean
End Class

Public Class AppointmentComparerEcoSun
    Implements IComparer(Of Appointment)
    Private ReadOnly _clen As String
    Public Sub New(clen As String)
        _clen = clen
    End Sub
    Public Function Compare(x As Appointment, y As Appointment) As Integer Implements IComparer(Of Appointment).Compare
        Return Comparer.Default.Compare(CallByName(x, _clen, CallType.Get), CallByName(y, _clen, CallType.Get))
    End Function
End Class
End Namespace
