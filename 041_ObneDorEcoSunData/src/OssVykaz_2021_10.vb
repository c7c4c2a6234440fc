' Fills the report's rows for its period from VAT entries whose taxable-supply date falls inside
' the period, whose VAT code starts with "VEU08", and whose linked issued invoice or PDFV document
' has its FA flag set. Entries are grouped per document and rate, and their bases and taxes are
' summed. Documents whose type is not marked for VAT reporting are skipped. Each amount is
' converted with the invoice rate and the mid rate from the exchange-rate list, then rounded. It
' relies on the base class's unit of work `uow`, its `Vykaz` and its `ZobrazPriebeh`. A second
' method builds a filter matching a row's code within the same period.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class OssVykaz_2021_10
    Inherits OssVykazBase


    Sub New(lAplikaciaData As AplikaciaData, lVykaz As tOssVykaz)
        MyBase.New(lAplikaciaData, lVykaz)


    End Sub

    Protected Overrides Sub NaplnRiadky(pocet As Integer)
        ' The exchange-rate date is the period end, moved to the following Monday when that end
        ' falls on a weekend. For example, an end on Saturday gives +2 days and an end on Sunday
        ' gives +1 day.
        Dim rsc As Date
        If Vykaz.DatumDo.DayOfWeek = DayOfWeek.Saturday Then
            rsc = Vykaz.DatumDo.AddDays(2)
        ElseIf Vykaz.DatumDo.DayOfWeek = DayOfWeek.Sunday Then
            rsc = Vykaz.DatumDo.AddDays(1)
        Else
            rsc = Vykaz.DatumDo
        End If


        ' Only the date part of the rate-list date is compared, so any time of day on that list
        ' still matches.
        Dim kurzLoss = (From KLoss In (New XPQuery(Of tKurzovyListok)(uow))
                        Select KLoss.Mena.KodMeny, KLoss.Datum, KLoss.Nakup, KLoss.Predaj, KLoss.Stred
                        Where Datum.Date = rsc).ToList

        ' A missing rate list only shows a notice and does not stop the run. Every row then keeps
        ' `KurzOSS` = 1.
        If kurzLoss.Count = 0 Then
            Info.Oznam("Nemáme kurzový lístok pre " & rsc.ToString("dd.MM.yyyy"))
        End If


        ' Both ends of the period are inclusive because only the date part is compared. An entry
        ' is taken when either the issued invoice or the PDFV document has FA set.
        Dim lp = (From dph In (New XPQuery(Of tDph)(uow))
                  Select dph.Organizacia,
                      dph.CisloDokladu,
                      dph.DphPlnenie.Kod,
                      dph.DatumVykaz,
                      dph.DatumDanPln,
                      dph.ZakladVykaz,
                      dph.DphVykaz,
                      dph.CmDph,
                      dph.CmZaklad,
                      dph.Oid,
                      dph.KodSV,
                      dph.DokladVE,
                      dph.DokladPDFV,
                      dph.DphSadzba,
                      kodSV1 = eOssVykazKod.Tovary
                  Where DatumDanPln.Date >= Vykaz.DatumOd And
                      DatumDanPln.Date <= Vykaz.DatumDo And
                      Kod.Substring(0, 5) = "VEU08" And (DokladVE.FA Or DokladPDFV.FA)).ToList

        ' Rows with the same organization, document, code, dates, documents and VAT rate collapse
        ' into one row. The `CelkomOS` sums are the same report-currency sums as `CelkomEU` and
        ' serve as the fallback later.
        Dim glp = From dph In lp
                  Group By Organizacia = dph.Organizacia,
                           CisloDokladu = dph.CisloDokladu,
                           KodSV = dph.KodSV,
                           DatumVykaz = dph.DatumVykaz,
                           DatumDanPln = dph.DatumDanPln,
                           DokladVE = dph.DokladVE,
                           DokladPDFV = dph.DokladPDFV,
                           DphSadzba = dph.DphSadzba Into dphg = Group
                  Select Organizacia, CisloDokladu, Kod = KodSV, PercentoDPH = DphSadzba.Percento, TypDPH = DphSadzba.TypDph, DokladVE, DokladPDFV, DatumVykaz, DatumDanPln,
                      CelkomEUz = dphg.Sum(Function(x) x.ZakladVykaz), CelkomEUd = dphg.Sum(Function(x) x.DphVykaz),
                      CelkomCMz = dphg.Sum(Function(x) x.CmZaklad), CelkomCMd = dphg.Sum(Function(x) x.CmDph),
                      CelkomOSz = dphg.Sum(Function(x) x.ZakladVykaz), CelkomOSd = dphg.Sum(Function(x) x.DphVykaz)

        Dim lp1 = glp.ToList

        Dim i As Integer

        Dim rk As tOssVykazRiadok

        Dim ic As String
        Dim adresa As tAdresa
        Dim stat As tStat

        Dim kodStatu As String = ""

        For Each r In lp1
            If Not r.DokladVE Is Nothing AndAlso Not r.DokladVE.Typ.DphVykazovat Then
                Continue For
            End If
            If Not r.DokladPDFV Is Nothing AndAlso Not r.DokladPDFV.Typ.DphVykazovat Then
                Continue For
            End If

            rk = Vykaz.Riadky.DajRecyklovanyAleboNovy(Nothing)

            rk.Organizacia = r.Organizacia

            If Not r.Organizacia Is Nothing Then
                ic = r.Organizacia.ICDPH
                adresa = r.Organizacia.FakturacnaAdresa
                If Not String.IsNullOrEmpty(ic) Then
                    ' The VAT ID is split into a two-letter prefix and the rest. For example,
                    ' "SK1234567890" gives "SK" and "1234567890". The prefix is later replaced by
                    ' the country assignments below.
                    rk.IdCislo = ic.Substring(2)
                    rk.KodStatu = Left(ic, 2)
                End If
                If Not adresa Is Nothing Then
                    stat = adresa.Stat
                    If Not stat Is Nothing Then
                        kodStatu = stat.Skratka2
                    End If
                End If
            End If

            rk.CisloDokladu = r.CisloDokladu

            rk.DatumDokladu = r.DatumDanPln

            ' The billing-address country replaces the VAT-ID prefix. A document type that has a
            ' country overrides it again further down.
            rk.KodStatu = kodStatu

            rk.PercentoDPH = r.PercentoDPH
            ' Any VAT type other than standard or reduced is written as "NULO".
            rk.TypDPH = If(r.TypDPH = eDphTyp.Základná, "ZAKL", If(r.TypDPH = eDphTyp.Znížená, "ZNIZ", "NULO"))

            rk.KurzOSS = 1
            rk.KurzFakturovany = 1
            ' When both documents are present, the PDFV block runs second, so its kind, rate,
            ' currency and country win.
            If Not r.DokladVE Is Nothing Then
                rk.DruhDokladu = "FV"
                If r.DokladVE.Kurz <> 0 Then
                    rk.KurzFakturovany = r.DokladVE.Kurz
                Else
                    rk.KurzFakturovany = 1
                End If

                If Not r.DokladVE.Mena Is Nothing Then
                    rk.KodMeny = r.DokladVE.Mena.KodMeny
                    ' The first rate-list entry with the same currency code supplies its mid rate.
                    ' With no match, `KurzOSS` stays 1.
                    If kurzLoss.Count > 0 Then
                        For k = 0 To kurzLoss.Count - 1
                            If kurzLoss(k).KodMeny = r.DokladVE.Mena.KodMeny Then
                                rk.KurzOSS = kurzLoss(k).Stred
                                Exit For
                            End If
                        Next
                    End If
                Else
                    rk.KodMeny = "EUR"
                    rk.KurzOSS = 1
                End If
                If Not r.DokladVE.Typ Is Nothing Then
                    rk.KodStatu = If(Not r.DokladVE.Typ.Stat Is Nothing, r.DokladVE.Typ.Stat.Skratka2, kodStatu)
                End If
            End If

            If Not r.DokladPDFV Is Nothing Then
                rk.DruhDokladu = "PDFV"
                If r.DokladPDFV.Kurz <> 0 Then
                    rk.KurzFakturovany = r.DokladPDFV.Kurz
                Else
                    rk.KurzFakturovany = 1
                End If

                If Not r.DokladPDFV.Mena Is Nothing Then
                    rk.KodMeny = r.DokladPDFV.Mena.KodMeny
                    If kurzLoss.Count > 0 Then
                        For k = 0 To kurzLoss.Count - 1
                            If kurzLoss(k).KodMeny = r.DokladPDFV.Mena.KodMeny Then
                                rk.KurzOSS = kurzLoss(k).Stred
                                Exit For
                            End If
                        Next
                    End If
                Else
                    rk.KodMeny = "EUR"
                    rk.KurzOSS = 1
                End If
                If Not r.DokladPDFV.Typ Is Nothing Then
                    rk.KodStatu = If(Not r.DokladPDFV.Typ.Stat Is Nothing, r.DokladPDFV.Typ.Stat.Skratka2, kodStatu)
                End If
            End If

            rk.HodnotaEUz = r.CelkomEUz
            rk.HodnotaEUd = r.CelkomEUd
            rk.HodnotaCMz = r.CelkomCMz
            rk.HodnotaCMd = r.CelkomCMd

            ' Foreign-currency totals are used when nonzero; otherwise the report-currency totals
            ' are used.
            rk.HodnotaOSz = If(r.CelkomCMz <> 0, r.CelkomCMz, r.CelkomOSz)
            rk.HodnotaOSd = If(r.CelkomCMd <> 0, r.CelkomCMd, r.CelkomOSd)

            If rk.KurzOSS <> 0 Then
                ' When the foreign total is zero, the amount is multiplied by the invoice rate,
                ' then divided by `KurzOSS`. For example, 100 × 2 / 4 = 50. A foreign total of 250
                ' with `KurzOSS` 25 gives 10. A zero `KurzOSS` leaves the amount unconverted.
                rk.HodnotaOSz = (rk.HodnotaOSz * If(rk.HodnotaCMz = 0, rk.KurzFakturovany, 1)) / rk.KurzOSS
                rk.HodnotaOSd = (rk.HodnotaOSd * If(rk.HodnotaCMd = 0, rk.KurzFakturovany, 1)) / rk.KurzOSS
            End If
            ' EUR rows clear their foreign-currency values only after those values have been used
            ' above.
            If rk.KodMeny = "EUR" Then
                rk.HodnotaCMd = 0
                rk.HodnotaCMz = 0
            End If

            ' Rounding goes away from zero at the midpoint, so 12.345 becomes 12.35.
            rk.HodnotaOSz = Math.Round(rk.HodnotaOSz, 2, MidpointRounding.AwayFromZero)
            rk.HodnotaOSd = Math.Round(rk.HodnotaOSd, 2, MidpointRounding.AwayFromZero)

            Vykaz.Riadky.Add(rk)

            i += 1
            ' Skipped documents do not advance the counter, so progress can end below `pocet`.
            ZobrazPriebeh(pocet, i)
        Next
    End Sub

    ''' <summary>
    ''' Matches records whose `DatumVykaz` lies in [DatumOd, DatumDo + 1 day), so the whole last day
    ''' is included, and whose `KodOss` equals the row's `Kod`.
    ''' </summary>
    Public Overrides Function GetCriteriaOssVykazRiadok(riadok As tOssVykazRiadok) As DevExpress.Data.Filtering.CriteriaOperator
        Dim cr1 = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} >= ? And {0} < ?", NameOf(tDokladPEVE.DatumVykaz)), Vykaz.DatumOd.Date, Vykaz.DatumDo.Date.AddDays(1))
        Dim cr2 = DevExpress.Data.Filtering.CriteriaOperator.Parse("KodOss = ?", riadok.Kod)
        Return DevExpress.Data.Filtering.CriteriaOperator.And(cr1, cr2)
    End Function
End Class
