' Fills the fields of an annual tax report form, held in lFdf, from a 26-element decimal table and
' the current application data. Each field is written with lFdf.Nahrad. PripravHlasenieODani2019
' takes the table already prepared on the TlacakHlasenieRZD form. PripravHlasenieODani has the
' form load the table from monthly overviews, and its table indices sit one lower after row 10.
' Both methods follow the same order: header first, then counts, amounts, optional section-2 rows,
' section-3 rows and finally the dates and the preparing user. The form object arrives as the
' untyped Parameter4 and is cast to TlacakHlasenieRZD each time it is used, so any other type
' throws InvalidCastException.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraScheduler.Reporting
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraScheduler
Imports GroupType = DevExpress.XtraScheduler.GroupType
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Docs.Model
Imports ObneDor.EcoSun.Win.Pam

Namespace EcoSun.Win.Pam
Partial Public Class ExportToFDFPam
    Inherits MainExportToFDFPam


    ''' <summary>
    ''' Report variant that reads its figures from lTabulka on the form. Parameter1 to Parameter3
    ''' are not read here.
    ''' </summary>
    Private Sub PripravHlasenieODani2019(ByVal Parameter1 As Integer, ByVal Parameter2 As Integer, ByVal Parameter3 As Boolean, ByVal Parameter4 As Object)

        Dim _urad As tDanovyUrad = Nothing
        Dim _danovyPoplatnik As tOsoba = Nothing

        ' The year is read before the sourceObject check, so the Parameter4 cast runs even when
        ' the method then returns without writing anything.
        Dim _rok As Integer = CType(Parameter4, TlacakHlasenieRZD).RokHlasenia
        If (sourceObject Is Nothing) Then
            Return
        End If
        Dim _organizacia As tOrganizacia = (CType(uow.AplikaciaData, AplikaciaDataEcosun)).Nastavenia.Global.VlastnaOrganizacia
        Dim tabulka(25) As Decimal

        ' The local now refers to the form's table, so the form must expose at least 26 elements
        ' (up to index 25) or the later reads throw IndexOutOfRangeException.
        tabulka = CType(Parameter4, TlacakHlasenieRZD).lTabulka
        ' The header is written before any table field and receives the form, the year, the own
        ' organisation and the two locals that start as Nothing.
        Call HlavickaHlaseniaRZD(Parameter4, _danovyPoplatnik, _rok, _organizacia, _urad)

        ' Count fields go through Decimal.ToString as they are, with no splitting into whole and
        ' hundredths parts.
        lFdf.Nahrad("pocet_stran_IV", tabulka(18).ToString, False)
        lFdf.Nahrad("pocet_stran_V", tabulka(20).ToString, False)

        lFdf.Nahrad("pocet_zamestnancov_IV", tabulka(19).ToString, False)
        lFdf.Nahrad("pocet_zamestnancov_V", tabulka(21).ToString, False)

        ' In this variant, index 23 holds the 33a employee count and 22 its amount. Index 25 holds
        ' the "5" count and 24 its amount.
        lFdf.Nahrad("pocet_zamestnancov_33a", tabulka(23).ToString, False)
        ' Amounts are split into two fields. The whole part is truncated toward zero and made
        ' absolute. The "d" field is the fraction times 100, truncated, made absolute and padded
        ' to two digits. Example: -1234.567 gives "1234" and "56", and 7.05 gives "7" and "05".
        lFdf.Nahrad("v_sume_33a", Math.Abs(Math.Truncate(CDec(tabulka(22)))).ToString, False)
        lFdf.Nahrad("v_sume_33a_d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(22) - Math.Truncate(tabulka(22))) * 100))), False)

        lFdf.Nahrad("pocet_zamestnancov_5", tabulka(25).ToString, False)
        lFdf.Nahrad("v_sume_5", Math.Abs(Math.Truncate(CDec(tabulka(24)))).ToString, False)
        lFdf.Nahrad("v_sume_5_d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(24) - Math.Truncate(tabulka(24))) * 100))), False)


        ' Rows C1_00 to C1_11 map directly to table indices 0 to 11.
        lFdf.Nahrad("C1_00", Math.Abs(Math.Truncate(CDec(tabulka(0)))).ToString, False)
        lFdf.Nahrad("C1_00d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(0) - Math.Truncate(tabulka(0))) * 100))), False)

        lFdf.Nahrad("C1_01", Math.Abs(Math.Truncate(CDec(tabulka(1)))).ToString, False)
        lFdf.Nahrad("C1_01d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(1) - Math.Truncate(tabulka(1))) * 100))), False)

        ' Only rows 02, 03, 05 and 06 get a "z" sign field. For the other rows a negative value
        ' shows only its absolute digits.
        lFdf.Nahrad("C1_02z", IIf(tabulka(2) < 0, "-", "+").ToString, False)
        lFdf.Nahrad("C1_02", Math.Abs(Math.Truncate(CDec(tabulka(2)))).ToString, False)
        lFdf.Nahrad("C1_02d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(2) - Math.Truncate(tabulka(2))) * 100))), False)

        lFdf.Nahrad("C1_03z", IIf(tabulka(3) < 0, "-", "+").ToString, False)
        lFdf.Nahrad("C1_03", Math.Abs(Math.Truncate(CDec(tabulka(3)))).ToString, False)
        lFdf.Nahrad("C1_03d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(3) - Math.Truncate(tabulka(3))) * 100))), False)

        lFdf.Nahrad("C1_04", Math.Abs(Math.Truncate(CDec(tabulka(4)))).ToString, False)
        lFdf.Nahrad("C1_04d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(4) - Math.Truncate(tabulka(4))) * 100))), False)

        lFdf.Nahrad("C1_05z", IIf(tabulka(5) < 0, "-", "+").ToString, False)
        lFdf.Nahrad("C1_05", Math.Abs(Math.Truncate(CDec(tabulka(5)))).ToString, False)
        lFdf.Nahrad("C1_05d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(5) - Math.Truncate(tabulka(5))) * 100))), False)

        lFdf.Nahrad("C1_06z", IIf(tabulka(6) < 0, "-", "+").ToString, False)
        lFdf.Nahrad("C1_06", Math.Abs(Math.Truncate(CDec(tabulka(6)))).ToString, False)
        lFdf.Nahrad("C1_06d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(6) - Math.Truncate(tabulka(6))) * 100))), False)


        lFdf.Nahrad("C1_07", Math.Abs(Math.Truncate(CDec(tabulka(7)))).ToString, False)
        lFdf.Nahrad("C1_07d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(7) - Math.Truncate(tabulka(7))) * 100))), False)

        lFdf.Nahrad("C1_08", Math.Abs(Math.Truncate(CDec(tabulka(8)))).ToString, False)
        lFdf.Nahrad("C1_08d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(8) - Math.Truncate(tabulka(8))) * 100))), False)

        lFdf.Nahrad("C1_09", Math.Abs(Math.Truncate(CDec(tabulka(9)))).ToString, False)
        lFdf.Nahrad("C1_09d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(9) - Math.Truncate(tabulka(9))) * 100))), False)

        lFdf.Nahrad("C1_10", Math.Abs(Math.Truncate(CDec(tabulka(10)))).ToString, False)
        lFdf.Nahrad("C1_10d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(10) - Math.Truncate(tabulka(10))) * 100))), False)

        lFdf.Nahrad("C1_11", Math.Abs(Math.Truncate(CDec(tabulka(11)))).ToString, False)
        lFdf.Nahrad("C1_11d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(11) - Math.Truncate(tabulka(11))) * 100))), False)

        ' Section-2 rows are filled only when the report kind selected on the form has value 3.
        ' Otherwise those fields are left as they are. An empty selection converts to 0 and so
        ' also skips this block.
        If CInt(CType(Parameter4, TlacakHlasenieRZD).BEnumGridLookUpEditDruhVykazu.EditValue) = 3 Then
            Dim DanZRekapitulacie As Decimal = CDec(CType(Parameter4, TlacakHlasenieRZD).BCalcEditHlasenieDRiadok12.EditValue)
            Dim DanNeodpocitane As Decimal = CDec(CType(Parameter4, TlacakHlasenieRZD).BCalcEditHlasenieDRiadok13.EditValue)

            ' These two values come straight from the form's calc edits, not from the table. They
            ' use the same sign, whole-part and hundredths split as the table rows.
            lFdf.Nahrad("C2_12z", IIf(DanZRekapitulacie < 0, "-", "+").ToString, False)
            lFdf.Nahrad("C2_12", Math.Abs(Math.Truncate(DanZRekapitulacie)).ToString, False)
            lFdf.Nahrad("C2_12d", String.Format("{0:0#}", Math.Abs(Math.Truncate((DanZRekapitulacie - Math.Truncate(DanZRekapitulacie)) * 100))), False)

            lFdf.Nahrad("C2_13z", IIf(DanNeodpocitane < 0, "-", "+").ToString, False)
            lFdf.Nahrad("C2_13", Math.Abs(Math.Truncate(DanNeodpocitane)).ToString, False)
            lFdf.Nahrad("C2_13d", String.Format("{0:0#}", Math.Abs(Math.Truncate((DanNeodpocitane - Math.Truncate(DanNeodpocitane)) * 100))), False)
        Else


        End If

        ' Section-3 fields A to F take table indices 12 to 17 in this variant.
        lFdf.Nahrad("C3_A", Math.Abs(Math.Truncate(CDec(tabulka(12)))).ToString, False)
        lFdf.Nahrad("C3_Ad", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(12) - Math.Truncate(tabulka(12))) * 100))), False)

        lFdf.Nahrad("C3_B", Math.Abs(Math.Truncate(CDec(tabulka(13)))).ToString, False)
        lFdf.Nahrad("C3_Bd", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(13) - Math.Truncate(tabulka(13))) * 100))), False)

        lFdf.Nahrad("C3_C", Math.Abs(Math.Truncate(CDec(tabulka(14)))).ToString, False)
        lFdf.Nahrad("C3_Cd", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(14) - Math.Truncate(tabulka(14))) * 100))), False)

        lFdf.Nahrad("C3_D", Math.Abs(Math.Truncate(CDec(tabulka(15)))).ToString, False)
        lFdf.Nahrad("C3_Dd", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(15) - Math.Truncate(tabulka(15))) * 100))), False)


        lFdf.Nahrad("C3_E", Math.Abs(Math.Truncate(CDec(tabulka(16)))).ToString, False)
        lFdf.Nahrad("C3_Ed", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(16) - Math.Truncate(tabulka(16))) * 100))), False)

        lFdf.Nahrad("C3_F", Math.Abs(Math.Truncate(CDec(tabulka(17)))).ToString, False)
        lFdf.Nahrad("C3_Fd", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(17) - Math.Truncate(tabulka(17))) * 100))), False)


        Dim _uzivatel As tUzivatel
        ' The current user decides below whether the "prepared by" name, phone and preparation
        ' date are written.
        _uzivatel = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)

        ' XPO query for the latest DatumVykonaniaRZD among tPamRocneZD records whose Rok equals
        ' the reported year. The string-built criteria give "Max(DatumVykonaniaRZD)" and "Rok=?"
        ' with the year as the parameter.
        Dim maxDatumVyhotovenia As Date = CDate(uow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse(String.Format("Max({0})", "DatumVykonaniaRZD")), CriteriaOperator.Parse(String.Format("{0}=?", "Rok"), _rok)))

        ' If the latest stored date lies in a year before the reported one, today's date fills the
        ' settlement date instead. Example: report 2019 with latest date 2018-12-31 uses today,
        ' while latest 2019-03-15 writes 15, 03, 19.
        If maxDatumVyhotovenia.Year < _rok Then
            lFdf.Nahrad("Datum_zuctovania_den", Now.Day.ToString("00"), False)
            lFdf.Nahrad("Datum_zuctovania_mes", Now.Month.ToString("00"), False)
            lFdf.Nahrad("Datum_zuctovania_rok", Now.Year.ToString.Substring(2), False)

        Else
            ' Day and month are padded to two digits, and Substring(2) keeps the last two digits
            ' of a four-digit year, so 2019 becomes "19".
            lFdf.Nahrad("Datum_zuctovania_den", maxDatumVyhotovenia.Day.ToString("00"), False)
            lFdf.Nahrad("Datum_zuctovania_mes", maxDatumVyhotovenia.Month.ToString("00"), False)
            lFdf.Nahrad("Datum_zuctovania_rok", maxDatumVyhotovenia.Year.ToString.Substring(2), False)

        End If

        ' With no current user, the name, phone and preparation date fields are all left
        ' unwritten. An empty phone alone skips only the phone field.
        If _uzivatel IsNot Nothing Then
            lFdf.Nahrad("Vypracoval", _uzivatel.Meno + " " + _uzivatel.Priezvisko, True)
            If Not String.IsNullOrEmpty(_uzivatel.Telefon) Then
                lFdf.Nahrad("Vypracoval_telefon", _uzivatel.Telefon, False)

            End If

            lFdf.Nahrad("Datum_Vypracovania_den", Now.Day.ToString("00"), False)
            lFdf.Nahrad("Datum_Vypracovania_mes", Now.Month.ToString("00"), False)
            lFdf.Nahrad("Datum_Vypracovania_rok", Now.Year.ToString.Substring(2), False)

        End If

        ' The general form date is always today, whatever the user or stored dates are.
        lFdf.Nahrad("Datum_den", Now.Day.ToString("00"), False)
        lFdf.Nahrad("Datum_mes", Now.Month.ToString("00"), False)
        lFdf.Nahrad("Datum_rok", Now.Year.ToString.Substring(2), False)
    End Sub


    ''' <summary>
    ''' Older report variant that has the form fill a freshly allocated table from monthly
    ''' overviews. Its field names match the 2019 variant, but its indices are shifted and one row
    ''' is missing.
    ''' </summary>
    Private Sub PripravHlasenieODani(ByVal Parameter1 As Integer, ByVal Parameter2 As Integer, ByVal Parameter3 As Boolean, ByVal Parameter4 As Object)
        Dim _urad As tDanovyUrad = Nothing
        Dim _danovyPoplatnik As tOsoba = Nothing

        Dim _rok As Integer = CType(Parameter4, TlacakHlasenieRZD).RokHlasenia
        If (sourceObject Is Nothing) Then
            Return
        End If
        Dim _organizacia As tOrganizacia = (CType(uow.AplikaciaData, AplikaciaDataEcosun)).Nastavenia.Global.VlastnaOrganizacia
        Dim tabulka(25) As Decimal

        ' The form writes the monthly-overview data for the year into the local 26-element array.
        ' All later reads depend on this call having filled it.
        CType(Parameter4, TlacakHlasenieRZD).NacitajDataZMesacnychPrehladov(uow, tabulka, _rok)
        Call HlavickaHlaseniaRZD(Parameter4, _danovyPoplatnik, _rok, _organizacia, _urad)


        ' Here the page and employee counts sit at indices 17 to 20, one lower than in the 2019
        ' variant.
        lFdf.Nahrad("pocet_stran_IV", tabulka(17).ToString, False)
        lFdf.Nahrad("pocet_stran_V", tabulka(19).ToString, False)

        lFdf.Nahrad("pocet_zamestnancov_IV", tabulka(18).ToString, False)
        lFdf.Nahrad("pocet_zamestnancov_V", tabulka(20).ToString, False)
        ' The 33a count (index 22) and its amount (index 21) are written only for years 2018 and
        ' later. The amount goes to fields named v_sume rather than v_sume_33a.
        If _rok >= 2018 Then
            lFdf.Nahrad("pocet_zamestnancov_33a", tabulka(22).ToString, False)

            lFdf.Nahrad("v_sume", Math.Abs(Math.Truncate(CDec(tabulka(21)))).ToString, False)
            lFdf.Nahrad("v_sume_d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(21) - Math.Truncate(tabulka(21))) * 100))), False)
        End If

        ' This variant has rows C1_00 to C1_10 only, mapped to indices 0 to 10. There is no C1_11.
        lFdf.Nahrad("C1_00", Math.Abs(Math.Truncate(CDec(tabulka(0)))).ToString, False)
        lFdf.Nahrad("C1_00d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(0) - Math.Truncate(tabulka(0))) * 100))), False)

        lFdf.Nahrad("C1_01", Math.Abs(Math.Truncate(CDec(tabulka(1)))).ToString, False)
        lFdf.Nahrad("C1_01d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(1) - Math.Truncate(tabulka(1))) * 100))), False)

        lFdf.Nahrad("C1_02z", IIf(tabulka(2) < 0, "-", "+").ToString, False)
        lFdf.Nahrad("C1_02", Math.Abs(Math.Truncate(CDec(tabulka(2)))).ToString, False)
        lFdf.Nahrad("C1_02d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(2) - Math.Truncate(tabulka(2))) * 100))), False)

        lFdf.Nahrad("C1_03z", IIf(tabulka(3) < 0, "-", "+").ToString, False)
        lFdf.Nahrad("C1_03", Math.Abs(Math.Truncate(CDec(tabulka(3)))).ToString, False)
        lFdf.Nahrad("C1_03d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(3) - Math.Truncate(tabulka(3))) * 100))), False)

        lFdf.Nahrad("C1_04", Math.Abs(Math.Truncate(CDec(tabulka(4)))).ToString, False)
        lFdf.Nahrad("C1_04d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(4) - Math.Truncate(tabulka(4))) * 100))), False)

        lFdf.Nahrad("C1_05z", IIf(tabulka(5) < 0, "-", "+").ToString, False)
        lFdf.Nahrad("C1_05", Math.Abs(Math.Truncate(CDec(tabulka(5)))).ToString, False)
        lFdf.Nahrad("C1_05d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(5) - Math.Truncate(tabulka(5))) * 100))), False)

        lFdf.Nahrad("C1_06z", IIf(tabulka(6) < 0, "-", "+").ToString, False)
        lFdf.Nahrad("C1_06", Math.Abs(Math.Truncate(CDec(tabulka(6)))).ToString, False)
        lFdf.Nahrad("C1_06d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(6) - Math.Truncate(tabulka(6))) * 100))), False)

        lFdf.Nahrad("C1_07", Math.Abs(Math.Truncate(CDec(tabulka(7)))).ToString, False)
        lFdf.Nahrad("C1_07d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(7) - Math.Truncate(tabulka(7))) * 100))), False)

        lFdf.Nahrad("C1_08", Math.Abs(Math.Truncate(CDec(tabulka(8)))).ToString, False)
        lFdf.Nahrad("C1_08d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(8) - Math.Truncate(tabulka(8))) * 100))), False)

        lFdf.Nahrad("C1_09", Math.Abs(Math.Truncate(CDec(tabulka(9)))).ToString, False)
        lFdf.Nahrad("C1_09d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(9) - Math.Truncate(tabulka(9))) * 100))), False)


        lFdf.Nahrad("C1_10", Math.Abs(Math.Truncate(CDec(tabulka(10)))).ToString, False)
        lFdf.Nahrad("C1_10d", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(10) - Math.Truncate(tabulka(10))) * 100))), False)

        ' For report kind 3, the section-2 rows are numbered 11 and 12 here. They are read from
        ' the form's Riadok11 and Riadok12 editors instead of DRiadok12 and DRiadok13.
        If CInt(CType(Parameter4, TlacakHlasenieRZD).BEnumGridLookUpEditDruhVykazu.EditValue) = 3 Then
            Dim DanZRekapitulacie As Decimal = CDec(CType(Parameter4, TlacakHlasenieRZD).BCalcEditHlasenieRiadok11.EditValue)
            Dim DanNeodpocitane As Decimal = CDec(CType(Parameter4, TlacakHlasenieRZD).BCalcEditHlasenieRiadok12.EditValue)

            lFdf.Nahrad("C2_11z", IIf(DanZRekapitulacie < 0, "-", "+").ToString, False)
            lFdf.Nahrad("C2_11", Math.Abs(Math.Truncate(DanZRekapitulacie)).ToString, False)
            lFdf.Nahrad("C2_11d", String.Format("{0:0#}", Math.Abs(Math.Truncate((DanZRekapitulacie - Math.Truncate(DanZRekapitulacie)) * 100))), False)

            lFdf.Nahrad("C2_12z", IIf(DanNeodpocitane < 0, "-", "+").ToString, False)
            lFdf.Nahrad("C2_12", Math.Abs(Math.Truncate(DanNeodpocitane)).ToString, False)
            lFdf.Nahrad("C2_12d", String.Format("{0:0#}", Math.Abs(Math.Truncate((DanNeodpocitane - Math.Truncate(DanNeodpocitane)) * 100))), False)
        Else

        End If

        ' Section-3 fields A to F take indices 11 to 16, because the table has no row 11 in
        ' section 1.
        lFdf.Nahrad("C3_A", Math.Abs(Math.Truncate(CDec(tabulka(11)))).ToString, False)
        lFdf.Nahrad("C3_Ad", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(11) - Math.Truncate(tabulka(11))) * 100))), False)

        lFdf.Nahrad("C3_B", Math.Abs(Math.Truncate(CDec(tabulka(12)))).ToString, False)
        lFdf.Nahrad("C3_Bd", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(12) - Math.Truncate(tabulka(12))) * 100))), False)

        lFdf.Nahrad("C3_C", Math.Abs(Math.Truncate(CDec(tabulka(13)))).ToString, False)
        lFdf.Nahrad("C3_Cd", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(13) - Math.Truncate(tabulka(13))) * 100))), False)

        lFdf.Nahrad("C3_D", Math.Abs(Math.Truncate(CDec(tabulka(14)))).ToString, False)
        lFdf.Nahrad("C3_Dd", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(14) - Math.Truncate(tabulka(14))) * 100))), False)


        lFdf.Nahrad("C3_E", Math.Abs(Math.Truncate(CDec(tabulka(15)))).ToString, False)
        lFdf.Nahrad("C3_Ed", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(15) - Math.Truncate(tabulka(15))) * 100))), False)

        lFdf.Nahrad("C3_F", Math.Abs(Math.Truncate(CDec(tabulka(16)))).ToString, False)
        lFdf.Nahrad("C3_Fd", String.Format("{0:0#}", Math.Abs(Math.Truncate((tabulka(16) - Math.Truncate(tabulka(16))) * 100))), False)



        Dim _uzivatel As tUzivatel
        _uzivatel = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)

        ' The settlement date uses the same latest-date lookup and year comparison as the 2019
        ' variant.
        Dim maxDatumVyhotovenia As Date = CDate(uow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse(String.Format("Max({0})", "DatumVykonaniaRZD")), CriteriaOperator.Parse(String.Format("{0}=?", "Rok"), _rok)))

        If maxDatumVyhotovenia.Year < _rok Then
            lFdf.Nahrad("Datum_zuctovania_den", Now.Day.ToString("00"), False)
            lFdf.Nahrad("Datum_zuctovania_mes", Now.Month.ToString("00"), False)
            lFdf.Nahrad("Datum_zuctovania_rok", Now.Year.ToString.Substring(2), False)

        Else
            lFdf.Nahrad("Datum_zuctovania_den", maxDatumVyhotovenia.Day.ToString("00"), False)
            lFdf.Nahrad("Datum_zuctovania_mes", maxDatumVyhotovenia.Month.ToString("00"), False)
            lFdf.Nahrad("Datum_zuctovania_rok", maxDatumVyhotovenia.Year.ToString.Substring(2), False)

        End If
        ' The preparer block follows the same rules as the 2019 variant: it is skipped without a
        ' user, and the phone is written only when non-empty.
        If _uzivatel IsNot Nothing Then
            lFdf.Nahrad("Vypracoval", _uzivatel.Meno + " " + _uzivatel.Priezvisko, True)
            If Not String.IsNullOrEmpty(_uzivatel.Telefon) Then
                lFdf.Nahrad("Vypracoval_telefon", _uzivatel.Telefon, False)

            End If

            lFdf.Nahrad("Datum_Vypracovania_den", Now.Day.ToString("00"), False)
            lFdf.Nahrad("Datum_Vypracovania_mes", Now.Month.ToString("00"), False)
            lFdf.Nahrad("Datum_Vypracovania_rok", Now.Year.ToString.Substring(2), False)

        End If

        ' Today's date is written last, unconditionally.
        lFdf.Nahrad("Datum_den", Now.Day.ToString("00"), False)
        lFdf.Nahrad("Datum_mes", Now.Month.ToString("00"), False)
        lFdf.Nahrad("Datum_rok", Now.Year.ToString.Substring(2), False)

    End Sub

End Class
End Namespace
