' Fills FDF form fields for two printed confirmations from the employment record in sourceObject,
' writing each value through lFdf.Nahrad under a fixed field name. The first method combines
' employer and employee data with choices read from a TlacakELDP panel that the caller passes in.
' The second lists up to ten deduction rows loaded through uow. Both rely on inherited state:
' sourceObject, lFdf, uow and PouzivatelPam must be set before either is called. Neither method
' writes the resulting document out itself.
Imports System.Globalization
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public Class ExportToFDFPam
    Inherits MainExportToFDFPam

    ''' <summary>
    ''' Returns without writing anything when there is no source record or no panel. in_Panel is
    ''' cast to TlacakELDP, so an object of any other type fails at the cast.
    ''' </summary>
    Public Sub PripravPotvrdenieTrvaniePP(ByVal in_TlacVZ As Integer, ByRef in_Panel As Object)
        If sourceObject Is Nothing Then Exit Sub
        If IsNothing(in_Panel) Then Exit Sub

        Dim lPracPomer As tPamPracovnyPomer
        Dim lPanel As TlacakELDP

        lPanel = CType(in_Panel, TlacakELDP)
        lPracPomer = CType(sourceObject, tPamPracovnyPomer)

        Dim lIndex As Integer = 0
        Dim lPocSloupcu As Integer = 0

        ' tab Pam
        lFdf.Nahrad("zamestnavatel", lPracPomer.Zamestnavatel.Nazov, True)
        ' The null-conditional passes Nothing as the value when the employer has no postal
        ' address, instead of throwing.
        lFdf.Nahrad("sidlozamestnavatela", lPracPomer.Zamestnavatel.PostovaAdresa?.CelaAdresa, True)
        lFdf.Nahrad("icozamestnavatela", lPracPomer.Zamestnavatel.ICO, True)
        lFdf.Nahrad("zamestnanec", lPracPomer.Zamestnanec.Meno & Chr(32) & lPracPomer.Zamestnanec.Priezvisko, True)
        ' The title field is written only when a title object exists; otherwise it stays
        ' untouched.
        If Not IsNothing(lPracPomer.Zamestnanec.Titul) Then lFdf.Nahrad("titul", lPracPomer.Zamestnanec.Titul.Titul, False)
        lFdf.Nahrad("rodnecislo", lPracPomer.Zamestnanec.RodneCislo, False)
        lFdf.Nahrad("adresazamestnanca", lPracPomer.Zamestnanec.AdresaZamestnanca?.CelaAdresa, True)

        ' Each of the day checkboxes D01 to D31 becomes "O" when checked and an empty string
        ' otherwise, so field d05 shows a mark only if box D05 is ticked.
        lFdf.Nahrad("d01", CStr(IIf(lPanel.D01.Checked = True, "O", "")), False)
        lFdf.Nahrad("d02", CStr(IIf(lPanel.D02.Checked = True, "O", "")), False)
        lFdf.Nahrad("d03", CStr(IIf(lPanel.D03.Checked = True, "O", "")), False)
        lFdf.Nahrad("d04", CStr(IIf(lPanel.D04.Checked = True, "O", "")), False)
        lFdf.Nahrad("d05", CStr(IIf(lPanel.D05.Checked = True, "O", "")), False)
        lFdf.Nahrad("d06", CStr(IIf(lPanel.D06.Checked = True, "O", "")), False)
        lFdf.Nahrad("d07", CStr(IIf(lPanel.D07.Checked = True, "O", "")), False)
        lFdf.Nahrad("d08", CStr(IIf(lPanel.D08.Checked = True, "O", "")), False)
        lFdf.Nahrad("d09", CStr(IIf(lPanel.D09.Checked = True, "O", "")), False)
        lFdf.Nahrad("d10", CStr(IIf(lPanel.D10.Checked = True, "O", "")), False)
        lFdf.Nahrad("d11", CStr(IIf(lPanel.D11.Checked = True, "O", "")), False)
        lFdf.Nahrad("d12", CStr(IIf(lPanel.D12.Checked = True, "O", "")), False)
        lFdf.Nahrad("d13", CStr(IIf(lPanel.D13.Checked = True, "O", "")), False)
        lFdf.Nahrad("d14", CStr(IIf(lPanel.D14.Checked = True, "O", "")), False)
        lFdf.Nahrad("d15", CStr(IIf(lPanel.D15.Checked = True, "O", "")), False)
        lFdf.Nahrad("d16", CStr(IIf(lPanel.D16.Checked = True, "O", "")), False)
        lFdf.Nahrad("d17", CStr(IIf(lPanel.D17.Checked = True, "O", "")), False)
        lFdf.Nahrad("d18", CStr(IIf(lPanel.D18.Checked = True, "O", "")), False)
        lFdf.Nahrad("d19", CStr(IIf(lPanel.D19.Checked = True, "O", "")), False)
        lFdf.Nahrad("d20", CStr(IIf(lPanel.D20.Checked = True, "O", "")), False)
        lFdf.Nahrad("d21", CStr(IIf(lPanel.D21.Checked = True, "O", "")), False)
        lFdf.Nahrad("d22", CStr(IIf(lPanel.D22.Checked = True, "O", "")), False)
        lFdf.Nahrad("d23", CStr(IIf(lPanel.D23.Checked = True, "O", "")), False)
        lFdf.Nahrad("d24", CStr(IIf(lPanel.D24.Checked = True, "O", "")), False)
        lFdf.Nahrad("d25", CStr(IIf(lPanel.D25.Checked = True, "O", "")), False)
        lFdf.Nahrad("d26", CStr(IIf(lPanel.D26.Checked = True, "O", "")), False)
        lFdf.Nahrad("d27", CStr(IIf(lPanel.D27.Checked = True, "O", "")), False)
        lFdf.Nahrad("d28", CStr(IIf(lPanel.D28.Checked = True, "O", "")), False)
        lFdf.Nahrad("d29", CStr(IIf(lPanel.D29.Checked = True, "O", "")), False)
        lFdf.Nahrad("d30", CStr(IIf(lPanel.D30.Checked = True, "O", "")), False)
        lFdf.Nahrad("d31", CStr(IIf(lPanel.D31.Checked = True, "O", "")), False)

        ' Hours get two decimals, then any comma becomes a dot and spaces are removed, so 12.5
        ' gives "12.50" whether the current culture uses a dot or a comma as its decimal
        ' separator.
        lFdf.Nahrad("odpracovalfirma", CStr(String.Format("{0:############0.00}", lPanel.BCalcEditOdpracVoFirme.EditValue)).ToString.Replace(",", ".").Replace(" ", String.Empty), False)
        lFdf.Nahrad("odpracovalmimofirmu", CStr(String.Format("{0:############0.00}", lPanel.BCalcEditOdpracMimoFirmu.EditValue)).ToString.Replace(",", ".").Replace(" ", String.Empty), False)
        lFdf.Nahrad("odpracovalsubytovanim", CStr(String.Format("{0:############0.00}", lPanel.BCalcEditSUbytovanim.EditValue)).ToString.Replace(",", ".").Replace(" ", String.Empty), False)

        ' Each date is written only when MaHodnotu reports a value in the editor. The MMM part is
        ' the current culture's abbreviated month name.
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(lPanel.BDateEditDoPrace.EditValue) Then lFdf.Nahrad("datumdoprace", CDate(lPanel.BDateEditDoPrace.EditValue).ToString("dd.MMM.yyyy"), False)
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(lPanel.BDateEditDomov.EditValue) Then lFdf.Nahrad("prichoddomov", CDate(lPanel.BDateEditDomov.EditValue).ToString("dd.MMM.yyyy"), False)

        lFdf.Nahrad("neodpracoval", CStr(String.Format("{0:############0.00}", lPanel.BCalcEditNeodpracvoval.EditValue)).ToString.Replace(",", ".").Replace(" ", String.Empty), False)

        lFdf.Nahrad("mesiac", lPanel.CheckedComboBoxEditMesiac.EditValue.ToString, False)
        ' Takes the single character at index 3 of the year text, so "2024" yields "4". A year
        ' text shorter than four characters makes Substring throw.
        lFdf.Nahrad("rok", lPanel.CheckedComboBoxEditRok.EditValue.ToString.Substring(3, 1), False)
        ' The month value goes through CInt and becomes the current culture's full month name, so
        ' month 3 and year 2024 give "March 2024 :" under an English culture.
        lFdf.Nahrad("mesiacrok", String.Format("{0} {1} :", CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(CInt(lPanel.CheckedComboBoxEditMesiac.EditValue)), lPanel.CheckedComboBoxEditRok.EditValue.ToString), True)

        lFdf.Nahrad("vybavuje", PouzivatelPam.Meno & Chr(32) & PouzivatelPam.Priezvisko, True)
        lFdf.Nahrad("telefon", PouzivatelPam.Telefon, False)
        lFdf.Nahrad("miesto", lPracPomer.Zamestnavatel.PostovaAdresa?.Mesto, False)
        ' The date printed here is the moment of export, not a value taken from the record.
        lFdf.Nahrad("dna", Now.ToString("dd.MM.yyyy"), False)
    End Sub

    ''' <summary>
    ''' Unlike the first method, this one needs no panel and returns silently only when sourceObject
    ''' is missing.
    ''' </summary>
    Public Sub PripravPotvrdenieZrazkyDohody(ByVal lTlacVZ As Integer, ByRef lRoky As Object)
        If sourceObject Is Nothing Then Exit Sub

        Dim lPracPomer As tPamPracovnyPomer
        lPracPomer = CType(sourceObject, tPamPracovnyPomer)

        Dim lIndex As Integer = 0
        Dim lPocSloupcu As Integer = 0

        ' tab Osoba
        lFdf.Nahrad("zamestnanec", lPracPomer.Zamestnanec.CeleMenoBezFunkcie, True)
        lFdf.Nahrad("adresa", lPracPomer.Zamestnanec.PostovaAdresa?.CelaAdresa, True)

        lFdf.Nahrad("datumnarodenia", lPracPomer.Zamestnanec.DatumNarodenia.ToString("dd.MM.yyyy"), True)
        If lPracPomer.Koniec.HasValue Then
            ' An open-ended employment prints the start date followed by "neuvedený" in place of
            ' an end date.
            lFdf.Nahrad("zamestnanyoddo", lPracPomer.Zaciatok.ToString("dd.MM.yyyy") & " - " & lPracPomer.Koniec.Value.ToString("dd.MM.yyyy"), True)
        Else
            lFdf.Nahrad("zamestnanyoddo", lPracPomer.Zaciatok.ToString("dd.MM.yyyy") & " - neuvedený", True)
        End If
        ' The agreement type is the description text of the DruhPracovnehoPomeru enum value.
        lFdf.Nahrad("typdohody", ObneDor.Fw.Base.Retazce.GetEnumDescription(lPracPomer.Parametre.DruhPracovnehoPomeru), True)
        lFdf.Nahrad("zamestnavatel", lPracPomer.Zamestnavatel.Nazov, True)
        lFdf.Nahrad("sidlo", lPracPomer.Zamestnavatel.PostovaAdresa?.CelaAdresa, True)
        lFdf.Nahrad("ico", lPracPomer.Zamestnavatel.ICO, True)


        ' Deductions are loaded through uow with the parameterised criterion "Zamestnanec=?" on
        ' the employee's Oid. They are therefore matched by person rather than by this employment
        ' record, and the empty sort array sets no explicit order.
        Dim lZrazky As New DevExpress.Xpo.XPCollection(Of tPamZrazky)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Zamestnanec"), lPracPomer.Zamestnanec.Oid), New DevExpress.Xpo.SortProperty() {})

        If lZrazky.Count > 0 Then
            Dim lCoPoradie As Integer = 1
            Dim lCoPoradieR As String = String.Empty

            For Each Zrazka In lZrazky
                lCoPoradieR = lCoPoradie.ToString
                ' Row numbers are padded to two digits to build field suffixes: row 1 fills
                ' poradie01, druh01 and so on, and row 10 fills poradie10.
                lCoPoradieR = lCoPoradieR.PadLeft(2, "0"c)

                lFdf.Nahrad("poradie" & lCoPoradieR, lCoPoradie.ToString, True)

                ' A TypZrazky of 0 reads DruhZrazky as a mandatory deduction kind, and any other
                ' value reads it as a voluntary kind, so the same number can yield different
                ' descriptions.
                If Zrazka.TypZrazky = 0 Then
                    lFdf.Nahrad("druh" & lCoPoradieR, ObneDor.Fw.Base.Retazce.GetEnumDescription(CType(Zrazka.DruhZrazky, enumDruhZrazkyPovinne)), True)
                Else
                    lFdf.Nahrad("druh" & lCoPoradieR, ObneDor.Fw.Base.Retazce.GetEnumDescription(CType(Zrazka.DruhZrazky, enumDruhZrazkyNepovinne)), True)
                End If

                lFdf.Nahrad("komu" & lCoPoradieR, Zrazka.Veritel.Nazov, True)

                lFdf.Nahrad("rozhodnutie" & lCoPoradieR, Zrazka.Popis, True)

                ' Amounts use plain ToString under the current culture, without the comma-to-dot
                ' replacement applied to the hours in the first method.
                lFdf.Nahrad("zrazene" & lCoPoradieR, Zrazka.Zrazene.ToString, True)
                lFdf.Nahrad("dlaznasuma" & lCoPoradieR, Zrazka.DlznaSuma.ToString, True)

                lCoPoradie += 1

                ' The counter is raised before this check, so the loop stops after the tenth row
                ' and any further deductions are not printed.
                If lCoPoradie > 10 Then Exit For
            Next Zrazka
        End If

        lFdf.Nahrad("vmesto", lPracPomer.Zamestnavatel.PostovaAdresa?.Mesto, False)
        lFdf.Nahrad("dna", Now.ToString("dd.MM.yyyy"), False)

        ' User fields are filled only when a user is set; otherwise they stay untouched.
        If PouzivatelPam IsNot Nothing Then
            lFdf.Nahrad("vystavil", PouzivatelPam.Meno & Chr(32) & PouzivatelPam.Priezvisko, False)
            lFdf.Nahrad("telefon", PouzivatelPam.Telefon, False)
            lFdf.Nahrad("email", PouzivatelPam.Mail, False)
        End If
    End Sub


End Class
End Namespace
