' Fills the fields of a monthly statement form export, and each value is written through
' lFdf.Nahrad under a fixed field key. The single method takes the payroll calculation held in
' sourceObject and the open form passed as Parameter4. It reads an array of amounts from that form
' and stores the form state for the calculation's month. Next it writes the header, the employer's
' identity, the responsible person, the numbered amount rows, the bonus and premium payout block,
' the preparer and the current date. It also sets the current month and year in the shared
' application settings, so the call has effects beyond the exported file.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Partial Public Class ExportToFDFPam
    Inherits MainExportToFDFPam

#Region "Mesačný prehľad"

    ''' <summary>
    ''' Pripraví {Mesačný prehľad} pre EKUV.
    ''' </summary>
    ''' <param name="Parameter1">Číslo dokumentu v rámci dávky. Implicitne sa nastaví na 1.</param>
    ''' <param name="Parameter2">Celkový počet dokumentov dávky. Implicitne sa nastaví na 1.</param>
    ''' <param name="Parameter3">Štatút tlače dokumentu v rámci dávky. Ak je Parameter2 > 1, tak štatút = Last (posledný dokument dávky), inak tento parameter nemá vplyv. Implicitne sa nastaví na 1.</param>
    Private Sub PripravMesacnyPrehlad2019(Optional ByVal Parameter1 As Integer = 1, Optional ByVal Parameter2 As Integer = 1, Optional ByVal Parameter3 As Boolean = False, Optional ByVal Parameter4 As Object = Nothing)
        '--- Inicializácia premenných
        Dim xDanovyUrad As ObneDor.EcoSun.Data.tDanovyUrad = Nothing
        Dim xFyzickaOsoba As ObneDor.EcoSun.Data.tOsoba = Nothing

        ' With no source object the method returns before anything is written, so the export keeps
        ' whatever the field set already held.
        If IsNothing(Me.sourceObject) Then Exit Sub

        ' CType throws an InvalidCastException if the source object is some other type. The
        ' employer used for the identity block comes from the employment relation of this
        ' calculation, not from the application settings.
        Dim xPamMzdVypocet As ObneDor.EcoSun.Data.tPamMzdyVypocet = CType(Me.sourceObject, ObneDor.EcoSun.Data.tPamMzdyVypocet)
        Dim xVlasnaOrg As ObneDor.EcoSun.Data.tOrganizacia = xPamMzdVypocet.PracPomer.Zamestnavatel

        ' Parameter4 carries the form whose editors supply every user-entered value below, so it
        ' has to be that form type for the cast to succeed.
        Dim xFormular As TlacakELDP = CType(Parameter4, TlacakELDP)

        ' The amounts are read into the array before the save call runs. Every row below takes its
        ' value from this array by position.
        Dim zadanyMesPrehlad As Decimal() = NacitajMesacnyPrehladZFormulara2019(xFormular)
        UlozMesacnyPrehlad2019(xPamMzdVypocet.Mesiac, xFormular)

        ' Only the last two digits of the year go into the field, so 2019 becomes "19". This
        ' assumes a year of at least three digits.
        lFdf.Nahrad("zo_rok", xPamMzdVypocet.Rok.ToString.Substring(2), False)
        ' The "0#" format pads single-digit months with a zero, so month 3 is written as "03".
        lFdf.Nahrad("zo_mesiac", String.Format("{0:0#}", xPamMzdVypocet.Mesiac), False)

        ' CInt of an empty editor value gives 0, so an unselected statement type falls through to
        ' the "rdp" mark.
        If CInt(xFormular.BEnumGridLookUpEditDruhVykazu.EditValue) = 1 Then
            lFdf.Nahrad("odp", "X", False)
            ' CDate of an empty value gives the default Date, which equals Nothing here, so the
            ' three date fields are written only when a date was actually entered.
            If CDate(xFormular.BDateEditOpravnyDatum.EditValue) <> Nothing Then
                lFdf.Nahrad("zistenie_den", String.Format("{0:0#}", CDate(xFormular.BDateEditOpravnyDatum.EditValue).Day), False)
                lFdf.Nahrad("zistenie_mes", String.Format("{0:0#}", CDate(xFormular.BDateEditOpravnyDatum.EditValue).Month), False)
                ' This date takes a two-digit year, while the row 1 date further down writes all
                ' four digits.
                lFdf.Nahrad("zistenie_rok", CDate(xFormular.BDateEditOpravnyDatum.EditValue).Year.ToString.Substring(2), False)
            End If
        Else
            lFdf.Nahrad("rdp", "X", False)
        End If

        '----------------------------------------------------------------------
        '--- I. Identifikacne udaje
        '----------------------------------------------------------------------
        '--- Formular
        If Not IsNothing(xVlasnaOrg) Then

            ' The whole identity block runs only when the calculation has an employer. Without
            ' one, none of the employer, phone or fax fields are written.
            lFdf.Nahrad("dic", xVlasnaOrg.DIC, False)

            xDanovyUrad = xVlasnaOrg.DanovyUrad
            If Not IsNothing(xDanovyUrad) Then
                ' The tax office is needed here and again for the responsible person further down.
                ' The early exit leaves the header and tax number already written.
                lFdf.Nahrad("danovy_urad", xDanovyUrad.Nazov, True)
            Else
                'Nemoze byt prazdna inac spadne - image
                Exit Sub
            End If

            ' These locals collect the phone and fax from whichever branch runs below, so the
            ' phone and fax code after the branch is shared by both cases.
            Dim xTelefonnacislo As String = String.Empty
            Dim xPredvolbaTel As String = String.Empty
            Dim xTelefaxuj As String = String.Empty
            Dim xPredvolbaFax As String = String.Empty

            '--- 04.02.2016. doplnené nacitanie vlastnej organizácie ak je PS FO
            If DataSpolFun.MaHodnotu(xVlasnaOrg.PravnySubjekt) AndAlso xVlasnaOrg.PravnySubjekt = 1 Then
                ' When the legal-subject code is 1, the name fields come from the linked natural
                ' person. The null-conditional chain passes Nothing to Nahrad for any missing link
                ' instead of throwing.
                lFdf.Nahrad("fo_priezvisko", xVlasnaOrg?.FyzickaOsoba?.Priezvisko, True)
                lFdf.Nahrad("fo_meno", xVlasnaOrg?.FyzickaOsoba?.Meno, True)
                lFdf.Nahrad("fo_titul_pred", xVlasnaOrg?.FyzickaOsoba?.Titul?.Titul, True)
                lFdf.Nahrad("fo_titul_za", xVlasnaOrg?.FyzickaOsoba?.TitulZa?.TitulZa, True)

                ' The address fields are skipped entirely when the person or its postal address is
                ' missing.
                If xVlasnaOrg.FyzickaOsoba IsNot Nothing AndAlso xVlasnaOrg.FyzickaOsoba.PostovaAdresa IsNot Nothing Then
                    lFdf.Nahrad("fo_ulica", xVlasnaOrg.FyzickaOsoba.PostovaAdresa.Ulica, True)
                    lFdf.Nahrad("fo_cislo", xVlasnaOrg.FyzickaOsoba.PostovaAdresa.Supisne, True)
                    If Not String.IsNullOrEmpty(xVlasnaOrg.FyzickaOsoba.PostovaAdresa.PSC) Then
                        ' Spaces are stripped from the postal code, so "811 01" becomes "81101".
                        ' An empty code writes a single space instead.
                        lFdf.Nahrad("fo_psc", xVlasnaOrg.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
                    Else
                        lFdf.Nahrad("fo_psc", " ", True)
                    End If
                    lFdf.Nahrad("fo_obec", xVlasnaOrg.FyzickaOsoba.PostovaAdresa.Mesto, True)
                    ' The country field is written only when a country is linked, so it stays
                    ' unset otherwise.
                    If xVlasnaOrg.FyzickaOsoba.PostovaAdresa.Stat IsNot Nothing Then lFdf.Nahrad("fo_stat", xVlasnaOrg.FyzickaOsoba.PostovaAdresa.Stat.Stat, True)
                End If

                ' In this branch the phone and fax come from the natural person, not from the
                ' organization record.
                xTelefonnacislo = xVlasnaOrg?.FyzickaOsoba?.Telefon?.Cislo
                xTelefaxuj = xVlasnaOrg?.FyzickaOsoba?.Fax?.Cislo
            Else
                ' For any other legal-subject code, or none, the organization's name goes into the
                ' trade-name field. The address keys are the same ones the natural-person branch
                ' fills, so only one source ever fills them.
                lFdf.Nahrad("fo_obch_meno", xVlasnaOrg?.Nazov, True)

                If xVlasnaOrg.PostovaAdresa IsNot Nothing Then
                    lFdf.Nahrad("fo_ulica", xVlasnaOrg.PostovaAdresa.Ulica, True)
                    lFdf.Nahrad("fo_cislo", xVlasnaOrg.PostovaAdresa.Supisne, True)

                    If Not String.IsNullOrEmpty(xVlasnaOrg.PostovaAdresa.PSC) Then
                        ' The postal code gets the same rule here: spaces are removed, and an
                        ' empty value becomes a single space.
                        lFdf.Nahrad("fo_psc", xVlasnaOrg.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
                    Else
                        lFdf.Nahrad("fo_psc", " ", True)
                    End If
                    lFdf.Nahrad("fo_obec", xVlasnaOrg.PostovaAdresa.Mesto, True)
                    If Not IsNothing(xVlasnaOrg.PostovaAdresa.Stat) Then lFdf.Nahrad("fo_stat", xVlasnaOrg.PostovaAdresa.Stat.Stat, True)
                End If

                ' In this branch the phone and fax are taken from the organization's own contact
                ' records.
                xTelefonnacislo = xVlasnaOrg?.Telefon?.Cislo
                xTelefaxuj = xVlasnaOrg?.Fax?.Cislo
            End If
            '--- Telefon
            If Not String.IsNullOrEmpty(xTelefonnacislo) Then
                ' Predvolba receives the number and the prefix variable. The two fields written
                ' next hold whatever those variables contain after that call.
                Me.Predvolba(xTelefonnacislo, xPredvolbaTel)
                lFdf.Nahrad("tel_cislo", xTelefonnacislo, False)
                lFdf.Nahrad("tel_predvolba", xPredvolbaTel, False)
            End If
            '--- Fax
            If Not String.IsNullOrEmpty(xTelefaxuj) Then
                ' The fax goes through the same Predvolba call as the phone and reuses the same
                ' prefix variable.
                Me.Predvolba(xTelefaxuj, xPredvolbaTel)
                lFdf.Nahrad("fax_cislo", xTelefaxuj, False)
                lFdf.Nahrad("fax_predvolba", xPredvolbaTel, False)
            End If
        End If

        '--- Nastavenie aktualneho mesiaca a roku v nastaveniach
        CType(Uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = xPamMzdVypocet.Mesiac
        CType(Uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.AktualnyRok = xPamMzdVypocet.Rok

        '--- 01.04.2016 Dorobene z Pu
        '--- 04.06.2016 V2.1.202 Dorobene pre PU
        Dim xPravnaForma As ObneDor.EcoSun.Data.tPravnaForma = CType(Uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma

        If Not IsNothing(xPravnaForma) Then
            lFdf.Nahrad("fo_pravna_forma", xPravnaForma.PravnaFormaKod, True)
        End If

        ' The responsible person is read from the tax office record found above. That record is
        ' set only when the employer branch ran and found an office.
        xFyzickaOsoba = xDanovyUrad.ZodpovednaOsoba
        If Not IsNothing(xFyzickaOsoba) Then
            '--- Meno
            lFdf.Nahrad("uo_priezvisko", xFyzickaOsoba.Priezvisko, True)
            lFdf.Nahrad("uo_meno", xFyzickaOsoba.Meno, True)
            lFdf.Nahrad("uo_titul_pred", xFyzickaOsoba?.Titul?.Titul, True)
            '--- RC
            Dim xUoRodneCislo As String = xFyzickaOsoba.RodneCislo
            ' A birth number needs at least 9 characters to be split. The first six go into one
            ' field and the rest into the other, so "8001011234" becomes "800101" and "1234".
            If Not String.IsNullOrEmpty(xUoRodneCislo) AndAlso xUoRodneCislo.Length >= 9 Then
                lFdf.Nahrad("uo_rca", xUoRodneCislo.Substring(0, 6), False)
                lFdf.Nahrad("uo_rcb", xUoRodneCislo.Substring(6), False)
            End If
            '--- Datum narodenia
            lFdf.Nahrad("uo_dn_den", xFyzickaOsoba?.DatumNarodenia.ToString("dd"), False)
            lFdf.Nahrad("uo_dn_mes", xFyzickaOsoba?.DatumNarodenia.ToString("MM"), False)
            lFdf.Nahrad("uo_dn_rok", xFyzickaOsoba?.DatumNarodenia.ToString("yyyy"), False)
            '--- Adresa
            If xFyzickaOsoba.PostovaAdresa IsNot Nothing Then
                lFdf.Nahrad("uo_ulica", xFyzickaOsoba.PostovaAdresa.Ulica, True)
                lFdf.Nahrad("uo_cislo", xFyzickaOsoba.PostovaAdresa.Supisne, False)
                If Not String.IsNullOrEmpty(xFyzickaOsoba.PostovaAdresa.PSC) Then
                    ' Spaces are stripped from the postal code here as well, but an empty code
                    ' leaves the field unwritten instead of filling it with a space.
                    lFdf.Nahrad("uo_psc", xFyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), False)
                End If
                lFdf.Nahrad("uo_obec", xFyzickaOsoba.PostovaAdresa.Mesto, True)
                If xFyzickaOsoba.PostovaAdresa.Stat IsNot Nothing Then lFdf.Nahrad("uo_stat", xFyzickaOsoba.PostovaAdresa.Stat.Stat, True)
            End If
            '--- Telefon
            If xFyzickaOsoba.Telefon IsNot Nothing Then
                ' The phone number uses CisloNormal, while the email uses Cislo.
                lFdf.Nahrad("telefon1", xFyzickaOsoba.Telefon.CisloNormal, False)
            End If
            '--- Email (Mail)
            If xFyzickaOsoba.Mail IsNot Nothing Then
                lFdf.Nahrad("email", xFyzickaOsoba.Mail.Cislo, False)
            End If
        Else
            '--- 09.05.2016 doplneny telefon a email (ak na uradnej osobe nie je) z agendy vlastnej organizacie
            If xVlasnaOrg.Telefon IsNot Nothing Then lFdf.Nahrad("telefon1", xVlasnaOrg.Telefon.CisloNormal, False)
            If xVlasnaOrg.Mail IsNot Nothing Then lFdf.Nahrad("email", xVlasnaOrg.Mail.Cislo, False)
        End If

        'riadok0
        lFdf.Nahrad("I0", (Math.Abs(Math.Truncate(zadanyMesPrehlad(0)))).ToString, False)
        lFdf.Nahrad("I0d", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(0) - Math.Truncate(zadanyMesPrehlad(0))) * 100))), False)
        'riadok1
        lFdf.Nahrad("I1", (Math.Abs(Math.Truncate(zadanyMesPrehlad(1)))).ToString, False)
        lFdf.Nahrad("I1d", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(1) - Math.Truncate(zadanyMesPrehlad(1))) * 100))), False)
        ' The row 1 date is written only when one was entered, and it keeps the full four-digit
        ' year.
        If CDate(CDate(xFormular.BDateEditZrazene2019.EditValue)) <> Nothing Then
            lFdf.Nahrad("I1den", String.Format("{0:0#}", CDate(xFormular.BDateEditZrazene2019.EditValue).Day), False)
            lFdf.Nahrad("I1mes", String.Format("{0:0#}", CDate(xFormular.BDateEditZrazene2019.EditValue).Month), False)
            lFdf.Nahrad("I1rok", CDate(xFormular.BDateEditZrazene2019.EditValue).Year.ToString, False)
        End If

        ' Row 1a exists only for calculation years from 2024 onward, and it reads array position
        ' 30.
        If xPamMzdVypocet.Rok >= 2024 Then
            'riadok1a
            'nove od 2024
            If DataSpolFun.MaHodnotu(xFormular.BTextEditObdobieB1a.EditValue) Then
                ' Spaces are removed from the period text. Text of length 0 or 1 writes no period
                ' at all.
                Dim xText As String = xFormular.BTextEditObdobieB1a.EditValue.ToString.Replace(" ", String.Empty)
                '--- Sloz ( Mesiac / Rok )
                If xText.Length > 1 Then
                    '--- Mesiac
                    Dim xMf As String() = xText.Split("."c)
                    Dim xMfi As Integer = xMf.Count
                    ' A text with one dot, such as "03.2024", fills the month with "03" and the
                    ' year with "2024". Any other number of pieces writes only the first piece, so
                    ' "2024" fills just the year.
                    Select Case xMfi
                        Case 2
                            lFdf.Nahrad("I1ames", xMf(0), False)
                            lFdf.Nahrad("I1arok", xMf(1), False)
                        Case Else
                            lFdf.Nahrad("I1arok", xMf(0), False)
                    End Select
                End If
            End If
            lFdf.Nahrad("I1a", (Math.Abs(Math.Truncate(zadanyMesPrehlad(30)))).ToString, False)
            lFdf.Nahrad("I1ad", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(30) - Math.Truncate(zadanyMesPrehlad(30))) * 100))), False)
        End If
        ' Row 1b is filled only for years from 2026 onward, and it takes array position 32.
        If xPamMzdVypocet.Rok >= 2026 Then
            'riadok1b
            lFdf.Nahrad("I1b", (Math.Abs(Math.Truncate(zadanyMesPrehlad(32)))).ToString, False)
            lFdf.Nahrad("I1bd", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(32) - Math.Truncate(zadanyMesPrehlad(32))) * 100))), False)
        End If
        'riadok2
        lFdf.Nahrad("I2", (Math.Abs(Math.Truncate(zadanyMesPrehlad(3)))).ToString, False)
        lFdf.Nahrad("I2d", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(3) - Math.Truncate(zadanyMesPrehlad(3))) * 100))), False)
        ' The sign field receives "-" for a negative amount and "+" for zero or positive. The
        ' amount fields hold absolute values, so the sign is carried only here.
        lFdf.Nahrad("I2z", CStr(IIf(zadanyMesPrehlad(3) < 0, "-", "+")), False)
        'riadok3
        lFdf.Nahrad("I3", (Math.Abs(Math.Truncate(zadanyMesPrehlad(4)))).ToString, False)
        lFdf.Nahrad("I3d", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(4) - Math.Truncate(zadanyMesPrehlad(4))) * 100))), False)
        lFdf.Nahrad("I3z", CStr(IIf(zadanyMesPrehlad(4) < 0, "-", "+")), False)
        'riadok4
        lFdf.Nahrad("I4", (Math.Abs(Math.Truncate(zadanyMesPrehlad(5)))).ToString, False)
        lFdf.Nahrad("I4d", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(5) - Math.Truncate(zadanyMesPrehlad(5))) * 100))), False)
        'riadok5
        lFdf.Nahrad("I5", (Math.Abs(Math.Truncate(zadanyMesPrehlad(6)))).ToString, False)
        lFdf.Nahrad("I5d", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(6) - Math.Truncate(zadanyMesPrehlad(6))) * 100))), False)
        lFdf.Nahrad("I5z", CStr(IIf(zadanyMesPrehlad(6) < 0, "-", "+")), False)
        'riadok6
        lFdf.Nahrad("I6", (Math.Abs(Math.Truncate(zadanyMesPrehlad(7)))).ToString, False)
        lFdf.Nahrad("I6d", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(7) - Math.Truncate(zadanyMesPrehlad(7))) * 100))), False)
        lFdf.Nahrad("I6z", CStr(IIf(zadanyMesPrehlad(7) < 0, "-", "+")), False)
        'riadok7
        lFdf.Nahrad("I7", (Math.Abs(Math.Truncate(zadanyMesPrehlad(8)))).ToString, False)
        lFdf.Nahrad("I7d", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(8) - Math.Truncate(zadanyMesPrehlad(8))) * 100))), False)
        'riadok8
        lFdf.Nahrad("I8", (Math.Truncate(zadanyMesPrehlad(9))).ToString, False)
        lFdf.Nahrad("I8d", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(9) - Math.Truncate(zadanyMesPrehlad(9))) * 100))), False)
        ' From 2024 the "I8upp" mark is set to "1" only when the procedure editor has no value.
        If xPamMzdVypocet.Rok >= 2024 Then
            'riadok8upp
            If Not DataSpolFun.MaHodnotu(xFormular.B8_2019PostupPar40.EditValue) Then lFdf.Nahrad("I8upp", "1", False)
        End If
        'riadok9a
        lFdf.Nahrad("IIA", (Math.Truncate(zadanyMesPrehlad(10))).ToString, False)
        lFdf.Nahrad("IIAd", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(10) - Math.Truncate(zadanyMesPrehlad(10))) * 100))), False)
        'riadok9b
        lFdf.Nahrad("IIB", (Math.Abs(Math.Truncate(zadanyMesPrehlad(11)))).ToString, False)
        lFdf.Nahrad("IIBd", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(11) - Math.Truncate(zadanyMesPrehlad(11))) * 100))), False)
        lFdf.Nahrad("IIBz", CStr(IIf(zadanyMesPrehlad(11) < 0, "-", "+")), False)
        'riadok9c
        lFdf.Nahrad("IIC", (Math.Abs(Math.Truncate(zadanyMesPrehlad(12)))).ToString, False)
        lFdf.Nahrad("IICd", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(12) - Math.Truncate(zadanyMesPrehlad(12))) * 100))), False)
        lFdf.Nahrad("IICz", CStr(IIf(zadanyMesPrehlad(12) < 0, "-", "+")), False)
        'riadok10
        lFdf.Nahrad("IID", (Math.Abs(Math.Truncate(zadanyMesPrehlad(13)))).ToString, False)
        ' Unlike the other rows, the cents part here is not passed through Abs.
        lFdf.Nahrad("IIDd", String.Format("{0:0#}", Math.Truncate((zadanyMesPrehlad(13) - Math.Truncate(zadanyMesPrehlad(13))) * 100)), False)
        'riadok11Suma
        lFdf.Nahrad("IIE", (Math.Abs(Math.Truncate(zadanyMesPrehlad(14)))).ToString, False)
        lFdf.Nahrad("IIEd", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(14) - Math.Truncate(zadanyMesPrehlad(14))) * 100))), False)
        lFdf.Nahrad("IIEz", CStr(IIf(zadanyMesPrehlad(14) < 0, "-", "+")), False)
        'riadok12Suma
        lFdf.Nahrad("IIF", (Math.Abs(Math.Truncate(zadanyMesPrehlad(15)))).ToString, False)
        lFdf.Nahrad("IIFd", String.Format("{0:0#}", Math.Abs(Math.Truncate((zadanyMesPrehlad(15) - Math.Truncate(zadanyMesPrehlad(15))) * 100))), False)
        lFdf.Nahrad("IIFz", CStr(IIf(zadanyMesPrehlad(15) < 0, "-", "+")), False)

        '--- 11.05.2016 V2.1.226 Doplnene vyplnenie danoveho bonusu
        Dim xDanovyBonusSuma As Decimal = CDec(xFormular.BCalcEditBonusSuma.EditValue)
        If xFormular.BCheckEditPoukazanieBonusu.Checked AndAlso xDanovyBonusSuma <> 0 Then
            lFdf.Nahrad("IIIzpsrdx", "X", False)
            lFdf.Nahrad("IIIzpsrd", Math.Truncate(CDec(xFormular.BCalcEditBonusSuma.EditValue)).ToString, False)
            lFdf.Nahrad("IIIzpsrdd", String.Format("{0:0#}", Math.Abs(Math.Truncate((CDec(xFormular.BCalcEditBonusSuma.EditValue) - Math.Truncate(CDec(xFormular.BCalcEditBonusSuma.EditValue))) * 100))), False)
        End If

        ' The premium uses the same check and the same whole-and-cents split as the bonus above.
        Dim xZamestnaneckaPremiaSuma As Decimal = CDec(xFormular.BCalcEditZamPremiaSuma.EditValue)
        If xFormular.BCheckEditZamPremia.Checked AndAlso xZamestnaneckaPremiaSuma <> 0 Then
            lFdf.Nahrad("IIIzpsrzx", "X", False)
            lFdf.Nahrad("IIIzpsrz", Math.Truncate(CDec(xFormular.BCalcEditZamPremiaSuma.EditValue)).ToString, False)
            lFdf.Nahrad("IIIzpsrzd", String.Format("{0:0#}", Math.Abs(Math.Truncate((CDec(xFormular.BCalcEditZamPremiaSuma.EditValue) - Math.Truncate(CDec(xFormular.BCalcEditZamPremiaSuma.EditValue))) * 100))), False)
        End If

        '--- Úroky
        Dim xDanovyBonusUroky As Decimal = CDec(xFormular.BCalcEditVratitBonusUroky.EditValue)
        ' The interest amount is truncated to a whole part and a two-digit cents part in the same
        ' way.
        If xFormular.BCheckEditBonusUroky.Checked AndAlso xDanovyBonusUroky <> 0 Then
            lFdf.Nahrad("IIIzpszux", "X", False)
            lFdf.Nahrad("IIIzpszu", (Math.Truncate(xDanovyBonusUroky).ToString), False)
            lFdf.Nahrad("IIIzpszud", String.Format("{0:0#}", Math.Abs(Math.Truncate((xDanovyBonusUroky - Math.Truncate(xDanovyBonusUroky)) * 100))), False)
        End If

        ' The payout method is written when bonus plus premium is nonzero, whatever the checkboxes
        ' say. Radio index 0 marks the first method, and any other index writes an empty string to
        ' that field.
        If xDanovyBonusSuma + xZamestnaneckaPremiaSuma <> 0 Then
            lFdf.Nahrad("IIIpostax", CStr(IIf(CType(xFormular.BRadioGroupSposobPoukazaniaDanovehoBonusu, RadioGroup).SelectedIndex = 0, "X", String.Empty)), False)

            '--- Nasledovne sa zobrazuje, iba ak je vybraty sposob uhrada na ucet
            If CType(xFormular.BRadioGroupSposobPoukazaniaDanovehoBonusu, RadioGroup).SelectedIndex = 1 Then
                lFdf.Nahrad("IIIucetx", "X", False)

                '--- 15.08.2016 V2.1.302 Musi sa vybrat bankovy ucet v komboboxe
                Dim xBankovyUcet As ObneDor.EcoSun.Data.tBankovyUcet = CType(CType(xFormular.BLookUpEditXpcBonusUcet, BaseEdit).EditValue, ObneDor.EcoSun.Data.tBankovyUcet)
                If Not IsNothing(xBankovyUcet) Then
                    lFdf.Nahrad("IIIuceta", xBankovyUcet.PredCisloUctu, False)
                    lFdf.Nahrad("IIIucetb", xBankovyUcet.CisloUctu, False)
                    If Not IsNothing(xBankovyUcet.BankUstav) Then lFdf.Nahrad("IIIucetc", xBankovyUcet.BankUstav.Kod, False)
                    lFdf.Nahrad("IIIiban", xBankovyUcet.IBAN, False)
                End If
            End If
        End If

        ' The preparer is the user logged into this unit of work, written as first name, a space,
        ' then surname. The user's phone is added only when it is not empty.
        Dim xprihalseny As tUzivatel = Uow.AplikaciaData.AktualnyUzivatelFromUnit(Uow)
        If xprihalseny IsNot Nothing Then
            '--- Meno + priezvisko
            lFdf.Nahrad("vypracoval", xprihalseny.Meno & " " & xprihalseny.Priezvisko, True)

            '--- Telefónne číslo
            If Not String.IsNullOrEmpty(xprihalseny.Telefon) Then
                lFdf.Nahrad("telefon2", xprihalseny.Telefon, False)
            End If
        End If

        '--- Doplnenie datumu vyhlásenia
        lFdf.Nahrad("vyhlasenie_den", Now.Day.ToString("00"), False)
        lFdf.Nahrad("vyhlasenie_mes", Now.Month.ToString("00"), False)
        lFdf.Nahrad("vyhlasenie_rok", Now.Year.ToString.Substring(2), False)

    End Sub

#End Region

End Class
End Namespace
