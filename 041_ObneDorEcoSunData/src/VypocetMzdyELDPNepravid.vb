' Spreads the employment's assessment base from its irregular-income social insurance attachments
' over its non-imported ELDP records, one for each year in in_PocetMesiacov, and then commits the
' unit of work. The total is divided by the sum of the months to get an amount per month. A single
' year takes the whole total. With several years, each earlier year takes that amount times its
' months, and the last year takes what is left.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

' This method of the class stands only in the older copy of the payroll (043 EcoSun/Data/Pam/VypocetMzdy.25.vb);
' VypocetMzdy.19.vb calls it. Taken over unchanged.
Partial Public Class VypocetMzdy

    Private Sub VymeriavaciZakladELDPNepravid(in_Rok As Integer, in_PracPomer As tPamPracovnyPomer, in_lELDP As tPamELDP, in_lPocetVietVRoku As Integer, in_PocetMesiacov As Dictionary(Of Integer, Integer))
        If in_PocetMesiacov Is Nothing Then
            Return
        End If
        ' Nothing is written unless the year being calculated is one of the years in the month
        ' counts.
        If in_PocetMesiacov.ContainsKey(in_Rok) = False Then
            Return
        End If
        ' Sums every attachment of the employment, with no filter on year.
        Dim iVZnepravidelnych As Decimal = (From a As tVykazSocPoistPrilNepravidelny In New XPQuery(Of tVykazSocPoistPrilNepravidelny)(EditUOW)
                                            Where a.PracovnyPomer.Oid = in_PracPomer.Oid
                             ).Sum(Function(s) s.VZSPZamestnanec)
        'Ak nemámeany VZ z NSP, tak nemá zmysel pokračovať
        If iVZnepravidelnych = 0 Then
            Return
        End If
        Dim ivzpolmesiac As Decimal = 0

        If in_PocetMesiacov.Count > 0 Then
            ' Example: a total of 1200 over {2023: 4, 2024: 8} gives 1200 / 12 = 100 per month.
            ivzpolmesiac = Math.Round(iVZnepravidelnych / in_PocetMesiacov.Values.Sum, 2, MidpointRounding.AwayFromZero)
        End If
        If in_PocetMesiacov IsNot Nothing Then
            If in_PocetMesiacov.Count = 1 Then
                in_lELDP = EditUOW.FindObject(Of tPamELDP)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamELDP.PamPracovnyPomer), NameOf(tPamELDP.Rok), NameOf(tPamELDP.Importovany)),
                                                                                       in_PracPomer.Oid, in_PocetMesiacov.Keys(0), False))
                If in_lELDP IsNot Nothing Then
                    in_lELDP.VZ = iVZnepravidelnych
                End If
            Else
                Dim DatumDo As Integer = in_PocetMesiacov.Keys(in_PocetMesiacov.Count - 1)
                For rr = in_PocetMesiacov.Keys(0) To DatumDo
                    ' InTransaction also finds records that were created or changed in this unit
                    ' of work and are not yet committed; the plain search below is the fallback.
                    in_lELDP = EditUOW.FindObject(Of tPamELDP)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamELDP.PamPracovnyPomer), NameOf(tPamELDP.Rok), NameOf(tPamELDP.Importovany)),
                                                                                                                in_PracPomer.Oid, rr, False))
                    If in_lELDP Is Nothing Then ' ak by zmenili rok, vyhľadá sa v roku aký je v rozpise
                        in_lELDP = EditUOW.FindObject(Of tPamELDP)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamELDP.PamPracovnyPomer), NameOf(tPamELDP.Rok), NameOf(tPamELDP.Importovany)),
                                                                                                           in_PracPomer.Oid, rr, False))
                    End If
                    ' A year without a record is skipped, so its share stays in the remainder.
                    If in_lELDP Is Nothing Then
                        Continue For
                    End If
                    ' Continuing the example, 2023 gets 400 and the total drops to 800, which 2024
                    ' takes whole, so any rounding difference lands on the last year.
                    If rr = in_PocetMesiacov.Keys(in_PocetMesiacov.Count - 1) Then
                        in_lELDP.VZ = iVZnepravidelnych
                    Else
                        in_lELDP.VZ = ivzpolmesiac * in_PocetMesiacov(rr)
                        iVZnepravidelnych = iVZnepravidelnych - in_lELDP.VZ
                    End If
                Next
            End If
        End If
        EditUOW.CommitChanges()
    End Sub

End Class
