' Fills the named fields of an FDF form for the annual report from the TlacakHlasenieRZD dialog,
' the application settings and the database. PripravHlasenieODani2023 is the entry point: it takes
' the reporting year and amount table from the dialog and calls HlavickaHlaseniaRZD to write the
' header. The header covers the report kind, employer identity and address, tax office and
' responsible person. It then writes the amounts, the settlement and preparation dates and the
' preparer. Every value goes out through lFdf.Nahrad with a field name, and the methods share
' lFdf, uow, sourceObject and PouzivatelPam from the inherited class. Dajdesatinne turns the
' hundredths of an amount into a two-digit string, rounding instead of truncating.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Namespace EcoSun.Win.Pam
Partial Public Class ExportToFDFPam
    Inherits MainExportToFDFPam
    ''' <summary>
    ''' Returns only the hundredths part of a value as text. The integer part is split off first,
    ''' then the remainder times 100 is converted with Convert.ToInt32.
    ''' </summary>
    Private Function Dajdesatinne(ByVal in_Hodnota As Decimal) As String
        Dim desatinne As Decimal
        Dim celenecislo As Integer
        If in_Hodnota > 0 Then
            desatinne = Math.Floor(in_Hodnota)
            ' Convert.ToInt32 rounds half to even rather than truncating. For 12.345 the remainder
            ' gives 34.5, which becomes 34, while 12.346 gives 34.6, which becomes 35.
            celenecislo = Convert.ToInt32((in_Hodnota - desatinne) * 100)
        ElseIf in_Hodnota < 0 Then
            ' Ceiling keeps the integer part toward zero for negatives. For -3.75 that is -3, the
            ' remainder -0.75 gives -75, and Abs yields 75, so no minus sign reaches the result.
            desatinne = Math.Ceiling(in_Hodnota)
            celenecislo = Math.Abs(Convert.ToInt32((in_Hodnota - desatinne) * 100))
        Else
            celenecislo = 0
        End If

        ' Pads to two digits, so 0.05 gives "05" and zero gives "00".
        Return celenecislo.ToString.PadLeft(2, "0"c)

    End Function

    ''' <summary>
    ''' Writes the report header fields and returns the employer's tax office and its responsible
    ''' person through the ByRef parameters. Parameter4 must be a TlacakHlasenieRZD.
    ''' </summary>
    Private Sub HlavickaHlaseniaRZD(ByVal Parameter4 As Object, ByRef lZodpovednaOsoba As tOsoba, ByVal lRokHlasenia As Integer, ByRef lZamestnavatel As tOrganizacia, ByRef lAktualnyDanovyUrad As tDanovyUrad)

        ' Report kind 1 marks "dhh" and 2 marks "dhoh". Any other value marks "dhdh", and only in
        ' that case the correction date is written.
        If CType(CType(Parameter4, TlacakHlasenieRZD).BEnumGridLookUpEditDruhVykazu.EditValue, Integer) = 1 Then
            lFdf.Nahrad("dhh", "X", False)
        ElseIf CType(CType(Parameter4, TlacakHlasenieRZD).BEnumGridLookUpEditDruhVykazu.EditValue, Integer) = 2 Then
            lFdf.Nahrad("dhoh", "X", False)
        Else
            lFdf.Nahrad("dhdh", "X", False)
            ' Comparing a Date with Nothing tests against the default date, so an empty date
            ' editor writes no correction date fields.
            If CType(CType(Parameter4, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue, Date) <> Nothing Then
                lFdf.Nahrad("Datum_zistenia_den", String.Format("{0:0#}", CType(CType(Parameter4, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue, Date).Day), False)
                lFdf.Nahrad("Datum_zistenia_mes", String.Format("{0:0#}", CType(CType(Parameter4, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue, Date).Month), False)
                ' Substring(2) keeps the last two digits of a four-digit year, e.g. 2023 gives
                ' "23". The same cut is used for every year field below.
                lFdf.Nahrad("Datum_zistenia_rok", CType(CType(Parameter4, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue, Date).Year.ToString.Substring(2), False)
            End If


        End If


        lFdf.Nahrad("za_rok", lRokHlasenia.ToString.Substring(2), False)

        If Not IsNothing(lZamestnavatel) Then

            lFdf.Nahrad("dic", lZamestnavatel.DIC, False)
            lAktualnyDanovyUrad = lZamestnavatel.DanovyUrad

            ' Before 2018 the tax office name is printed; from 2018 the office only has to exist.
            ' With no office the method ends here, so the contact, legal form and responsible
            ' person fields stay unwritten.
            If lRokHlasenia < 2018 Then
                If Not IsNothing(lAktualnyDanovyUrad) Then
                    lFdf.Nahrad("Danovy_urad", lAktualnyDanovyUrad.Nazov, True)
                Else
                    Exit Sub
                End If
            ElseIf IsNothing(lAktualnyDanovyUrad) Then
                Exit Sub
            End If

            Dim lTelefon As String
            Dim lFax As String
            Dim lMail As String

            ' A physical-person employer takes its name, titles, address and contacts from
            ' FyzickaOsoba; every other case, including an unset PravnySubjekt, uses the
            ' organisation's own name, address and contacts.
            If DataSpolFun.MaHodnotu(lZamestnavatel.PravnySubjekt) AndAlso lZamestnavatel.PravnySubjekt() = EnumPravnySubjekt.Fyzický Then

                lFdf.Nahrad("FO_priezvisko", lZamestnavatel?.FyzickaOsoba?.Priezvisko, True)
                lFdf.Nahrad("FO_meno", lZamestnavatel?.FyzickaOsoba?.Meno, True)
                lFdf.Nahrad("FO_titulpred", lZamestnavatel?.FyzickaOsoba?.Titul?.Titul, True)
                lFdf.Nahrad("FO_titulza", lZamestnavatel?.FyzickaOsoba?.TitulZa?.TitulZa, True)
#Disable Warning BC42016 ' Konverzia typu "String" na typ "Long".
                If lZamestnavatel.FyzickaOsoba IsNot Nothing AndAlso lZamestnavatel.FyzickaOsoba.PostovaAdresa IsNot Nothing Then
                    lFdf.Nahrad("Sidlo_ulica", lZamestnavatel.FyzickaOsoba.PostovaAdresa.Ulica, True)
                    lFdf.Nahrad("Sidlo_cislo", lZamestnavatel.FyzickaOsoba.PostovaAdresa.Supisne, True)
                    If Not String.IsNullOrEmpty(lZamestnavatel.FyzickaOsoba.PostovaAdresa.PSC) Then
                        ' Spaces are stripped from the postal code, so "811 01" becomes "81101".
                        ' An empty code writes a single space instead.
                        lFdf.Nahrad("Sidlo_psc", lZamestnavatel.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
                    Else
                        lFdf.Nahrad("Sidlo_psc", " ", True)
                    End If

                    lFdf.Nahrad("Sidlo_obec", lZamestnavatel.FyzickaOsoba.PostovaAdresa.Mesto, True)
                    If lZamestnavatel.FyzickaOsoba.PostovaAdresa.Stat IsNot Nothing Then
                        lFdf.Nahrad("Sidlo_stat", lZamestnavatel.FyzickaOsoba.PostovaAdresa.Stat.Stat, True)
                    End If
                End If
                lTelefon = lZamestnavatel?.FyzickaOsoba?.Telefon?.Cislo
                lFax = lZamestnavatel?.FyzickaOsoba?.Fax?.Cislo
                lMail = lZamestnavatel?.FyzickaOsoba?.Mail?.Cislo
#Enable Warning BC42016 ' Konverzia typu "String" na typ "Long".

            Else

                lFdf.Nahrad("PO_meno", lZamestnavatel?.Nazov, True)

                If lZamestnavatel.PostovaAdresa IsNot Nothing Then
                    lFdf.Nahrad("Sidlo_ulica", lZamestnavatel.PostovaAdresa.Ulica, True)
                    lFdf.Nahrad("Sidlo_cislo", lZamestnavatel.PostovaAdresa.Supisne, True)
                    If Not String.IsNullOrEmpty(lZamestnavatel.PostovaAdresa.PSC) Then
                        lFdf.Nahrad("Sidlo_psc", lZamestnavatel.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
                    Else
                        lFdf.Nahrad("Sidlo_psc", " ", True)
                    End If
                    lFdf.Nahrad("Sidlo_obec", lZamestnavatel.PostovaAdresa.Mesto, True)
                    If lZamestnavatel.PostovaAdresa.Stat IsNot Nothing Then
                        lFdf.Nahrad("Sidlo_stat", lZamestnavatel.PostovaAdresa.Stat.Stat, True)
                    End If

                End If
                lTelefon = lZamestnavatel?.Telefon?.Cislo
                lFax = lZamestnavatel?.Fax?.Cislo
                lMail = lZamestnavatel?.Mail?.Cislo


            End If

            ' Phone and e-mail are written only when present, and the phone is passed with False
            ' while the e-mail is passed with True.
            If Not String.IsNullOrEmpty(lTelefon) Then lFdf.Nahrad("Sidlo_telefon", lTelefon, False)

            If Not String.IsNullOrEmpty(lMail) Then lFdf.Nahrad("Sidlo_email", lMail, True)


        End If

        ' Legal form comes from the global settings' own organisation, not from lZamestnavatel, so
        ' it is written even when no employer was passed.
        Dim lPravnaForma As tPravnaForma = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma

        If Not IsNothing(lPravnaForma) Then
            lFdf.Nahrad("PO_pravna_forma", lPravnaForma.PravnaFormaKod, True)

        End If

        ' Needs lAktualnyDanovyUrad to be set. When an employer is given, the exits above
        ' guarantee that before this line runs.
        lZodpovednaOsoba = lAktualnyDanovyUrad.ZodpovednaOsoba


        If Not IsNothing(lZodpovednaOsoba) Then


            lFdf.Nahrad("UD_priezvisko", lZodpovednaOsoba.Priezvisko, True)
            lFdf.Nahrad("UD_meno", lZodpovednaOsoba.Meno, True)
            lFdf.Nahrad("UD_titulpred", lZodpovednaOsoba?.Titul?.Titul, True)
            lFdf.Nahrad("UD_titulza", lZodpovednaOsoba?.TitulZa?.TitulZa, True)
            Dim lRodneCislo As String = lZodpovednaOsoba.RodneCislo

            If Not String.IsNullOrEmpty(lRodneCislo) Then
                ' The birth number is split into all but its last four characters and the last
                ' four. A 10-character value gives 6 + 4 and a 9-character one gives 5 + 4.
                lFdf.Nahrad("UD_rcpred", lRodneCislo.Substring(0, lRodneCislo.Length - 4), False)
                lFdf.Nahrad("UD_rcza", lRodneCislo.Substring(lRodneCislo.Length - 4, 4), False)
            End If

#Disable Warning BC42016 ' Konverzia typu "String" na typ "Long".
            If lZodpovednaOsoba.PostovaAdresa IsNot Nothing Then
                lFdf.Nahrad("UD_ulica", lZodpovednaOsoba.PostovaAdresa.Ulica, True)
                lFdf.Nahrad("UD_cislo", lZodpovednaOsoba.PostovaAdresa.Supisne, False)

                If Not String.IsNullOrEmpty(lZodpovednaOsoba.PostovaAdresa.PSC) Then
                    lFdf.Nahrad("UD_psc", lZodpovednaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), False)
                End If


                lFdf.Nahrad("UD_obec", lZodpovednaOsoba.PostovaAdresa.Mesto, True)

                If lZodpovednaOsoba.PostovaAdresa.Stat IsNot Nothing Then
                    lFdf.Nahrad("UD_stat", lZodpovednaOsoba.PostovaAdresa.Stat.Stat, True)
                End If


            End If
#Enable Warning BC42016 ' Konverzia typu "String" na typ "Long".


            ' Responsible-person phone and e-mail come from PouzivatelPam, not from the person
            ' record.
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then lFdf.Nahrad("UD_telefon", PouzivatelPam.Telefon, False)
            If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then lFdf.Nahrad("UD_email", PouzivatelPam.Mail, True)

        End If


    End Sub


    ''' <summary>
    ''' Builds the whole report. It reads the year and the amount table from the dialog in
    ''' Parameter4, writes the header, then the counts, amounts, dates and preparer, in that order.
    ''' </summary>
    Private Sub PripravHlasenieODani2023(Parameter1 As Integer, Parameter2 As Integer, Parameter3 As Boolean, Parameter4 As Object)

        Dim lAktualnyDanovyUrad As tDanovyUrad = Nothing
        Dim lZodpovednaOsoba As tOsoba = Nothing
        Dim lRokHlasenia As Integer = CType(Parameter4, TlacakHlasenieRZD).RokHlasenia
        Dim lHlavnaOrganizacia As tOrganizacia
        ' Without a source object nothing is written, not even the header.
        If sourceObject Is Nothing Then Exit Sub
        lHlavnaOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        Dim lTabulka(25) As Decimal
        ' The declared array is replaced by the dialog's table. Indices up to 27 are read below,
        ' so that table must hold at least 28 values.
        lTabulka = CType(Parameter4, TlacakHlasenieRZD).lTabulka
        HlavickaHlaseniaRZD(Parameter4, lZodpovednaOsoba, lRokHlasenia, lHlavnaOrganizacia, lAktualnyDanovyUrad)

        ' Counts are written with plain ToString, with no split into whole and decimal parts.
        lFdf.Nahrad("pocet_stran_IV", lTabulka(20).ToString, False)
        lFdf.Nahrad("pocet_stran_V", lTabulka(22).ToString, False)

        lFdf.Nahrad("pocet_zamestnancov_IV", lTabulka(21).ToString, False)
        lFdf.Nahrad("pocet_zamestnancov_V", lTabulka(23).ToString, False)

        lFdf.Nahrad("pocet_zamestnancov_33a", lTabulka(24).ToString, False)
        ' Amounts are split into a whole field and a two-digit decimal field, both without sign
        ' and both truncated. For -1234.567 the whole part is "1234" and the decimal part is
        ' Truncate(-56.7) = -56, giving "56".
        lFdf.Nahrad("v_sume_33a", Math.Abs(Math.Truncate(lTabulka(25))).ToString, False)
        lFdf.Nahrad("v_sume_33a_d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(25) - Math.Truncate(lTabulka(25))) * 100))), False)
        lFdf.Nahrad("pocet_zamestnancov_5", lTabulka(26).ToString, False)
        lFdf.Nahrad("v_sume_5", Math.Abs(Math.Truncate(lTabulka(27))).ToString, False)
        lFdf.Nahrad("v_sume_5_d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(27) - Math.Truncate(lTabulka(27))) * 100))), False)

        lFdf.Nahrad("C1_00", Math.Abs(Math.Truncate(lTabulka(0))).ToString, False)
        lFdf.Nahrad("C1_00d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(0) - Math.Truncate(lTabulka(0))) * 100))), False)
        lFdf.Nahrad("C1_01", Math.Abs(Math.Truncate(lTabulka(1))).ToString, False)
        lFdf.Nahrad("C1_01d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(1) - Math.Truncate(lTabulka(1))) * 100))), False)
        ' Rows that may go negative get a separate sign field, "-" below zero and "+" for zero or
        ' more. The magnitude then follows in the usual whole and decimal fields.
        lFdf.Nahrad("C1_02z", IIf(lTabulka(2) < 0, "-", "+").ToString, False)
        lFdf.Nahrad("C1_02", Math.Abs(Math.Truncate(lTabulka(2))).ToString, False)
        lFdf.Nahrad("C1_02d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(2) - Math.Truncate(lTabulka(2))) * 100))), False)
        lFdf.Nahrad("C1_03z", IIf(lTabulka(3) < 0, "-", "+").ToString, False)
        lFdf.Nahrad("C1_03", Math.Abs(Math.Truncate(lTabulka(3))).ToString, False)
        lFdf.Nahrad("C1_03d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(3) - Math.Truncate(lTabulka(3))) * 100))), False)
        lFdf.Nahrad("C1_04", Math.Abs(Math.Truncate(lTabulka(4))).ToString, False)
        lFdf.Nahrad("C1_04d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(4) - Math.Truncate(lTabulka(4))) * 100))), False)
        lFdf.Nahrad("C1_05z", IIf(lTabulka(5) < 0, "-", "+").ToString, False)
        lFdf.Nahrad("C1_05", Math.Abs(Math.Truncate(lTabulka(5))).ToString, False)
        lFdf.Nahrad("C1_05d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(5) - Math.Truncate(lTabulka(5))) * 100))), False)
        lFdf.Nahrad("C1_06z", IIf(lTabulka(6) < 0, "-", "+").ToString, False)
        lFdf.Nahrad("C1_06", Math.Abs(Math.Truncate(lTabulka(6))).ToString, False)
        lFdf.Nahrad("C1_06d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(6) - Math.Truncate(lTabulka(6))) * 100))), False)
        lFdf.Nahrad("C1_07", Math.Abs(Math.Truncate(lTabulka(7))).ToString, False)
        lFdf.Nahrad("C1_07d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(7) - Math.Truncate(lTabulka(7))) * 100))), False)
        lFdf.Nahrad("C1_08", Math.Abs(Math.Truncate(lTabulka(8))).ToString, False)
        lFdf.Nahrad("C1_08d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(8) - Math.Truncate(lTabulka(8))) * 100))), False)
        lFdf.Nahrad("C1_09", Math.Abs(Math.Truncate(lTabulka(9))).ToString, False)
        lFdf.Nahrad("C1_09d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(9) - Math.Truncate(lTabulka(9))) * 100))), False)
        lFdf.Nahrad("C1_10", Math.Abs(Math.Truncate(lTabulka(10))).ToString, False)
        lFdf.Nahrad("C1_10d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(10) - Math.Truncate(lTabulka(10))) * 100))), False)
        lFdf.Nahrad("C1_11", Math.Abs(Math.Truncate(lTabulka(11))).ToString, False)
        lFdf.Nahrad("C1_11d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(11) - Math.Truncate(lTabulka(11))) * 100))), False)

        ' Only for report kind 3 are rows 12 and 13 printed, taken from the dialog's calc editors.
        ' Table slots 12 and 13 are never read.
        If CType(CType(Parameter4, TlacakHlasenieRZD).BEnumGridLookUpEditDruhVykazu.EditValue, Integer) = 3 Then
            Dim lHodnota12 As Decimal = CType(CType(Parameter4, TlacakHlasenieRZD).BCalcEditHlasenieDRiadok12.EditValue, Decimal)
            Dim lHodnota13 As Decimal = CType(CType(Parameter4, TlacakHlasenieRZD).BCalcEditHlasenieDRiadok13.EditValue, Decimal)

            lFdf.Nahrad("C2_12z", IIf(lHodnota12 < 0, "-", "+").ToString, False)
            lFdf.Nahrad("C2_12", Math.Abs(Math.Truncate(lHodnota12)).ToString, False)
            lFdf.Nahrad("C2_12d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lHodnota12 - Math.Truncate(lHodnota12)) * 100))), False)
            lFdf.Nahrad("C2_13z", IIf(lHodnota13 < 0, "-", "+").ToString, False)
            lFdf.Nahrad("C2_13", Math.Abs(Math.Truncate(lHodnota13)).ToString, False)
            lFdf.Nahrad("C2_13d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lHodnota13 - Math.Truncate(lHodnota13)) * 100))), False)

        End If
        lFdf.Nahrad("C3_A", Math.Abs(Math.Truncate(lTabulka(14))).ToString, False)
        lFdf.Nahrad("C3_Ad", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(14) - Math.Truncate(lTabulka(14))) * 100))), False)
        lFdf.Nahrad("C3_B", Math.Abs(Math.Truncate(lTabulka(15))).ToString, False)
        lFdf.Nahrad("C3_Bd", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(15) - Math.Truncate(lTabulka(15))) * 100))), False)
        lFdf.Nahrad("C3_C", Math.Abs(Math.Truncate(lTabulka(16))).ToString, False)
        lFdf.Nahrad("C3_Cd", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(16) - Math.Truncate(lTabulka(16))) * 100))), False)
        lFdf.Nahrad("C3_D", Math.Abs(Math.Truncate(lTabulka(17))).ToString, False)
        lFdf.Nahrad("C3_Dd", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(17) - Math.Truncate(lTabulka(17))) * 100))), False)
        lFdf.Nahrad("C3_E", Math.Abs(Math.Truncate(lTabulka(18))).ToString, False)
        lFdf.Nahrad("C3_Ed", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(18) - Math.Truncate(lTabulka(18))) * 100))), False)
        lFdf.Nahrad("C3_F", Math.Abs(Math.Truncate(lTabulka(19))).ToString, False)
        lFdf.Nahrad("C3_Fd", String.Format("{0:0#}", Math.Abs(Math.Truncate((lTabulka(19) - Math.Truncate(lTabulka(19))) * 100))), False)


        Dim lPouzivatel As tUzivatel = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)

        ' The settlement date is written only when table value 23 is non-zero.
        If lTabulka(23) <> 0 Then
            ' Finds the latest DatumVykonaniaRZD among tPamRocneZD records whose Rok equals the
            ' reporting year, using XPO criteria evaluated in the unit of work.
            Dim lPouzivatelDatumVykonaniaPamRocneZD As Date = CType(uow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse(String.Format("Max({0})", "DatumVykonaniaRZD")), CriteriaOperator.Parse(String.Format("{0}=?", "Rok"), lRokHlasenia)), Date)

            ' A result whose year is below the reporting year falls back to today's date. For
            ' example, a latest date in 2022 while reporting 2023 prints today instead.
            If lPouzivatelDatumVykonaniaPamRocneZD.Year < lRokHlasenia Then
                lFdf.Nahrad("Datum_zuctovania_den", Now.Day.ToString("00"), False)
                lFdf.Nahrad("Datum_zuctovania_mes", Now.Month.ToString("00"), False)
                lFdf.Nahrad("Datum_zuctovania_rok", Now.Year.ToString.Substring(2), False)
            Else

                lFdf.Nahrad("Datum_zuctovania_den", lPouzivatelDatumVykonaniaPamRocneZD.Day.ToString("00"), False)
                lFdf.Nahrad("Datum_zuctovania_mes", lPouzivatelDatumVykonaniaPamRocneZD.Month.ToString("00"), False)
                lFdf.Nahrad("Datum_zuctovania_rok", lPouzivatelDatumVykonaniaPamRocneZD.Year.ToString.Substring(2), False)
            End If

        End If

        ' The preparer block writes the current user's full name, optional phone and today's date.
        ' It is skipped when no current user is found for the unit of work.
        If Not IsNothing(lPouzivatel) Then

            lFdf.Nahrad("Vypracoval", lPouzivatel.Meno & " " & lPouzivatel.Priezvisko, True)


            If Not String.IsNullOrEmpty(lPouzivatel.Telefon) Then lFdf.Nahrad("Vypracoval_telefon", lPouzivatel.Telefon, False)
            lFdf.Nahrad("Datum_Vypracovania_den", Now.Day.ToString("00"), False)
            lFdf.Nahrad("Datum_Vypracovania_mes", Now.Month.ToString("00"), False)
            lFdf.Nahrad("Datum_Vypracovania_rok", Now.Year.ToString.Substring(2), False)
        End If

        ' The form date is always today, independent of the reporting year or any stored date.
        lFdf.Nahrad("Datum_den", Now.Day.ToString("00"), False)
        lFdf.Nahrad("Datum_mes", Now.Month.ToString("00"), False)
        lFdf.Nahrad("Datum_rok", Now.Year.ToString.Substring(2), False)
    End Sub
End Class
End Namespace
