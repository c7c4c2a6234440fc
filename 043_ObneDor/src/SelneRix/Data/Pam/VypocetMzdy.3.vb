' Builds the ELDP records of one employment relationship year by year, then reconciles the
' irregular-income assessment base. The method loads the relationship from EditUOW and
' recalculates the employer's regular and irregular social insurance statements for the employee's
' insurer. It then counts the months to compute for each year and calls VytvorELDPzaRok once per
' year. For irregular income, it adds the gap between the statement total and the ELDP total to
' the ELDP record with the latest PoistOd and commits EditUOW.
Imports ObneDor.SelneRix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Linq
Imports ObneDor.Fw.Data

Namespace SelneRix.Data.Pam
Partial Public Class VypocetMzdy
Implements IDisposable

    Public Sub VytvorELDPzaVsetkyRoky(ByRef in_PracPomerOid As System.Guid, ByVal in_Od As Date, Optional ByVal in_Do As Date = #00:00:00#)

        Dim iROK_Min As Integer = in_Od.Year
        ' The upper year starts as Rok and is replaced by the end year when the relationship has
        ' an end date. An in_Od later than this bound produces no yearly calls.
        Dim iROK_Max As Integer = Rok

        Dim iRok As Integer
        Dim rok_Od As Date
        Dim rok_Do As Date

        Dim oPracPomer As tPamPracovnyPomer = EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_PracPomerOid))

        With oPracPomer

            If Not .Koniec = Nothing Then
                iROK_Max = .Koniec.Year
            End If

            ' The statements are recalculated only when the employee has an insurer assigned.
            Dim oVykazSP As New VypocetVykazuSP(EditUOW)
            'ZamestnancovaSP
            If Not .Zamestnanec.SocPoistovna Is Nothing Then
                'pravidelny
                oVykazSP.VypocetVykazZamestnavatelPravidelny(.Zamestnanec.SocPoistovna, enumCharakterDavky.Nová)
                'nepravidelny
                oVykazSP.VypocetVykazZamestnavatelNepravidelny(.Zamestnanec.SocPoistovna)
            End If

            Dim dKoniec As Date
            ' The end date is the relationship's end, else the retirement-age date, else the last
            ' day of the current month. For example, Rok 2023 and Mesiac 2 give 1 Feb + 1 month −
            ' 1 day = 28 Feb 2023.
            If Not .Koniec = Nothing Then
                dKoniec = .Koniec
            ElseIf Not .Zamestnanec.DochodkovyVekDatum = Nothing Then
                dKoniec = .Zamestnanec.DochodkovyVekDatum
            Else
                dKoniec = New Date(Rok, Mesiac, 1).AddMonths(1).AddDays(-1)
            End If

            Dim MesiacDoVypoctu As New Dictionary(Of Integer, Integer)
            ' DateDiff by year counts calendar-year boundaries, so Dec 2020 to Jan 2021 gives 1. A
            ' start and end in the same year store just one month for that year.
            If DateDiff(DateInterval.Year, .Zaciatok, dKoniec) > 0 Then
                For iR = .Zaciatok.Year To dKoniec.Year
                    Select Case True
                        Case iR = .Zaciatok.Year AndAlso iR = dKoniec.Year
                            MesiacDoVypoctu.Add(iR, DateDiff(DateInterval.Month, .Zaciatok, dKoniec) + 1)
                        Case iR > .Zaciatok.Year AndAlso iR = dKoniec.Year
                            ' The last year gets the end month, so an end in May stores 5. Earlier
                            ' years get the PamCas_PVsNahradouNesledovane constant.
                            MesiacDoVypoctu.Add(iR, dKoniec.Month)
                        Case Else
                            MesiacDoVypoctu.Add(iR, PamCas_PVsNahradouNesledovane)
                    End Select
                Next
            Else
                MesiacDoVypoctu.Add(.Zaciatok.Year, 1)
            End If

            For iROK = iROK_Min To iROK_Max

                rok_Od = New Date(iROK, 1, 1)
                ' Every year reuses the same MesiacDoVypoctu map.
                rok_Do = New Date(iROK, PamCas_PVsNahradouNesledovane, PamCas_NariadeneVolno80PercZamestnavatelom)

                VytvorELDPzaRok(oPracPomer, rok_Od, rok_Do, MesiacDoVypoctu)
            Next iROK

            '########################################################################################
            '## rozdiel medzi súhrnmi základu ZSD z výkazu a suhrn zo zamestnancovho ELDP  ##
            '########################################################################################
            If .NepravidelnyPrijem Then

                Dim oidPracPom As Guid = .Oid

                'dopočet ZSD_Z zamestnanecho ELDP : rozdiel medzi súhrnmi základu ZSD z výkazu a suhrn zo zamestnancoho ELDP
                Dim sumVykaz As Decimal = (From a In New XPQuery(Of tVykazSocPoistPrilNepravidelny)(EditUOW) Where a.PracovnyPomer.Oid = oidPracPom Select a.VZSPZamestnanec).Sum
                Dim sumEldp As Decimal = (From a In New XPQuery(Of tPamELDP)(EditUOW) Where a.PamPracovnyPomer.Oid = oidPracPom Select a.VZ).Sum

                ' A positive value means the statement total exceeds the ELDP total.
                Dim dopocetVZ As Decimal = sumVykaz - sumEldp

                If Not dopocetVZ = 0 Then

                    ' Sorting by PoistOd descending makes Object(0) the record with the latest
                    ' insurance start.
                    Dim EldpCol As New XPCollectionSun(Of tPamELDP)(EditUOW, CriteriaOperator.Parse(String.Format("{0}=?", "PamPracovnyPomer"), oidPracPom), New SortProperty(String.Format("{0}", "PoistOd"), DevExpress.Xpo.DB.SortingDirection.Descending))
                    If EldpCol.Count > 0 Then
                        With EldpCol.Object(0)
                            .VZ += dopocetVZ
                            EditUOW.CommitChanges()
                        End With
                    End If

                End If

            End If


        End With

    End Sub

End Class
End Namespace
