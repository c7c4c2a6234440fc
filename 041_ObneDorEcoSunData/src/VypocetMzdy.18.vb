' Computes payroll helper values: the per-third deduction ceiling by deduction type, and yearly
' ELDP records for one employment. The ELDP routine loads the employment, refreshes the employer
' social insurance reports, and builds a map of worked months per year. It then calls
' VytvorELDPzaRok once for each year. For irregular income, it adds any remaining gap between the
' report totals and the ELDP totals to the newest ELDP record.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class VypocetMzdy
    Implements IDisposable

#Region " Properties "
#End Region

#Region " Fields "
#End Region

#Region " Constants "
#End Region


#Region " Public Functions and Subs "
#Region " Výpočet mzdy "
    ''' <summary>
    ''' Max suma jednej tretiny z rozdielu čistého a nezdaniteľnej časti, pre výpočet exekučných zrážok
    ''' </summary>
    Public Function MaxSumaTretiny(druh As enumDruhZrazkyPovinne, tretina As Integer) As Decimal

        ' Any tretina other than 1 selects the second limit; non-preferential claims return the
        ' first limit whatever tretina is, and unlisted types return 0.
        Select Case druh
            Case enumDruhZrazkyPovinne.Bežné_výživné_na_plnoleté_dieťa, enumDruhZrazkyPovinne.Dlžné_výživné_na_plnoleté_dieťa, enumDruhZrazkyPovinne.Ostatné_prednostné_pohľadávky
                Return If(tretina = 1, MaxZrazka.PrednostnaPohladavka1, MaxZrazka.PrednostnaPohladavka2)
            Case enumDruhZrazkyPovinne.Bežné_výživné_na_maloleté_dieťa, enumDruhZrazkyPovinne.Dlžné_výživné_na_maloleté_dieťa
                Return If(tretina = 1, MaxZrazka.Vyzivne1, MaxZrazka.Vyzivne2)
            Case enumDruhZrazkyPovinne.Neprednostné_pohľadávky
                Return MaxZrazka.NeprednostnaPohladavka1
            Case Else
                Return 0
        End Select
    End Function

    Public Sub VytvorELDPzaVsetkyRoky(ByRef in_PracPomerOid As Guid, in_Od As Date,
                                      Optional in_Do As Date = Nothing)

        Dim K As Integer
        Dim rozsah_cisla_zo As Integer = in_Od.Year
        ' Start years after 2025 produce nothing, and the end year is capped at 2025 unless the
        ' employment end below replaces it.
        If rozsah_cisla_zo > 2025 Then Exit Sub
        Dim rozsah_cisla_do As Integer = Me.Rok
        If rozsah_cisla_do > 2025 Then rozsah_cisla_do = 2025

        ' The employment is loaded through EditUOW, so the changes committed at the end go through
        ' the same unit of work.
        Dim pamPP = EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(XPObjectBase.Oid)}=?", in_PracPomerOid))
        If pamPP.Koniec IsNot Nothing AndAlso pamPP.Koniec <> Date.MinValue Then
            rozsah_cisla_do = pamPP.Koniec.Value.Year
        End If


        ' The regular and irregular employer reports are recomputed first, but only when the
        ' employee has a social insurer set, because the irregular-income correction below reads
        ' them.
        Dim VypocetVSP = New VypocetVykazuSP(EditUOW)
        If pamPP.Zamestnanec.SocPoistovna IsNot Nothing Then
            VypocetVSP.VypocetVykazZamestnavatelPravidelny(pamPP.Zamestnanec.SocPoistovna, enumCharakterDavky.Nová)
            VypocetVSP.VypocetVykazZamestnavatelNepravidelny(pamPP.Zamestnanec.SocPoistovna)
        End If

        ' End date priority is employment end, then retirement-age date, then the last day of
        ' Me.Mesiac; for example Rok 2024 and Mesiac 2 give 2024-03-01 minus one day, which is
        ' 2024-02-29.
        Dim dat_Do As Date
        If pamPP.Koniec IsNot Nothing AndAlso pamPP.Koniec <> Date.MinValue Then
            dat_Do = pamPP.Koniec.Value
        ElseIf Not pamPP.Zamestnanec.DochodkovyVekDatum = Date.MinValue Then
            dat_Do = pamPP.Zamestnanec.DochodkovyVekDatum
        Else
            dat_Do = New Date(Me.Rok, Me.Mesiac, 1).AddMonths(1).AddDays(-1)
        End If
        ' The end date is clamped to the 2025 date built from the two PamCas constants used as
        ' month and day.
        If dat_Do.Date > New Date(2025, PamCas_PVsNahradouNesledovane, PamCas_NariadeneVolno80PercZamestnavatelom) Then
            dat_Do = New Date(2025, PamCas_PVsNahradouNesledovane, PamCas_NariadeneVolno80PercZamestnavatelom)
        End If

        Dim KoliMesiacov As Dictionary(Of Integer, Integer) 'rok, odpracovane mesiace
        KoliMesiacov = New Dictionary(Of Integer, Integer)
        ' When start and end fall in the same calendar year, or the end comes before the start,
        ' only the start year is recorded, with a count of 1.
        If DateDiff(DateInterval.Year, pamPP.Zaciatok, dat_Do) <= 0 Then
            KoliMesiacov.Add(pamPP.Zaciatok.Year, 1)
        Else
            For rok = pamPP.Zaciatok.Year To dat_Do.Year
                Select Case rok
                    Case pamPP.Zaciatok.Year
                        If rok = dat_Do.Year Then
                            KoliMesiacov.Add(rok, CInt(DateDiff(DateInterval.Month, pamPP.Zaciatok, dat_Do)) + 1)
                        Else
                            KoliMesiacov.Add(rok, PamCas_PVsNahradouNesledovane)
                        End If
                    Case Is > pamPP.Zaciatok.Year
                        If rok = dat_Do.Year Then
                            ' The final year counts months up to the end month; an end of
                            ' 2024-05-20 gives 5.
                            KoliMesiacov.Add(rok, dat_Do.Month)
                        Else
                            KoliMesiacov.Add(rok, PamCas_PVsNahradouNesledovane)
                        End If
                    Case Else
                        KoliMesiacov.Add(rok, PamCas_PVsNahradouNesledovane)
                End Select
            Next
        End If


        ' The loop runs from the year of in_Od to rozsah_cisla_do, passing the same month map to
        ' every yearly call.
        For K = rozsah_cisla_zo To rozsah_cisla_do
            Dim od = New Date(K, 1, 1)
            Dim do_ = New Date(K, PamCas_PVsNahradouNesledovane, PamCas_NariadeneVolno80PercZamestnavatelom)
            VytvorELDPzaRok(pamPP, od, do_, KoliMesiacov)
        Next

        If pamPP.NepravidelnyPrijem Then
            Dim pracPomerOid As Guid = pamPP.Oid
            ' This is the sum of the employee assessment bases in the irregular-income reports
            ' minus the sum of VZ over the ELDP records of this employment.
            Dim rozdiel = (From a In New XPQuery(Of tVykazSocPoistPrilNepravidelny)(EditUOW) Where a.PracovnyPomer.Oid = pracPomerOid Select a.VZSPZamestnanec).Sum -
                      (From a In New XPQuery(Of tPamELDP)(EditUOW) Where a.PamPracovnyPomer.Oid = pracPomerOid Select a.VZ).Sum
            If rozdiel <> 0 Then
                ' Sorting by PoistOd descending puts the newest ELDP record at index 0.
                Dim pamELDPcollection = New XPCollectionSun(Of tPamELDP)(EditUOW, CriteriaOperator.Parse($"{NameOf(tPamELDP.PamPracovnyPomer)}=?", pracPomerOid), New SortProperty() {New SortProperty($"{NameOf(tPamELDP.PoistOd)}", DevExpress.Xpo.DB.SortingDirection.Descending)})
                If pamELDPcollection.Count > 0 Then
                    Dim ELDP = pamELDPcollection(0)
                    ' The whole gap goes to the newest record; report totals of 12000 against ELDP
                    ' totals of 11950 add 50 to it.
                    ELDP.VZ += rozdiel
                    EditUOW.CommitChanges()
                End If
            End If
        End If
    End Sub

#End Region
#End Region

End Class
