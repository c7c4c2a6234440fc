' Written from its caller (VypocetMzdovyList.NaplnZaverMzdovehoListu "appends absences,
' compensation and family members to Pole20 and the fields after it"; the class opens dcx_nemoc
' for it and nothing else reads it): the employer's sickness income compensation of the year.
Partial Public Class VypocetMzdovyList

    ''' <summary>
    ''' Appends one entry per compensation record of the employment in lRok, in date order, to the
    ''' fields after the absences and family members: Pole27 from, Pole28 to, Pole29 the amount.
    ''' Like the other parts, entries are only appended.
    ''' </summary>
    Public Sub DajNahraduPrijmuNemocenske(ByRef lNewRec As tTlacak, ByVal lPracPomer As tPamPracovnyPomer, ByVal lRok As Integer)
        Dim lNahrady = (From a In dcx_nemoc
                        Where a.PracovnyPomer.Oid = lPracPomer.Oid AndAlso a.iRok = lRok
                        Order By a.DniOd).ToList

        For Each lNahrada In lNahrady
            lNewRec.Pole27 = lNewRec.Pole27 & lNahrada.DniOd.ToString("d.M.yyyy") & "|"
            lNewRec.Pole28 = lNewRec.Pole28 & If(lNahrada.DniDo.HasValue, lNahrada.DniDo.Value.ToString("d.M.yyyy"), String.Empty) & "|"
            lNewRec.Pole29 = lNewRec.Pole29 & lNahrada.NahradaPrijmu.ToString("0.00") & "|"
        Next
    End Sub

End Class
