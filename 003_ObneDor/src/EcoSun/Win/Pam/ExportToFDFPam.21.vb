' Fills FDF form fields for several statistical and payroll reports by passing field names and
' values to lFdf.Nahrad, and fills a quarterly overview panel on a TlacakELDP screen.
' PripravUNP_01 reads the year's tPamPracUNP101 record through the unit of work. The two Praca
' preparers instead take their values from the StatVykazPraca row held by the TlacakStatistiky
' passed as Parameter4. Header values come from the application year and period, the organisation,
' the global settings and PouzivatelPam. The remaining helpers count inclusive days, turn absence
' enum names into text and split a phone number into prefix and local number.
Imports DevExpress.Data.Filtering
Imports DevExpress.Pdf
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam

    Partial Public Class ExportToFDFPam
        Inherits MainExportToFDFPam

#Region "Variables"

#End Region

#Region "OCH"

#End Region

        ''' <summary>
        ''' Copies in_Hodnoty into the group's calc editors in layout order, then sets the quarterly
        ''' bonus and premium fields on in_Me. The array needs an element for each bCalcEdit found.
        ''' In quarter-end months it must also reach index 24.
        ''' </summary>
        Public Sub NaplnGroupPrehlad(ByRef in_Me As TlacakELDP, in_Mesiac As Integer, in_Group As LayoutControlGroup, in_Hodnoty() As Decimal)
            ' Position in in_Hodnoty. It advances only when a value is written, so items that are
            ' not calc editors use up no value.
            Dim mIndex As Integer = 0
            Dim mLayoutControlItem As bLayoutControlItem
            ' A missing array returns before Neprepocitavaj is touched, so the flag keeps its
            ' earlier value.
            If IsNothing(in_Hodnoty) Then Exit Sub
            ' Raised for the duration of all the writes below and lowered again at the end of the
            ' method.
            in_Me.Neprepocitavaj = True
            For Each mLayoutControlItem In in_Group.Items
                ' Exact type comparison: items of a derived layout type are skipped, and
                ' subclasses of bCalcEdit are skipped the same way at the control level.
                If mLayoutControlItem.GetType() = GetType(bLayoutControlItem) Then
                    If Not IsNothing(mLayoutControlItem.Control) Then
                        If mLayoutControlItem.Control.GetType() = GetType(bCalcEdit) Then
                            DirectCast(mLayoutControlItem.Control, bCalcEdit).EditValue = in_Hodnoty(mIndex)
                            mIndex += 1
                        End If
                    End If
                End If
            Next
            ' The pipe delimiters make this an exact month match. Month 3 gives "|3|", which is
            ' found, while month 2 gives "|2|", which does not occur inside "|12|".
            If "|3|6|9|12|".Contains("|" & in_Mesiac.ToString & "|") Then
                in_Me.BCheckEditPoukazanieBonusu.Enabled = True
                in_Me.BCheckEditZamPremia.Enabled = True
                ' The quarter and year labels are set only when the amount at index 16 or 17 is
                ' nonzero; otherwise they keep whatever they already held.
                If in_Hodnoty(16) <> 0 Then in_Me.BCalcEditBonusZaStvrtrok.EditValue = DatoveFunkciePAM.DajKvartal(in_Mesiac)
                ' Takes the application year string from its third character onward and stores it
                ' as an integer, so "2019" yields 19.
                If in_Hodnoty(17) <> 0 Then in_Me.BCalcEditZamPremiaZaStvrtrok.EditValue = CInt(DirectCast(DirectCast(in_Me.Uow, UnitOfWorkSun).AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToString.Substring(2))
                in_Me.BCalcEditPreplatokBonus.EditValue = in_Hodnoty(16)
                in_Me.BCalcEditPreplatokPremia.EditValue = in_Hodnoty(17)
                in_Me.BCalcEditBonusSuma.EditValue = in_Hodnoty(23)
                in_Me.BCalcEditZamPremiaSuma.EditValue = in_Hodnoty(24)
            Else
                ' Outside quarter-end months the checkboxes are disabled and only the two sums are
                ' zeroed; the overpayment and quarter fields are left as they were.
                in_Me.BCheckEditPoukazanieBonusu.Enabled = False
                in_Me.BCheckEditZamPremia.Enabled = False
                in_Me.BCalcEditBonusSuma.EditValue = 0
                in_Me.BCalcEditZamPremiaSuma.EditValue = 0
            End If
            in_Me.Neprepocitavaj = False
        End Sub

        'PAM
        Private Sub PripravUNP_01(Optional ByVal Parameter1 As Integer = 1, Optional ByVal Parameter2 As Integer = 1, Optional ByVal Parameter3 As Boolean = False, Optional ByVal Parameter4 As Object = Nothing)
            ' Looks up the tPamPracUNP101 record whose Rok equals the application year; without
            ' one the form is left unfilled.
            Dim FormularA7 As tPamPracUNP101 = uow.FindObject(Of tPamPracUNP101)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamPracUNP101.Rok)), DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok))
            If IsNothing(FormularA7) Then Exit Sub
            ' The organisation comes from the global settings; a null Global yields Nothing here
            ' through the null-conditional operator.
            Dim mOrganizacia As tOrganizacia = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia
            Dim mNastaveniaGlobal As tNastaveniaEcoSunGlobal = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
            lFdf.Nahrad("Rok", DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)
            ' The period is zero-padded to two characters, so period 3 becomes "03".
            lFdf.Nahrad("Mesiac", DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie.ToString.PadLeft(2, "0"c))
            'ak je rok>= 2018 tak treba napisat rok aj dvojcislo
            If DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger >= 2018 Then lFdf.Nahrad("Rok2", DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.Substring(2))
            lFdf.Nahrad("ICO", mOrganizacia.ICO)
            lFdf.Nahrad("Firma", mOrganizacia.NazovSidlo)
            ' Finds the municipality by an exact name match on the organisation's postal city.
            ' Both district fields are written only when a municipality is found, each with the
            ' same OkresKod, which is Nothing if it has no Okres.
            Dim mMesto As tObce = uow.FindObject(Of tObce)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tObce.NazovObce)), mOrganizacia.PostovaAdresa.Mesto))
            If Not IsNothing(mMesto) Then lFdf.Nahrad("OkresKod", mMesto.Okres?.OkresKod)
            If Not IsNothing(mMesto) Then lFdf.Nahrad("KodOkresu", mMesto.Okres?.OkresKod)
            ' Contact details are read from PouzivatelPam here without a check, whereas the Praca
            ' preparers write them only when PouzivatelPam is set.
            lFdf.Nahrad("Vyplnil", $"{PouzivatelPam.Meno} {PouzivatelPam.Priezvisko}")
            lFdf.Nahrad("telefon", PouzivatelPam.Telefon)
            lFdf.Nahrad("email", PouzivatelPam.Mail)
            ' The submission date is today's date with two-digit day and month, separated by dots.
            lFdf.Nahrad("Odoslane", Date.Today.ToString("dd.MM.yyyy"))
            lFdf.Nahrad("SKNace", mNastaveniaGlobal.SkNaceFirmy?.Acronym)
            'prva strana
            lFdf.Nahrad("Riadok01", FormularA7.Riadok01.ToString)
            ' Riadok01 through Riadok68 are copied one to one from the record's properties of the
            ' same name through their default ToString, so the text follows each property's type
            ' and the current culture.
            lFdf.Nahrad("Riadok02", FormularA7.Riadok02.ToString)
            lFdf.Nahrad("Riadok03", FormularA7.Riadok03.ToString)
            lFdf.Nahrad("Riadok04", FormularA7.Riadok04.ToString)
            lFdf.Nahrad("Riadok05", FormularA7.Riadok05.ToString)
            lFdf.Nahrad("Riadok06", FormularA7.Riadok06.ToString)
            lFdf.Nahrad("Riadok07", FormularA7.Riadok07.ToString)
            lFdf.Nahrad("Riadok08", FormularA7.Riadok08.ToString)
            lFdf.Nahrad("Riadok09", FormularA7.Riadok09.ToString)
            lFdf.Nahrad("Riadok10", FormularA7.Riadok10.ToString)
            lFdf.Nahrad("Riadok11", FormularA7.Riadok11.ToString)
            lFdf.Nahrad("Riadok12", FormularA7.Riadok12.ToString)
            lFdf.Nahrad("Riadok13", FormularA7.Riadok13.ToString)
            lFdf.Nahrad("Riadok14", FormularA7.Riadok14.ToString)
            lFdf.Nahrad("Riadok15", FormularA7.Riadok15.ToString)
            lFdf.Nahrad("Riadok16", FormularA7.Riadok16.ToString)
            lFdf.Nahrad("Riadok17", FormularA7.Riadok17.ToString)
            lFdf.Nahrad("Riadok18", FormularA7.Riadok18.ToString)
            lFdf.Nahrad("Riadok19", FormularA7.Riadok19.ToString)
            lFdf.Nahrad("Riadok20", FormularA7.Riadok20.ToString)
            lFdf.Nahrad("Riadok21", FormularA7.Riadok21.ToString)
            lFdf.Nahrad("Riadok22", FormularA7.Riadok22.ToString)
            lFdf.Nahrad("Riadok23", FormularA7.Riadok23.ToString)
            'druha strana
            lFdf.Nahrad("Riadok24", FormularA7.Riadok24.ToString)
            lFdf.Nahrad("Riadok25", FormularA7.Riadok25.ToString)
            lFdf.Nahrad("Riadok26", FormularA7.Riadok26.ToString)
            lFdf.Nahrad("Riadok27", FormularA7.Riadok27.ToString)
            lFdf.Nahrad("Riadok28", FormularA7.Riadok28.ToString)
            lFdf.Nahrad("Riadok29", FormularA7.Riadok29.ToString)
            lFdf.Nahrad("Riadok30", FormularA7.Riadok30.ToString)
            lFdf.Nahrad("Riadok31", FormularA7.Riadok31.ToString)
            lFdf.Nahrad("Riadok32", FormularA7.Riadok32.ToString)
            lFdf.Nahrad("Riadok33", FormularA7.Riadok33.ToString)
            lFdf.Nahrad("Riadok34", FormularA7.Riadok34.ToString)
            lFdf.Nahrad("Riadok35", FormularA7.Riadok35.ToString)
            lFdf.Nahrad("Riadok36", FormularA7.Riadok36.ToString)
            lFdf.Nahrad("Riadok37", FormularA7.Riadok37.ToString)
            lFdf.Nahrad("Riadok38", FormularA7.Riadok38.ToString)
            lFdf.Nahrad("Riadok39", FormularA7.Riadok39.ToString)
            lFdf.Nahrad("Riadok40", FormularA7.Riadok40.ToString)
            lFdf.Nahrad("Riadok41", FormularA7.Riadok41.ToString)
            lFdf.Nahrad("Riadok42", FormularA7.Riadok42.ToString)
            lFdf.Nahrad("Riadok43", FormularA7.Riadok43.ToString)
            lFdf.Nahrad("Riadok44", FormularA7.Riadok44.ToString)
            lFdf.Nahrad("Riadok45", FormularA7.Riadok45.ToString)
            lFdf.Nahrad("Riadok46", FormularA7.Riadok46.ToString)
            lFdf.Nahrad("Riadok47", FormularA7.Riadok47.ToString)
            lFdf.Nahrad("Riadok48", FormularA7.Riadok48.ToString)
            'tretia strana
            lFdf.Nahrad("Riadok49", FormularA7.Riadok49.ToString)
            lFdf.Nahrad("Riadok50", FormularA7.Riadok50.ToString)
            lFdf.Nahrad("Riadok51", FormularA7.Riadok51.ToString)
            lFdf.Nahrad("Riadok52", FormularA7.Riadok52.ToString)
            lFdf.Nahrad("Riadok53", FormularA7.Riadok53.ToString)
            lFdf.Nahrad("Riadok54", FormularA7.Riadok54.ToString)
            lFdf.Nahrad("Riadok55", FormularA7.Riadok55.ToString)
            lFdf.Nahrad("Riadok56", FormularA7.Riadok56.ToString)
            lFdf.Nahrad("Riadok57", FormularA7.Riadok57.ToString)
            lFdf.Nahrad("Riadok58", FormularA7.Riadok58.ToString)
            lFdf.Nahrad("Riadok59", FormularA7.Riadok59.ToString)
            lFdf.Nahrad("Riadok60", FormularA7.Riadok60.ToString)
            lFdf.Nahrad("Riadok61", FormularA7.Riadok61.ToString)
            lFdf.Nahrad("Riadok62", FormularA7.Riadok62.ToString)
            lFdf.Nahrad("Riadok63", FormularA7.Riadok63.ToString)
            lFdf.Nahrad("Riadok64", FormularA7.Riadok64.ToString)
            lFdf.Nahrad("Riadok65", FormularA7.Riadok65.ToString)
            lFdf.Nahrad("Riadok66", FormularA7.Riadok66.ToString)
            lFdf.Nahrad("Riadok67", FormularA7.Riadok67.ToString)
            lFdf.Nahrad("Riadok68", FormularA7.Riadok68.ToString)
        End Sub ' PripravUNP_01

        'PAM
        Private Sub PripravPracaB2_04(Optional ByVal Parameter1 As Integer = 1, Optional ByVal Parameter2 As Integer = 1, Optional ByVal Parameter3 As Boolean = False, Optional ByVal Parameter4 As Object = Nothing)
            ' Parameter4 must be a TlacakStatistiky, and its lRiadokVykazu row supplies every
            ' value. A missing argument or row leaves the form unfilled, and a non-null argument
            ' of another type makes DirectCast throw InvalidCastException.
            If Parameter4 Is Nothing Then Exit Sub
            Dim mRiadokVykazu As StatVykazPraca = DirectCast(Parameter4, TlacakStatistiky).lRiadokVykazu
            If mRiadokVykazu Is Nothing Then Exit Sub
            lFdf.Nahrad("obdobie", mRiadokVykazu.Obdobie)
            lFdf.Nahrad("mesiac", mRiadokVykazu.Mesiac)
            ' ICO is trimmed and left-padded with zeros to at least six characters, so " 12345"
            ' becomes "012345"; longer values stay as they are.
            If Not String.IsNullOrEmpty(mRiadokVykazu.Ico) Then lFdf.Nahrad("ico", mRiadokVykazu.Ico.Trim().PadLeft(6, "0"c))
            ' The organisation name and address share one field, joined by a comma and a space.
            lFdf.Nahrad("firma", mRiadokVykazu.Organizacia & ", " & mRiadokVykazu.Adresa, True)
            lFdf.Nahrad("kodokresu", mRiadokVykazu.KodOkresu)
            If Not IsNothing(PouzivatelPam) Then
                lFdf.Nahrad("vyplnil", String.Concat(PouzivatelPam.Meno, " ", PouzivatelPam.Priezvisko), True)
                lFdf.Nahrad("telefon", PouzivatelPam.Telefon, True)
                lFdf.Nahrad("email", PouzivatelPam.Mail, True)
            End If
            ' Unlike PripravPraca2_04, the submission date is taken from the row rather than from
            ' the current date.
            lFdf.Nahrad("odoslane", mRiadokVykazu.DatumOdoslania)
            lFdf.Nahrad("hodiny", mRiadokVykazu.Hodiny)
            lFdf.Nahrad("minuty", mRiadokVykazu.Minuty)
            Dim mNastaveniaPAM As tNastaveniaPamGlobal = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
            Dim mNastaveniaGlobal As tNastaveniaEcoSunGlobal = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
            ' An SK NACE code on the row takes priority, and its activity name is written only if
            ' HlavnaCinnost is filled. Otherwise the code and note come from the global
            ' SkNaceFirmy, and nothing is written when that is also missing.
            If Not String.IsNullOrEmpty(mRiadokVykazu.SkNace) Then
                lFdf.Nahrad("sknace", mRiadokVykazu.SkNace)
                If Not String.IsNullOrEmpty(mRiadokVykazu.HlavnaCinnost) Then lFdf.Nahrad("nazovcinnosti", mRiadokVykazu.HlavnaCinnost, True)
            Else
                If Not IsNothing(mNastaveniaGlobal.SkNaceFirmy) Then
                    lFdf.Nahrad("sknace", mNastaveniaGlobal.SkNaceFirmy.Acronym)
                    lFdf.Nahrad("nazovcinnosti", mNastaveniaGlobal.SkNaceFirmy.Note, True)
                End If
            End If
            ' The form's tab143 fields are filled from the row's Tab5_1 to Tab5_11: the first
            ' three with one decimal place, the rest rounded to whole numbers. The custom format
            ' has no group separator and keeps at least one integer digit, so 0.04 prints as "0.0"
            ' and 7.6 as "8". The decimal mark follows the current culture.
            lFdf.Nahrad("tab143_01", $"{mRiadokVykazu.Tab5_1:############0.0}")
            lFdf.Nahrad("tab143_02", $"{mRiadokVykazu.Tab5_2:############0.0}")
            lFdf.Nahrad("tab143_03", $"{mRiadokVykazu.Tab5_3:############0.0}")
            lFdf.Nahrad("tab143_04", $"{mRiadokVykazu.Tab5_4:############0}")
            lFdf.Nahrad("tab143_05", $"{mRiadokVykazu.Tab5_5:############0}")
            lFdf.Nahrad("tab143_06", $"{mRiadokVykazu.Tab5_6:############0}")
            lFdf.Nahrad("tab143_07", $"{mRiadokVykazu.Tab5_7:############0}")
            lFdf.Nahrad("tab143_08", $"{mRiadokVykazu.Tab5_8:############0}")
            lFdf.Nahrad("tab143_09", $"{mRiadokVykazu.Tab5_9:############0}")
            lFdf.Nahrad("tab143_10", $"{mRiadokVykazu.Tab5_10:############0}")
            lFdf.Nahrad("tab143_11", $"{mRiadokVykazu.Tab5_11:############0}")
        End Sub ' PripravPracaB2_04

        'PAM
        Private Sub PripravPraca2_04(Optional ByVal Parameter1 As Integer = 1, Optional ByVal Parameter2 As Integer = 1, Optional ByVal Parameter3 As Boolean = False, Optional ByVal Parameter4 As Object = Nothing)
            If Parameter4 Is Nothing Then Exit Sub
            Dim mRiadokVykazu As StatVykazPraca = DirectCast(Parameter4, TlacakStatistiky).lRiadokVykazu
            If mRiadokVykazu Is Nothing Then Exit Sub
            'hlavicka
            If DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger >= 2019 Then
                ' Rok and Rok2 are written only for years 2019 and later; Rok2 is the two
                ' characters after the first two, for instance "19" from "2019".
                lFdf.Nahrad("Rok", DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)
                lFdf.Nahrad("Rok2", DirectCast(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.Substring(2, 2))
            End If
            lFdf.Nahrad("Mesiac", mRiadokVykazu.Mesiac)
            ' Obdobie is derived from the row's month text through ToInteger and DajKvartal; an
            ' empty month leaves Obdobie unset.
            If Not String.IsNullOrEmpty(mRiadokVykazu.Mesiac) Then
                Dim mKvartal As Integer = DatoveFunkciePAM.DajKvartal(mRiadokVykazu.Mesiac.ToInteger)
                lFdf.Nahrad("Obdobie", mKvartal.ToString())
            End If
            If Not String.IsNullOrEmpty(mRiadokVykazu.Ico) Then lFdf.Nahrad("Ico", mRiadokVykazu.Ico.Trim().PadLeft(6, "0"c))
            ' DoplnkovyKod keeps its first two characters after trimming, so "07X" gives "07". A
            ' trimmed value shorter than two characters makes Substring throw
            ' ArgumentOutOfRangeException.
            If Not String.IsNullOrEmpty(mRiadokVykazu.DoplnkovyKod) Then lFdf.Nahrad("DoplnkovyKod", mRiadokVykazu.DoplnkovyKod.Trim().Substring(0, 2))
            lFdf.Nahrad("Organizacia", mRiadokVykazu.Organizacia)
            lFdf.Nahrad("Adresa", mRiadokVykazu.Adresa)
            'textformular
            lFdf.Nahrad("KodOkresu", mRiadokVykazu.KodOkresu)
            ' KodOkresu is written twice with the same value, and again below under the Okres
            ' field name.
            lFdf.Nahrad("KodOkresu", mRiadokVykazu.KodOkresu)
            If Not IsNothing(PouzivatelPam) Then
                lFdf.Nahrad("FormularVyplnil", String.Concat(PouzivatelPam.Meno, " ", PouzivatelPam.Priezvisko), True)
                lFdf.Nahrad("Telefon", PouzivatelPam.Telefon, True)
                lFdf.Nahrad("Email", PouzivatelPam.Mail, True)
            End If
            ' The submission date is the current date in dd.MM.yyyy form, not the row's
            ' DatumOdoslania.
            lFdf.Nahrad("OdoslaneDna", Now.ToString("dd.MM.yyyy"))
            lFdf.Nahrad("Hodiny", mRiadokVykazu.Hodiny)
            lFdf.Nahrad("Minuty", mRiadokVykazu.Minuty)
            Dim mNastaveniaPAM As tNastaveniaPamGlobal = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
            Dim mNastaveniaGlobal As tNastaveniaEcoSunGlobal = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
            ' Here the SK NACE code comes only from the global settings; the row's SkNace is not
            ' consulted.
            If Not IsNothing(mNastaveniaGlobal.SkNaceFirmy) Then lFdf.Nahrad("SkNace", mNastaveniaGlobal.SkNaceFirmy.Acronym)
            lFdf.Nahrad("Okres", mRiadokVykazu.KodOkresu)
            ' Tab5_1 to Tab5_20 all use two decimal places with no group separator, so 1234.5
            ' prints as "1234.50", with the culture's decimal mark.
            lFdf.Nahrad("Tab5_1", $"{mRiadokVykazu.Tab5_1:############0.00}".ToString())
            lFdf.Nahrad("Tab5_2", $"{mRiadokVykazu.Tab5_2:############0.00}".ToString())
            lFdf.Nahrad("Tab5_3", $"{mRiadokVykazu.Tab5_3:############0.00}".ToString())
            lFdf.Nahrad("Tab5_4", $"{mRiadokVykazu.Tab5_4:############0.00}".ToString())
            lFdf.Nahrad("Tab5_5", $"{mRiadokVykazu.Tab5_5:############0.00}".ToString())
            lFdf.Nahrad("Tab5_6", $"{mRiadokVykazu.Tab5_6:############0.00}".ToString())
            lFdf.Nahrad("Tab5_7", $"{mRiadokVykazu.Tab5_7:############0.00}".ToString())
            lFdf.Nahrad("Tab5_8", $"{mRiadokVykazu.Tab5_8:############0.00}".ToString())
            lFdf.Nahrad("Tab5_9", $"{mRiadokVykazu.Tab5_9:############0.00}".ToString())
            lFdf.Nahrad("Tab5_10", $"{mRiadokVykazu.Tab5_10:############0.00}".ToString())
            lFdf.Nahrad("Tab5_11", $"{mRiadokVykazu.Tab5_11:############0.00}".ToString())
            lFdf.Nahrad("Tab5_12", $"{mRiadokVykazu.Tab5_12:############0.00}".ToString())
            lFdf.Nahrad("Tab5_13", $"{mRiadokVykazu.Tab5_13:############0.00}".ToString())
            lFdf.Nahrad("Tab5_14", $"{mRiadokVykazu.Tab5_14:############0.00}".ToString())
            lFdf.Nahrad("Tab5_15", $"{mRiadokVykazu.Tab5_15:############0.00}".ToString())
            lFdf.Nahrad("Tab5_16", $"{mRiadokVykazu.Tab5_16:############0.00}".ToString())
            lFdf.Nahrad("Tab5_17", $"{mRiadokVykazu.Tab5_17:############0.00}".ToString())
            lFdf.Nahrad("Tab5_18", $"{mRiadokVykazu.Tab5_18:############0.00}".ToString())
            lFdf.Nahrad("Tab5_19", $"{mRiadokVykazu.Tab5_19:############0.00}".ToString())
            lFdf.Nahrad("Tab5_20", $"{mRiadokVykazu.Tab5_20:############0.00}".ToString())
        End Sub ' PripravPraca2_04

        ''' <summary>
        ''' Counts calendar days with both ends included, so the same date twice gives 1 and the 1st
        ''' to the 30th of a month gives 30. TimeSpan.Days drops any partial day left by time
        ''' components, and an end before the start yields zero or less.
        ''' </summary>
        Private Function DajPocKalDni(ByVal in_Od As Date, ByVal in_Do As Date) As Integer
            Return (in_Do - in_Od).Days + 1
        End Function

        'PAM
        Private Function DajDovodNepritomnosti(in_enumDP As enumDruhNepritomnosti) As String
            Dim mVysledok As String = ""
            ' Turns the enum member name into text by replacing underscores with spaces, so a
            ' member A_B becomes "A B". A value with no named member comes out as its number.
            mVysledok = in_enumDP.ToString.Replace("_", " ")
            Return mVysledok
        End Function ' DajDovodNepritomnosti

        ''' <summary>
        ''' Splits a phone number into area prefix and local number, both returned through ByRef. An
        ''' empty number clears both; otherwise slashes are removed and an international prefix is
        ''' stripped before the split.
        ''' </summary>
        Private Sub Predvolba(ByRef in_TelCislo As String, ByRef in_TelPredvolba As String)
            If String.IsNullOrEmpty(in_TelCislo) Then
                in_TelCislo = String.Empty
                in_TelPredvolba = String.Empty
            Else
                in_TelCislo = in_TelCislo.Replace("/", String.Empty)
                ' When a prefix is already supplied, the number must be longer than it. Otherwise
                ' both are cleared and the method stops there.
                If Not String.IsNullOrEmpty(in_TelPredvolba) Then
                    If Not (in_TelCislo.Length > in_TelPredvolba.Length) Then
                        in_TelCislo = String.Empty
                        in_TelPredvolba = String.Empty
                        Exit Sub
                    End If
                End If
                Dim mDlzkaPredAlebo As Integer = 0
                ' Removes three characters for a "+42" start and four for "0042" or "++42". The
                ' checks run in order on the already shortened string.
                If in_TelCislo.StartsWith("+42") Then in_TelCislo = in_TelCislo.Substring(3)
                If in_TelCislo.StartsWith("0042") Or in_TelCislo.StartsWith("++42") Then in_TelCislo = in_TelCislo.Substring(4)
                ' The prefix length is 2 for numbers starting "02", 4 for "09" and 3 for any other
                ' start. For example, "0212345678" splits into "02" and "12345678", and
                ' "0912/345678" into "0912" and "345678".
                If in_TelCislo.StartsWith("02") Then mDlzkaPredAlebo = 2
                If in_TelCislo.StartsWith("09") Then mDlzkaPredAlebo = 4
                If mDlzkaPredAlebo = 0 Then mDlzkaPredAlebo = 3
                ' The string needs at least as many characters as the prefix length here, or
                ' Substring throws ArgumentOutOfRangeException.
                in_TelPredvolba = in_TelCislo.Substring(0, mDlzkaPredAlebo)
                in_TelCislo = in_TelCislo.Substring(mDlzkaPredAlebo)
                ' The local part is cut to its first eight characters.
                If in_TelCislo.Length > 8 Then in_TelCislo = in_TelCislo.Substring(0, 8)
            End If
        End Sub ' Predvolba

    End Class

End Namespace
