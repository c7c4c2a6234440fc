' s18i: written from its callers (InitValues, DajOznaceneTrvaleObjednavky and the handler of the selection lookup).
' DajDataPreTypVyberu gives the texts of the order selection methods the form offers: 1 = the ways of picking orders
' that DajOznaceneTrvaleObjednavky knows by their descriptions (marked in the grid, marked 'X', all orders); 2 = the
' seven per-day entries ("Deň 1" .. "Deň 7": a shared three-letter prefix and the day, read back by the lookup's
' handler and matched to the orders' VS_OBJ); 3 = both lists, the extended choice of the lookup.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormTrvaleObjGenerovanieVE

    Private Const PocetDniTyzdna As Integer = 7

    Public Shared Function DajDataPreTypVyberu(ByVal ktoryZoznam As Integer) As List(Of String)
        Dim sposoby As New List(Of String) From {
            eTypVyberu.OznaceneBloky.GetDescription,
            eTypVyberu.ZnacenieOznaceneX.GetDescription,
            eTypVyberu.VSecko.GetDescription}
        Dim dni As New List(Of String)
        For den As Integer = 1 To PocetDniTyzdna
            dni.Add("Deň " & den.ToString)
        Next
        Select Case ktoryZoznam
            Case 1
                Return sposoby
            Case 2
                Return dni
            Case Else
                Return sposoby.Concat(dni).ToList
        End Select
    End Function

End Class
End Namespace
