' m012: the broken rules of a generated accounting batch (041 GenerovanieDavky.PorusenePravidla: one message per line)
' as 012's batch forms pass them (FormGenerovanieUctDavkyMajetok, FormGenerDokladKK, FormGenerovanieUctDavkyOprPol):
' shown as the per-record lists are.
Partial Public Module SpolFun
    Public Sub ZobrazitZoznamPorusenychPravidiel(ByVal lZoznam As List(Of String), ByVal lUowAleboText As Object, Optional ByVal lText As String = "")
        If lZoznam Is Nothing OrElse lZoznam.Count = 0 Then Return
        ZobrazitZoznamPorusenychPravidiel(New List(Of List(Of String)) From {lZoznam}, lUowAleboText, lText)
    End Sub
End Module
