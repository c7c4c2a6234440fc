' Sums, for one employment relation and one social insurance fund, an assessment-base column over
' the irregular-supplement records through the work unit EditUOW. The fund chooses which column of
' tVykazSocPoistPrilNepravidelny is summed. The filter is the same in every fund branch: it
' matches records filed back for the month in_Year/in_Month and booked in year in_Rok up to month
' in_Mesiac. The result is 0 when the fund has no branch or no query.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam

    Partial Public Class VypocetMzdy
        Implements IDisposable

        ''' <summary>
        ''' Vrati sumu za vsetky mesiac znizenia za neplatny z-a maximalnym vymernym zakladom
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function ZnizMaximalnyVZzNepravid(in_FondSP As enumFondSP, in_PracPomer As Pam.tPamPracovnyPomer, in_Year As Integer, in_Month As Integer, in_Rok As Integer, in_Mesiac As Integer) As Decimal
            ' Starts at 0, so Úrazové and any fund with no branch return 0 without touching the
            ' database.
            Dim rSumaZnizMaxVZ As Decimal = 0

            'V nepravidelnoch prislukoch su vymery z-a jednotlivych mesiacov
            'Ak v rozpocitavanom mesiaci neplati z-a maximalnym vymernym zakladom, tak nepotrebujeme nic znizovat
            'Aj ked to d o nepravidelnych prislukov neni optimalne robit, tak to takto spravime

            Select Case in_FondSP

                ' Evaluate runs one aggregate query, and the five positional parameters fill the
                ' five placeholders in order. The relation matches on its Oid, RokSpatne and
                ' MesiacSpatne must equal in_Year and in_Month, Rok must equal in_Rok, and Mesiac
                ' may be any month up to in_Mesiac. For example, with in_Mesiac = 3 the query adds
                ' the matching rows booked in months 1, 2 and 3. If Evaluate yields Nothing, CDec
                ' turns it into 0.
                Case enumFondSP.Nemocenské
                    rSumaZnizMaxVZ = CDec(EditUOW.Evaluate(GetType(Pam.tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse($"Sum({tVykazSocPoistPrilNepravidelny.T.VZNPZamestnanec})"),
                        CriteriaOperator.Parse($"{tVykazSocPoistPrilNepravidelny.T.PracovnyPomer}.{tPamPracovnyPomer.T.Oid}=? And {Pam.tVykazSocPoistPrilNepravidelny.T.RokSpatne}=? And {Pam.tVykazSocPoistPrilNepravidelny.T.MesiacSpatne}=? And {tVykazSocPoistPrilNepravidelny.T.Rok}=? And {tVykazSocPoistPrilNepravidelny.T.Mesiac}<=?", in_PracPomer.Oid, in_Year, in_Month, in_Rok, in_Mesiac))
                        )

                ' Same filter as the previous branch; only the summed column changes, here to
                ' VZSPZamestnanec.
                Case enumFondSP.Starobné
                    rSumaZnizMaxVZ = CDec(EditUOW.Evaluate(GetType(Pam.tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse($"Sum({tVykazSocPoistPrilNepravidelny.T.VZSPZamestnanec})"),
                        CriteriaOperator.Parse($"{tVykazSocPoistPrilNepravidelny.T.PracovnyPomer}.{tPamPracovnyPomer.T.Oid}=? And {Pam.tVykazSocPoistPrilNepravidelny.T.RokSpatne}=? And {Pam.tVykazSocPoistPrilNepravidelny.T.MesiacSpatne}=? And {tVykazSocPoistPrilNepravidelny.T.Rok}=? And {tVykazSocPoistPrilNepravidelny.T.Mesiac}<=?", in_PracPomer.Oid, in_Year, in_Month, in_Rok, in_Mesiac))
                        )

                ' Same filter again, summing VZIPZamestnanec.
                Case enumFondSP.Invalidné
                    rSumaZnizMaxVZ = CDec(EditUOW.Evaluate(GetType(Pam.tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse($"Sum({tVykazSocPoistPrilNepravidelny.T.VZIPZamestnanec})"),
                        CriteriaOperator.Parse($"{tVykazSocPoistPrilNepravidelny.T.PracovnyPomer}.{tPamPracovnyPomer.T.Oid}=? And {Pam.tVykazSocPoistPrilNepravidelny.T.RokSpatne}=? And {Pam.tVykazSocPoistPrilNepravidelny.T.MesiacSpatne}=? And {tVykazSocPoistPrilNepravidelny.T.Rok}=? And {tVykazSocPoistPrilNepravidelny.T.Mesiac}<=?", in_PracPomer.Oid, in_Year, in_Month, in_Rok, in_Mesiac))
                        )

                ' Same filter again, summing VZPvNZamestnanec.
                Case enumFondSP.VNezamestnanosti
                    rSumaZnizMaxVZ = CDec(EditUOW.Evaluate(GetType(Pam.tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse($"Sum({tVykazSocPoistPrilNepravidelny.T.VZPvNZamestnanec})"),
                        CriteriaOperator.Parse($"{tVykazSocPoistPrilNepravidelny.T.PracovnyPomer}.{tPamPracovnyPomer.T.Oid}=? And {Pam.tVykazSocPoistPrilNepravidelny.T.RokSpatne}=? And {Pam.tVykazSocPoistPrilNepravidelny.T.MesiacSpatne}=? And {tVykazSocPoistPrilNepravidelny.T.Rok}=? And {tVykazSocPoistPrilNepravidelny.T.Mesiac}<=?", in_PracPomer.Oid, in_Year, in_Month, in_Rok, in_Mesiac))
                        )

                ' This case has no statement, so the sum stays 0 and no query runs.
                Case enumFondSP.Úrazové

                ' Unlike the branches above, which sum employee-side columns, this branch sums the
                ' employer-side column VZGPZamestnavatel.
                Case enumFondSP.Garančné
                    rSumaZnizMaxVZ = CDec(EditUOW.Evaluate(GetType(Pam.tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse($"Sum({tVykazSocPoistPrilNepravidelny.T.VZGPZamestnavatel})"),
                        CriteriaOperator.Parse($"{tVykazSocPoistPrilNepravidelny.T.PracovnyPomer}.{tPamPracovnyPomer.T.Oid}=? And {Pam.tVykazSocPoistPrilNepravidelny.T.RokSpatne}=? And {Pam.tVykazSocPoistPrilNepravidelny.T.MesiacSpatne}=? And {tVykazSocPoistPrilNepravidelny.T.Rok}=? And {tVykazSocPoistPrilNepravidelny.T.Mesiac}<=?", in_PracPomer.Oid, in_Year, in_Month, in_Rok, in_Mesiac))
                        )

                ' This branch also sums an employer-side column, VZRFSZamestnavatel, with the same
                ' filter.
                Case enumFondSP.RezervnýFond
                    rSumaZnizMaxVZ = CDec(EditUOW.Evaluate(GetType(Pam.tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse($"Sum({tVykazSocPoistPrilNepravidelny.T.VZRFSZamestnavatel})"),
                        CriteriaOperator.Parse($"{tVykazSocPoistPrilNepravidelny.T.PracovnyPomer}.{tPamPracovnyPomer.T.Oid}=? And {Pam.tVykazSocPoistPrilNepravidelny.T.RokSpatne}=? And {Pam.tVykazSocPoistPrilNepravidelny.T.MesiacSpatne}=? And {tVykazSocPoistPrilNepravidelny.T.Rok}=? And {tVykazSocPoistPrilNepravidelny.T.Mesiac}<=?", in_PracPomer.Oid, in_Year, in_Month, in_Rok, in_Mesiac))
                        )

                ' Any other fund value leaves the result at 0.
                Case Else
                    ' nezadany
            End Select

            ' Callers get a single total covering all matched months, not one value per month.
            Return rSumaZnizMaxVZ
        End Function

    End Class

End Namespace
