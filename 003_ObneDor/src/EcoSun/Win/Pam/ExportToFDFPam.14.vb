' Fills the fields of a form-data (FDF) document for an employment relationship, taken from
' sourceObject, through repeated lFdf.Nahrad calls. PripravZapoctovyList writes the employer city,
' today's date, employee identity and address, and the employment dates. It then writes up to six
' absence periods, the years and days worked, the termination reason and up to eight wage
' deductions. Absences and deductions beyond those slots are appended to one note string, which is
' written last to the Poznamka field. OdpracovaneRokyDni supplies the years-and-days split of the
' employment period.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam

Partial Public Class ExportToFDFPam
    Inherits MainExportToFDFPam

    Public Sub PripravZapoctovyList()
        ' Without a source object nothing is filled and the form keeps its existing values.
        If sourceObject Is Nothing Then Return
        Dim up As tPamPracovnyPomer = DirectCast(sourceObject, tPamPracovnyPomer)

        lFdf.Nahrad("Text1", DirectCast(up.Zamestnavatel, tOrganizaciaBase)?.FakturacnaAdresa?.Mesto, True)
        lFdf.Nahrad("Text2", Now.Date.ToString("dd.MM."), False)
        lFdf.Nahrad("Text2Rok", Now.Date.ToString("yy"), False)

        lFdf.Nahrad("Text4", DirectCast(up.Zamestnanec, tOsoba).DatumNarodenia.ToString("dd.MM.yyyy"), False)
        lFdf.Nahrad("Text5", DirectCast(up.Zamestnanec, tOsoba).CeleMeno, True)

        lFdf.Nahrad("Text6", DirectCast(up.Zamestnanec, tOsoba)?.PostovaAdresa?.CelaAdresa, True)

        lFdf.Nahrad("Text7", up.Zaciatok.ToString("dd.MM.yyyy"), False)
        ' Text8 is set only when an end date passes both checks, so an open-ended employment
        ' leaves it unset.
        If up.Koniec IsNot Nothing AndAlso up.Koniec <> Nothing Then
            lFdf.Nahrad("Text8", up.Koniec.Value.ToString("dd.MM.yyyy"), False)
        End If
        lFdf.Nahrad("Text9", DirectCast(up.Zamestnanec, tOsoba).CeleMeno, True)

        ' Pracovna neschopnost
        Dim lDatOd As Date
        ' By default the absence search starts on the first day of the application's current
        ' period (year and month). When the employment has an end date, it starts one year before
        ' that date instead.
        lDatOd = New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, uow.AplikaciaData.ROT.Obdobie, 1)
        If up.Koniec IsNot Nothing Then
            lDatOd = up.Koniec.Value.AddYears(-1)
        End If

        Dim lNepritomnosti As XPQuery(Of tPamNepritomnost) = New XPQuery(Of tPamNepritomnost)(uow)
        ' The query keeps only non-hourly absences of this employment that start on or after
        ' lDatOd, ordered by start date. ToList brings them into memory so the next filter runs
        ' client side.
        Dim lZoznam = lNepritomnosti.Where(Function(a) a.PracPomer.Oid = up.Oid AndAlso a.ObdobieOd >= lDatOd AndAlso a.HodinovaNepritomnost = False).OrderBy(Function(a) a.ObdobieOd).Select(Function(a) New With {a.ObdobieOd, a.ObdobieDo, a.DruhNepritomnosti}).ToList
        ' The pipe on both sides of the code keeps matches exact: a code of 7 matches only "|7|"
        ' and never the 7 inside "|72|".
        lZoznam = lZoznam.FindAll(Function(x) "|0|2|7|72|".Contains("|" & CInt(x.DruhNepritomnosti).ToString & "|"))

        Dim lPoradie As Integer = 1
        Dim lIndex As Integer = 11
        Dim lPoznamka As String = "Poznámka\r\n"
        ' Only six absence rows fit on the form, so a continuation heading is added to the note
        ' when there are more.
        If lZoznam.Count > 6 Then lPoznamka = lPoznamka & "Pracovná neschopnosť - pokračovanie:" & "\r\n"
        For Each lNep In lZoznam
            ' Each row uses four field numbers: start date, end date, day count and one skipped
            ' field. Rows begin at Text11, Text15 and so on up to Text31, which ends before Text34
            ' used for years worked.
            If lPoradie < 7 Then
                lFdf.Nahrad("Text" & lIndex.ToString, lNep.ObdobieOd.ToString("dd.MM.yyyy"), False)
                lIndex += 1
                ' An absence with no end date is treated as running to the employment end. If
                ' there is no employment end either, the end date and day fields stay empty.
                If lNep.ObdobieDo = Nothing Then
                    If up.Koniec IsNot Nothing Then
                        lFdf.Nahrad("Text" & lIndex.ToString, up.Koniec.Value.ToString("dd.MM.yyyy"), False)
                    End If
                Else
                    lFdf.Nahrad("Text" & lIndex.ToString, lNep.ObdobieDo.ToString("dd.MM.yyyy"), False)
                End If
                lIndex += 1
                If lNep.ObdobieDo = Nothing Then
                    If up.Koniec IsNot Nothing Then
                        lFdf.Nahrad("Text" & lIndex.ToString, CStr((up.Koniec.Value - lNep.ObdobieOd).Days + 1), False)
                    End If
                Else
                    ' Days are counted inclusively: 01.03 to 05.03 gives 4 + 1 = 5.
                    lFdf.Nahrad("Text" & lIndex.ToString, CStr((lNep.ObdobieDo - lNep.ObdobieOd).Days + 1), False)
                End If
                lIndex += 2
            Else
                lPoznamka &= String.Concat("Od: ", lNep.ObdobieOd.ToString("dd.MM.yyyy"), "      do: ", lNep.ObdobieDo.ToString("dd.MM.yyyy"), "       kalendárne dni: ", (lNep.ObdobieDo - lNep.ObdobieOd).Days + 1, "\r\n")
            End If
            lPoradie += 1
        Next
        If lZoznam.Count > 6 Then lPoznamka &= "\r\n"

        ' Odpracovane roky a dni
        Dim lDatumDo As Date
        If up.Koniec IsNot Nothing AndAlso up.Koniec <> Nothing Then
            lDatumDo = up.Koniec.Value
        Else
            ' With no end date, service is counted to the last day of the current period, for
            ' example year 2024 and period 2 giving 01.02.2024 + 1 month - 1 day = 29.02.2024.
            lDatumDo = New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(1).AddDays(-1)
        End If

        ' Only elements 0 (years) and 1 (days) are filled. If the start date is after lDatumDo,
        ' both stay 0.
        Dim lRokyDni(2) As Integer
        OdpracovaneRokyDni(lRokyDni, up.Zaciatok, lDatumDo)
        lFdf.Nahrad("Text34", lRokyDni(0).ToString, False)
        lFdf.Nahrad("Text35", lRokyDni(1).ToString, False)
        Dim lRokyText As String = " rokov a "
        ' Slovak number agreement: 1 takes the singular, 2 to 4 take one plural form, and 0 or 5
        ' and more take the other. For example, 3 years and 1 day gives " roky a " and " deň".
        If lRokyDni(0) = 1 Then
            lRokyText = " rok a "
        ElseIf lRokyDni(0) > 1 AndAlso lRokyDni(0) < 5 Then
            lRokyText = " roky a "
        End If
        Dim lDniText As String = " dní"
        If lRokyDni(1) = 1 Then
            lDniText = " deň"
        ElseIf lRokyDni(1) > 1 AndAlso lRokyDni(1) < 5 Then
            lDniText = " dni"
        End If
        lFdf.Nahrad("Text36", Retazce.DecimalToText(lRokyDni(0)) & lRokyText & Retazce.DecimalToText(lRokyDni(1)) & lDniText, True)
        If Not IsNothing(up.DovodSkoncenia) Then lFdf.Nahrad("Text37", up.DovodSkoncenia.Popis, True)

        ' Zrazky zo mzdy
        lPoradie = 1
        ' Each of the first eight deductions fills nine consecutive fields starting at Text44: row
        ' number, six amount columns, description and creditor.
        lIndex = 44
        Dim lTriedenie As New SortingCollection
        lTriedenie.Add(New SortProperty("PoradieRiadku", SortingDirection.Ascending))
        ' The current sort order of the deductions is kept here and restored after the loop, so
        ' the collection is left ordered as it was.
        Dim lPovodneTriedenie As SortingCollection = up.Zamestnanec.Zrazky.Sorting
        up.PamELDP.Sorting = lTriedenie
        If up.Zamestnanec.Zrazky.Count > 0 Then lPoznamka = lPoznamka & "Zrážky zo mzdy - pokračovanie:" & "\r\n"
        For Each lZrazka As tPamZrazky In up.Zamestnanec.Zrazky
            If lPoradie < 9 Then
                lFdf.Nahrad("Text" & lIndex.ToString, lPoradie.ToString, False)
                lIndex += 1
                ' An amount appears only in the column its type and kind select, and every other
                ' column gets 0. Replacing the comma writes amounts formatted with a comma decimal
                ' separator with a dot.
                lFdf.Nahrad("Text" & lIndex.ToString, IIf(lZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky And lZrazka.DruhZrazky < 2, lZrazka.Zrazka.ToString.Replace(",", "."), 0).ToString, False)
                lIndex += 1
                lFdf.Nahrad("Text" & lIndex.ToString, IIf(lZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky And "2,3".Contains(lZrazka.DruhZrazky.ToString), lZrazka.Zostatok.ToString.Replace(",", "."), 0).ToString, False)
                lIndex += 1
                lFdf.Nahrad("Text" & lIndex.ToString, IIf(lZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky And lZrazka.DruhZrazky < 4, lZrazka.Zrazene.ToString.Replace(",", "."), 0).ToString, False)
                lIndex += 1
                ' In Visual Basic, And binds tighter than Or. This reads as (mandatory deduction
                ' with kind above 3) Or an agreement deduction.
                lFdf.Nahrad("Text" & lIndex.ToString, IIf(lZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky And lZrazka.DruhZrazky > 3 Or lZrazka.TypZrazky = enumTypZrazky.Dohoda, lZrazka.Zostatok.ToString.Replace(",", "."), 0).ToString, False)
                lIndex += 1
                lFdf.Nahrad("Text" & lIndex.ToString, IIf(lZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky And lZrazka.DruhZrazky > 3 Or lZrazka.TypZrazky = enumTypZrazky.Dohoda, lZrazka.Zrazene.ToString.Replace(",", "."), 0).ToString, False)
                lIndex += 1
                lFdf.Nahrad("Text" & lIndex.ToString, IIf(lZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky And lZrazka.DruhZrazky > 3 Or lZrazka.TypZrazky = enumTypZrazky.Dohoda, lZrazka.Zrazka.ToString.Replace(",", "."), 0).ToString, False)
                lIndex += 1
                lFdf.Nahrad("Text" & lIndex.ToString, lZrazka.Popis, True)
                lIndex += 1
                If Not IsNothing(lZrazka.Veritel) Then lFdf.Nahrad("Text" & lIndex.ToString, DirectCast(lZrazka.Veritel, tOrganizaciaBase).Nazov, True)
                lIndex += 1
            Else
                ' Deductions past the eighth go to the note as text lines, using the same column
                ' selection as the form fields.
                lPoznamka &= String.Concat("Bežné výživ: ", IIf(lZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky And lZrazka.DruhZrazky < 2, lZrazka.Zrazka.ToString, "\t"), "  Dlžné výživ: ", IIf(lZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky And "2,3".Contains(lZrazka.DruhZrazky.ToString), lZrazka.Zostatok.ToString("n2"), "\t"), "  Zrazené: ", IIf(lZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky And lZrazka.DruhZrazky < 4, lZrazka.Zrazene.ToString("n2"), "\t"))
                lPoznamka &= String.Concat("  Ostat: ", IIf(lZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky And lZrazka.DruhZrazky > 3 Or lZrazka.TypZrazky = enumTypZrazky.Dohoda, lZrazka.Zostatok.ToString, 0), "  Zrazené: ", IIf(lZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky And lZrazka.DruhZrazky > 3 Or lZrazka.TypZrazky = enumTypZrazky.Dohoda, lZrazka.Zrazene.ToString("n2"), "\t"))
                lPoznamka &= String.Concat("  Mes.zrážka: ", IIf(lZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky And lZrazka.DruhZrazky > 3 Or lZrazka.TypZrazky = enumTypZrazky.Dohoda, lZrazka.Zrazka.ToString, 0), "\r\n")
            End If
            lPoradie += 1
        Next
        up.Zamestnanec.Zrazky.Sorting = lPovodneTriedenie

        ' The note collects the continuation text from both loops, so it is written only after
        ' both are done.
        lFdf.Nahrad("Poznamka", lPoznamka, True)

    End Sub

    ''' <summary>
    ''' Splits the period into whole years up to the last anniversary of the start date on or before
    ''' lDatumDo, plus the inclusive days after it. The result is written into the caller's array.
    ''' </summary>
    Private Sub OdpracovaneRokyDni(ByRef in_RokyDni As Integer(), lDatumOd As Date, lDatumDo As Date)
        If lDatumOd > lDatumDo Then Return
        Dim lRok As Decimal = lDatumDo.Year
        Dim lVyrocie As Date
        ' A 29 February start uses 28 February as the anniversary in a year not divisible by 4.
        If lDatumOd.Month = 2 AndAlso lDatumOd.Day = 29 AndAlso CInt(lRok) Mod 4 <> 0 Then
            lVyrocie = New Date(CInt(lRok), lDatumOd.Month, lDatumOd.Day - 1)
        Else
            lVyrocie = New Date(CInt(lRok), lDatumOd.Month, lDatumOd.Day)
        End If
        ' If this year's anniversary falls after the end date, the previous year's is used, with
        ' the day clamped to that month's length. For example, start 15.03.2010 and end 10.02.2024
        ' give anniversary 15.03.2023, so 13 years and (10.02.2024 - 15.03.2023).Days + 1 = 333
        ' days.
        If lVyrocie > lDatumDo Then lVyrocie = New Date(CInt(lRok - 1), lDatumOd.Month, Math.Min(lDatumOd.Day, Date.DaysInMonth(CInt(lRok - 1), lDatumOd.Month)))
        in_RokyDni(0) = lVyrocie.Year - lDatumOd.Year
        in_RokyDni(1) = (lDatumDo - lVyrocie).Days + 1
    End Sub

End Class

End Namespace
