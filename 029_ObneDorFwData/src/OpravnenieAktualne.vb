''' <summary>
''' A user's effective right of one kind (merged from the right type and the user's record), as
''' tUzivatel.AktualneOpravnenia keeps it by IdOpravnenie.
''' </summary>
Public Class OpravnenieAktualne
    Public Aplikacia As eAplikaciaTyp
    Public IdOpravnenie As String
    Public Popis As String
    Public Skupina As String
    Public Pristup As ePristup
End Class

''' <summary>
''' A user's effective rights on one agenda (read, new, change, delete), merged from the group's and
''' the user's own records, as tUzivatel.AktualneOpravneniaAgendy keeps them by IdOpravnenie.
''' </summary>
Public Class OpravnenieAgendyAktualne
    Public IdOpravnenie As String
    Public Popis As String
    Public Citanie As eOpravnenieAgendaUzivatel
    Public Novy As eOpravnenieAgendaUzivatelPZ
    Public Zapis As eOpravnenieAgendaUzivatel
    Public Vymaz As eOpravnenieAgendaUzivatel
End Class
