' Sums an employment relationship's base wage items that are valid in the application's current
' period month. Items with the M003 code are converted by working hours before being added.
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Win
Imports DevExpress.Utils

Namespace EcoSun.Win.Pam
    Partial Public Class ExportToFDFPam
        Inherits MainExportToFDFPam

        ''' <summary>
        ''' Returns 0 when no listed item overlaps the month.
        ''' </summary>
        Private Function ZakladnaMzda(ByVal in_PracPomer As tPamPracovnyPomer) As Decimal
            Dim rok As Integer = uow.AplikaciaData.ROT.AppRok.Rok.ToInteger()
            Dim obdobie As Integer = uow.AplikaciaData.ROT.Obdobie

            Dim dPrvyDen As Date = New Date(rok, obdobie, 1)
            ' Takes the first day of the following month, rolling over to January of the next year
            ' when obdobie is 12, so that subtracting a day gives the month's last day.
            Dim dPoslDen As Date = New Date(CInt(IIf(obdobie = 12, rok + 1, rok)), IIf(obdobie = 12, 1, obdobie + 1), 1)
            dPoslDen = dPoslDen.AddDays(-1)

            Dim suma_ As Decimal = 0
            For Each oPol As tPamMzdove In in_PracPomer.ZakladneMzdovePolozky

                ' Keeps items whose validity overlaps the month, and an unset end date counts as
                ' open-ended.
                If oPol.PlatnostOd <= dPoslDen AndAlso (oPol.PlatnostDo = Nothing OrElse oPol.PlatnostDo >= dPrvyDen) Then
                    ' A missing MzdovaPolozka yields Nothing, which matches no case, so the item
                    ' is skipped.
                    Select Case oPol.MzdovaPolozka?.Kod
                        Case "M002", "M1_002", "M1_010", "M1_013",
                             "M008",
                             "M011",
                             "M062", "M0622", "M063", "M064",
                             "M1_009", "M1_011", "M1_012",
                             "M005", "M003"

                            If oPol.MzdovaPolozka.Kod = "M003" Then
                                ' Example: Ciastka 5 with UvazokHodin 40 gives 40 / 5 * 21.74 =
                                ' 173.92, and 5 * 173.92 = 869.60.
                                suma_ += Math.Round(oPol.Ciastka * CDec(in_PracPomer.Parametre.UvazokHodin / 5 * 21.74), 2, MidpointRounding.AwayFromZero)
                            Else
                                suma_ += oPol.Ciastka
                            End If

                    End Select
                End If
            Next

            Return suma_
        End Function

    End Class

End Namespace
