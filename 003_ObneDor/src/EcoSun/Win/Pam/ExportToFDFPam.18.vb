' Fills fields of FDF form templates through lFdf.Nahrad, using a payroll calculation record held
' in sourceObject and the state of a TlacakELDP form passed in as Parameter4. Both methods first
' read the form's sums and save the form state back through helper methods, and only then write
' fields. The fields go in this order: the period and whether the report is corrective or regular,
' the employer's identity and address, and finally the amounts and payout choices. The methods
' share sourceObject, lFdf and the unit of work uow. The first method also writes the record's
' month and year into the shared application settings.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam

Partial Public Class ExportToFDFPam
    Inherits MainExportToFDFPam


#Region "zostavy predpisane z MF"

#Region "P140_004"
    ''' <summary>
    ''' Fills the monthly overview form. Parameter1 to Parameter3 are never read. Parameter4 is cast
    ''' to TlacakELDP on each use, so it must be one whenever sourceObject is set.
    ''' </summary>
    Private Sub PripravMesacnyPrehlad2016(Optional Parameter1 As Integer = 1,
                                        Optional Parameter2 As Integer = 1,
                                        Optional Parameter3 As Boolean = False,
                                        Optional Parameter4 As Object = Nothing)

        Dim _danovyUrad As tDanovyUrad = Nothing
        Dim _zodpovednaOsoba As tOsoba
        Dim _vlastnaOrganizacia As tOrganizacia = Nothing
        Dim _Organizacia As tOrganizacia
        ' With no source record nothing is read, saved or written to the form.
        If IsNothing(sourceObject) = True Then Exit Sub

        ' CType throws InvalidCastException unless sourceObject holds a tPamMzdyVypocet.
        Dim _objekt As tPamMzdyVypocet = CType(sourceObject, tPamMzdyVypocet)

        ' The subject on the form is the employer of the record's employment relation, not the
        ' application's own organization.
        _Organizacia = _objekt.PracPomer.Zamestnavatel

        'nacitaj stav formulara do atributov
        Dim _suma As Decimal() = NacitajMesacnyPrehladZFormulara(CType(Parameter4, TlacakELDP))

        'namapuje a ulozi formular do objektu
        UlozMesacnyPrehlad(_objekt.Mesiac, CType(Parameter4, TlacakELDP))

        ' The year is shortened to its last two digits, e.g. 2016 gives "16". The month is padded
        ' to two digits, e.g. 3 gives "03".
        lFdf.Nahrad("zo_rok", _objekt.Rok.ToString.Substring(2), False)
        lFdf.Nahrad("zo_mesiac", String.Format("{0:0#}", _objekt.Mesiac), False)

        'opravny vykaz
        If CInt(CType(Parameter4, TlacakELDP).BEnumGridLookUpEditDruhVykazu.EditValue) = 1 Then
            ' A report type of 1 marks the corrective box and the date the correction was found.
            ' Any other value marks the regular box.
            lFdf.Nahrad("odp", "X", False)
            ' CDate of an empty editor value yields the default Date, which equals Nothing here,
            ' so an unset date leaves the three date fields empty.
            If CDate(CType(Parameter4, TlacakELDP).BDateEditOpravnyDatum.EditValue) <> Nothing Then
                lFdf.Nahrad("zistenie_den", String.Format("{0:0#}", CDate(CType(Parameter4, TlacakELDP).BDateEditOpravnyDatum.EditValue).Day), False)
                lFdf.Nahrad("zistenie_mes", String.Format("{0:0#}", CDate(CType(Parameter4, TlacakELDP).BDateEditOpravnyDatum.EditValue).Month), False)
                lFdf.Nahrad("zistenie_rok", CDate(CType(Parameter4, TlacakELDP).BDateEditOpravnyDatum.EditValue).Year.ToString.Substring(2), False)
            End If
        Else
            lFdf.Nahrad("rdp", "X", False)
        End If

        If Not IsNothing(_Organizacia) Then
            lFdf.Nahrad("dic", _Organizacia.DIC, False)
            _danovyUrad = _Organizacia.DanovyUrad
            If Not IsNothing(_danovyUrad) Then
                lFdf.Nahrad("danovy_urad", _danovyUrad.Nazov, True)
            Else
                ' Without a tax office the method returns here. The contact numbers, application
                ' settings, responsible person, amounts, bonus section and declaration date are
                ' then left unwritten.
                Exit Sub
            End If

            Dim _danovo_obchodne_Telefon As String = String.Empty
            Dim _danovo_obchodne_Predvolba As String = String.Empty
            Dim _danovo_obchodne_Mail As String = String.Empty
            Dim _danovo_obchodne_Fax As String = String.Empty

            _vlastnaOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia

            ' MaHodnotu guards the comparison. Any subject that is not a natural person, including
            ' one with no legal-subject value, takes the business-name branch below.
            If MaHodnotu(_Organizacia.PravnySubjekt) AndAlso _Organizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                lFdf.Nahrad("fo_priezvisko", _Organizacia?.FyzickaOsoba?.Priezvisko, True)
                lFdf.Nahrad("fo_meno", _Organizacia?.FyzickaOsoba?.Meno, True)
                lFdf.Nahrad("fo_titul_pred", _Organizacia?.FyzickaOsoba?.Titul?.Titul, True)
                lFdf.Nahrad("fo_titul_za", _Organizacia?.FyzickaOsoba?.TitulZa?.TitulZa, True)
                If _Organizacia.FyzickaOsoba IsNot Nothing AndAlso _Organizacia.FyzickaOsoba.PostovaAdresa IsNot Nothing Then
                    lFdf.Nahrad("fo_ulica", _Organizacia.FyzickaOsoba.PostovaAdresa.Ulica, True)
                    lFdf.Nahrad("fo_cislo", _Organizacia.FyzickaOsoba.PostovaAdresa.Supisne, True)
                    If Not String.IsNullOrEmpty(_Organizacia.FyzickaOsoba.PostovaAdresa.PSC) Then
                        ' Spaces are removed from the postal code, e.g. "811 01" becomes "81101".
                        ' An empty code writes a single space instead.
                        lFdf.Nahrad("fo_psc", _Organizacia.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
                    Else
                        lFdf.Nahrad("fo_psc", " ", True)
                    End If
                    lFdf.Nahrad("fo_obec", _Organizacia.FyzickaOsoba.PostovaAdresa.Mesto, True)
                    If _Organizacia.FyzickaOsoba.PostovaAdresa.Stat IsNot Nothing Then
                        lFdf.Nahrad("fo_stat", _Organizacia.FyzickaOsoba.PostovaAdresa.Stat.Stat, True)
                    End If
                End If
                ' For a natural person, phone and fax come from the person. In the other branch
                ' they come from the organization itself.
                _danovo_obchodne_Telefon = _Organizacia?.FyzickaOsoba?.Telefon?.Cislo
                _danovo_obchodne_Fax = _Organizacia?.FyzickaOsoba?.Fax?.Cislo

            Else
                lFdf.Nahrad("fo_obch_meno", _Organizacia?.Nazov, True)
                If _Organizacia.PostovaAdresa IsNot Nothing Then
                    lFdf.Nahrad("fo_ulica", _Organizacia.PostovaAdresa.Ulica, True)
                    lFdf.Nahrad("fo_cislo", _Organizacia.PostovaAdresa.Supisne, True)
                    If Not String.IsNullOrEmpty(_Organizacia.PostovaAdresa.PSC) Then
                        lFdf.Nahrad("fo_psc", _Organizacia.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
                    Else
                        lFdf.Nahrad("fo_psc", " ", True)
                    End If
                    lFdf.Nahrad("fo_obec", _Organizacia.PostovaAdresa.Mesto, True)
                    If _Organizacia.PostovaAdresa.Stat IsNot Nothing Then
                        lFdf.Nahrad("fo_stat", _Organizacia.PostovaAdresa.Stat.Stat, True)
                    End If
                End If

                _danovo_obchodne_Telefon = _Organizacia?.Telefon?.Cislo
                _danovo_obchodne_Fax = _Organizacia?.Fax?.Cislo
            End If

            If Not String.IsNullOrEmpty(_danovo_obchodne_Telefon) Then
                ' Predvolba is called before writing, and the fields receive whatever it leaves in
                ' the number and prefix variables. The prefix variable is reused for the fax
                ' below.
                Predvolba(_danovo_obchodne_Telefon, _danovo_obchodne_Predvolba)
                lFdf.Nahrad("tel_cislo", _danovo_obchodne_Telefon, False)
                lFdf.Nahrad("tel_predvolba", _danovo_obchodne_Predvolba, False)
            End If

            If Not String.IsNullOrEmpty(_danovo_obchodne_Fax) Then
                Predvolba(_danovo_obchodne_Fax, _danovo_obchodne_Predvolba)
                lFdf.Nahrad("fax_cislo", _danovo_obchodne_Fax, False)
                lFdf.Nahrad("fax_predvolba", _danovo_obchodne_Predvolba, False)
            End If
        End If

        'pre spustanie z uctovnicka
        CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = _objekt.Mesiac
        CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = _objekt.Rok

        'ak iny subjekt nevyplna subjekt
        Dim _pravnaForma As tPravnaForma = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma
        If Not IsNothing(_pravnaForma) Then
            lFdf.Nahrad("fo_pravna_forma", _pravnaForma.PravnaFormaKod, True)
        End If

        ' The responsible person hangs on the tax office. When there is none, phone and e-mail
        ' fall back to the employer in the Else branch.
        _zodpovednaOsoba = _danovyUrad.ZodpovednaOsoba
        If Not IsNothing(_zodpovednaOsoba) Then
            lFdf.Nahrad("uo_priezvisko", _zodpovednaOsoba.Priezvisko, True)
            lFdf.Nahrad("uo_meno", _zodpovednaOsoba.Meno, True)
            lFdf.Nahrad("uo_titul_pred", _zodpovednaOsoba?.Titul?.Titul, True)
            Dim _rodneCislo As String = _zodpovednaOsoba.RodneCislo
            If Not String.IsNullOrEmpty(_rodneCislo) Then
                ' The personal number is split so that its last four characters go to uo_rcb and
                ' the rest to uo_rca, e.g. "8001011234" gives "800101" and "1234".
                lFdf.Nahrad("uo_rca", _rodneCislo.Substring(0, _rodneCislo.Length - 4), False)
                lFdf.Nahrad("uo_rcb", _rodneCislo.Substring(_rodneCislo.Length - 4, 4), False)
            End If

            ' The birth date uses a four-digit year, unlike the two-digit years used for the
            ' period and the declaration.
            lFdf.Nahrad("uo_dn_den", _zodpovednaOsoba?.DatumNarodenia.ToString("dd"), False)
            lFdf.Nahrad("uo_dn_mes", _zodpovednaOsoba?.DatumNarodenia.ToString("MM"), False)
            lFdf.Nahrad("uo_dn_rok", _zodpovednaOsoba?.DatumNarodenia.ToString("yyyy"), False)
            If _zodpovednaOsoba.PostovaAdresa IsNot Nothing Then
                lFdf.Nahrad("uo_ulica", _zodpovednaOsoba.PostovaAdresa.Ulica, True)
                lFdf.Nahrad("uo_cislo", _zodpovednaOsoba.PostovaAdresa.Supisne, False)
                lFdf.Nahrad("uo_psc", _zodpovednaOsoba.PostovaAdresa.PSC?.Replace(" ", String.Empty), False)
                lFdf.Nahrad("uo_obec", _zodpovednaOsoba.PostovaAdresa.Mesto, True)
                If _zodpovednaOsoba.PostovaAdresa.Stat IsNot Nothing Then
                    lFdf.Nahrad("uo_stat", _zodpovednaOsoba.PostovaAdresa.Stat.Stat, True)
                End If
            End If

            If _zodpovednaOsoba.Telefon IsNot Nothing Then
                ' Phone fields here use CisloNormal, while the employer's phone and fax above use
                ' Cislo passed through Predvolba.
                lFdf.Nahrad("telefon1", _zodpovednaOsoba.Telefon.CisloNormal, False)
            End If

            If _zodpovednaOsoba.Mail IsNot Nothing Then
                lFdf.Nahrad("email", _zodpovednaOsoba.Mail.Cislo, False)
            End If


        Else
            If _Organizacia.Telefon IsNot Nothing Then
                lFdf.Nahrad("telefon1", _Organizacia.Telefon.CisloNormal, False)
            End If

            If _Organizacia.Mail IsNot Nothing Then
                lFdf.Nahrad("email", _Organizacia.Mail.Cislo, False)
            End If

        End If


        ' Each amount is split into whole units and two-digit cents, both truncated and not
        ' rounded. For example, -1234.567 gives I0 "1234" and I0d "56", because the fraction
        ' -0.567 × 100 truncates to -56 and then its absolute value is taken.
        lFdf.Nahrad("I0", Math.Abs(Math.Truncate(_suma(0))).ToString, False)
        lFdf.Nahrad("I0d", String.Format("{0:0#}", Math.Abs(Math.Truncate((_suma(0) - Math.Truncate(_suma(0))) * 100))), False)

        ' Row I0 reads _suma(0) and row I1 reads _suma(1). From I2 on, row In reads _suma(n+1), so
        ' index 2 is not written to this form.
        lFdf.Nahrad("I1", Math.Abs(Math.Truncate(_suma(1))).ToString, False)
        lFdf.Nahrad("I1d", String.Format("{0:0#}", Math.Abs(Math.Truncate((_suma(1) - Math.Truncate(_suma(1))) * 100))), False)
        ' The I1 date is filled only when the editor holds a date, and it uses a four-digit year.
        If CDate(CType(Parameter4, TlacakELDP).BDateEditZrazene.EditValue) <> Nothing Then
            lFdf.Nahrad("I1den", String.Format("{0:0#}", CDate(CType(Parameter4, TlacakELDP).BDateEditZrazene.EditValue).Day), False)
            lFdf.Nahrad("I1mes", String.Format("{0:0#}", CDate(CType(Parameter4, TlacakELDP).BDateEditZrazene.EditValue).Month), False)
            lFdf.Nahrad("I1rok", CDate(CType(Parameter4, TlacakELDP).BDateEditZrazene.EditValue).Year.ToString, False)
        End If

        lFdf.Nahrad("I2", Math.Abs(Math.Truncate(_suma(3))).ToString, False)
        lFdf.Nahrad("I2d", String.Format("{0:0#}", Math.Abs(Math.Truncate((_suma(3) - Math.Truncate(_suma(3))) * 100))), False)
        ' The sign goes into a separate field because I2 holds the absolute value. Zero counts as
        ' "+".
        lFdf.Nahrad("I2z", IIf(_suma(3) < 0, "-", "+").ToString, False)

        lFdf.Nahrad("I3", Math.Abs(Math.Truncate(_suma(4))).ToString, False)
        lFdf.Nahrad("I3d", String.Format("{0:0#}", Math.Abs(Math.Truncate((_suma(4) - Math.Truncate(_suma(4))) * 100))), False)
        lFdf.Nahrad("I3z", IIf(_suma(4) < 0, "-", "+").ToString, False)

        lFdf.Nahrad("I4", Math.Abs(Math.Truncate(_suma(5))).ToString, False)
        lFdf.Nahrad("I4d", String.Format("{0:0#}", Math.Abs(Math.Truncate((_suma(5) - Math.Truncate(_suma(5))) * 100))), False)

        lFdf.Nahrad("I5", Math.Abs(Math.Truncate(_suma(6))).ToString, False)
        lFdf.Nahrad("I5d", String.Format("{0:0#}", Math.Abs(Math.Truncate((_suma(6) - Math.Truncate(_suma(6))) * 100))), False)
        lFdf.Nahrad("I5z", IIf(_suma(6) < 0, "-", "+").ToString, False)

        lFdf.Nahrad("I6", Math.Abs(Math.Truncate(_suma(7))).ToString, False)
        lFdf.Nahrad("I6d", String.Format("{0:0#}", Math.Abs(Math.Truncate((_suma(7) - Math.Truncate(_suma(7))) * 100))), False)
        lFdf.Nahrad("I6z", IIf(_suma(7) < 0, "-", "+").ToString, False)

        lFdf.Nahrad("I7", Math.Abs(Math.Truncate(_suma(8))).ToString, False)
        lFdf.Nahrad("I7d", String.Format("{0:0#}", Math.Abs(Math.Truncate((_suma(8) - Math.Truncate(_suma(8))) * 100))), False)

        'riadok I8 - ZL naspat
        If _suma(9) <> 0 AndAlso CDate(CType(Parameter4, TlacakELDP).BDateEdit8.EditValue) <> Nothing Then
            ' These fields are reached only when row I8 has a nonzero amount and a date is set. A
            ' zero amount leaves the date empty even if one was picked.
            lFdf.Nahrad("I8den", String.Format("{0:0#}", CDate(CType(Parameter4, TlacakELDP).BDateEdit8.EditValue).Day), False)
            lFdf.Nahrad("I8mes", String.Format("{0:0#}", CDate(CType(Parameter4, TlacakELDP).BDateEdit8.EditValue).Month), False)
            lFdf.Nahrad("I8rok", CDate(CType(Parameter4, TlacakELDP).BDateEdit8.EditValue).Year.ToString, False)
        End If

        ' I8 has no sign field, so a negative amount keeps its minus sign in the whole-unit part.
        ' The cents are still written without a sign.
        lFdf.Nahrad("I8", Math.Truncate(_suma(9)).ToString, False)
        lFdf.Nahrad("I8d", String.Format("{0:0#}", Math.Abs(Math.Truncate((_suma(9) - Math.Truncate(_suma(9))) * 100))), False)

        'riadok IIA
        lFdf.Nahrad("IIA", Math.Truncate(_suma(10)).ToString, False)
        ' Like I8, IIA writes its sign in the whole-unit field and has no separate sign field.
        lFdf.Nahrad("IIAd", String.Format("{0:0#}", Math.Abs(Math.Truncate((_suma(10) - Math.Truncate(_suma(10))) * 100))), False)

        'riadok IIB
        lFdf.Nahrad("IIB", Math.Abs(Math.Truncate(_suma(11))).ToString, False)
        lFdf.Nahrad("IIBd", String.Format("{0:0#}", Math.Abs(Math.Truncate((_suma(11) - Math.Truncate(_suma(11))) * 100))), False)
        lFdf.Nahrad("IIBz", IIf(_suma(11) < 0, "-", "+").ToString, False)

        'riadok IIC
        lFdf.Nahrad("IIC", Math.Abs(Math.Truncate(_suma(12))).ToString, False)
        lFdf.Nahrad("IICd", String.Format("{0:0#}", Math.Abs(Math.Truncate((_suma(12) - Math.Truncate(_suma(12))) * 100))), False)
        lFdf.Nahrad("IICz", IIf(_suma(12) < 0, "-", "+").ToString, False)

        'riadok IID
        lFdf.Nahrad("IID", Math.Abs(Math.Truncate(_suma(13))).ToString, False)
        lFdf.Nahrad("IIDd", String.Format("{0:0#}", Math.Truncate((_suma(13) - Math.Truncate(_suma(13))) * 100)), False)

        'riadok IIE
        lFdf.Nahrad("IIE", Math.Abs(Math.Truncate(_suma(14))).ToString, False)
        lFdf.Nahrad("IIEd", String.Format("{0:0#}", Math.Abs(Math.Truncate((_suma(14) - Math.Truncate(_suma(14))) * 100))), False)
        lFdf.Nahrad("IIEz", IIf(_suma(14) < 0, "-", "+").ToString, False)

        'riadok IIF
        lFdf.Nahrad("IIF", Math.Abs(Math.Truncate(_suma(15))).ToString, False)
        lFdf.Nahrad("IIFd", String.Format("{0:0#}", Math.Abs(Math.Truncate((_suma(15) - Math.Truncate(_suma(15))) * 100))), False)
        lFdf.Nahrad("IIFz", IIf(_suma(15) < 0, "-", "+").ToString, False)

        'riadok III bod B
        Dim _sumaBonus As Decimal = CType(CType(Parameter4, TlacakELDP).BCalcEditBonusSuma.EditValue, Decimal)
        ' The bonus section is written only when its checkbox is ticked and the bonus amount is
        ' nonzero. The "X" marks that the section is filled.
        If CType(CType(Parameter4, TlacakELDP).BCheckEditPoukazanieBonusu, CheckEdit).Checked = True AndAlso _sumaBonus <> 0 Then
            lFdf.Nahrad("IIIprdbx", "X", False) 'priznak vyplnenia
            ' The whole part is truncated without Math.Abs, so a negative bonus would carry its
            ' minus here.
            lFdf.Nahrad("IIIprdb", Math.Truncate(CType(CType(Parameter4, TlacakELDP).BCalcEditBonusSuma.EditValue, Decimal)).ToString, False)
            lFdf.Nahrad("IIIprdbd", String.Format("{0:0#}", Math.Abs(Math.Truncate((CType(CType(Parameter4, TlacakELDP).BCalcEditBonusSuma.EditValue, Decimal) - Math.Truncate(CType(CType(Parameter4, TlacakELDP).BCalcEditBonusSuma.EditValue, Decimal))) * 100))), False)
        End If

        Dim _sumaPremia As Decimal = CType(CType(Parameter4, TlacakELDP).BCalcEditZamPremiaSuma.EditValue, Decimal)
        ' The employee premium follows the same rule as the bonus, using its own checkbox and
        ' amount.
        If CType(CType(Parameter4, TlacakELDP).BCheckEditZamPremia, CheckEdit).Checked = True AndAlso _sumaPremia <> 0 Then
            lFdf.Nahrad("IIIprzpx", "X", False) 'priznak vyplnenia
            lFdf.Nahrad("IIIprzp", Math.Truncate(CType(CType(Parameter4, TlacakELDP).BCalcEditZamPremiaSuma.EditValue, Decimal)).ToString, False)
            lFdf.Nahrad("IIIprzpd", String.Format("{0:0#}", Math.Abs(Math.Truncate((CType(CType(Parameter4, TlacakELDP).BCalcEditZamPremiaSuma.EditValue, Decimal) - Math.Truncate(CType(CType(Parameter4, TlacakELDP).BCalcEditZamPremiaSuma.EditValue, Decimal))) * 100))), False)
        End If

        'ak su uplatnene bonus alebo premia
        If _sumaBonus + _sumaPremia <> 0 Then
            ' The payout method is decided by the sum of both amounts, whatever the checkboxes
            ' say. For example, a bonus of 10 and a premium of -10 add up to 0 and skip this
            ' block. Index 0 of the radio group marks postal payout; any other index writes an
            ' empty string to that field.
            lFdf.Nahrad("IIIpostax", IIf(CType(CType(Parameter4, TlacakELDP).BRadioGroupSposobPoukazaniaDanovehoBonusu, RadioGroup).SelectedIndex = 0, "X", String.Empty).ToString, False)
            If CType(CType(Parameter4, TlacakELDP).BRadioGroupSposobPoukazaniaDanovehoBonusu, RadioGroup).SelectedIndex = 1 Then
                lFdf.Nahrad("IIIucetx", "X", False)
                ' The lookup's EditValue holds the account object itself. When no account is
                ' chosen, only the account marker "X" is written.
                Dim _ucet As tBankovyUcet = CType(CType(Parameter4, TlacakELDP).BLookUpEditXpcBonusUcet.EditValue, tBankovyUcet)
                If _ucet IsNot Nothing Then
                    lFdf.Nahrad("IIIuceta", _ucet.PredCisloUctu, False)
                    lFdf.Nahrad("IIIucetb", _ucet.CisloUctu, False)
                    If _ucet.BankUstav IsNot Nothing Then
                        lFdf.Nahrad("IIIucetc", _ucet.BankUstav.Kod, False)
                    End If
                    ' The IBAN is written in addition to the prefix, account number and bank code.
                    lFdf.Nahrad("IIIiban", _ucet.IBAN, False)
                End If
            End If
        End If


        ' The preparer is the current user of the unit of work, written as "Meno Priezvisko".
        ' Their phone is written only when it is not empty.
        Dim _uzivatel As tUzivatel = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)
        If Not IsNothing(_uzivatel) Then
            lFdf.Nahrad("vypracoval", $"{_uzivatel.Meno} {_uzivatel.Priezvisko}", True)
            If Not String.IsNullOrEmpty(_uzivatel.Telefon) Then
                lFdf.Nahrad("telefon2", _uzivatel.Telefon, False)
            End If

        End If

        ' The declaration date is the current local date at export time, with a two-digit year.
        lFdf.Nahrad("vyhlasenie_den", Now.Day.ToString("00"), False)
        lFdf.Nahrad("vyhlasenie_mes", Now.Month.ToString("00"), False)
        lFdf.Nahrad("vyhlasenie_rok", Now.Year.ToString.Substring(2), False)

    End Sub

#End Region


#Region "P140_005"


    ''' <summary>
    ''' Potvrdenie vyplatenych bonusov,odmien a premii 2016
    ''' </summary>
    Private Sub PripravPrehladPotvrdenie2016(Optional Parameter1 As Integer = 1,
                                        Optional Parameter2 As Integer = 1,
                                        Optional Parameter3 As Boolean = False,
                                        Optional Parameter4 As Object = Nothing)

        ' Fills the confirmation of paid bonuses and premiums. It follows the flow of
        ' PripravMesacnyPrehlad2016 but uses the 2019 helpers and writes fewer, unsplit fields.
        ' Nothing is written when sourceObject is Nothing.
        If IsNothing(sourceObject) = True Then Exit Sub

        Dim _objekt As tPamMzdyVypocet = CType(sourceObject, tPamMzdyVypocet)

        Dim _Organizacia As tOrganizacia = _objekt.PracPomer.Zamestnavatel
        ' The form state is read and saved through the 2019 variants before any field is written,
        ' so the record is updated even if filling fails later.
        Dim _suma As Decimal() = NacitajMesacnyPrehladZFormulara2019(CType(Parameter4, TlacakELDP))
        UlozMesacnyPrehlad2019(_objekt.Mesiac, CType(Parameter4, TlacakELDP))

        ' This form takes the full four-digit year and the month padded to two digits.
        lFdf.Nahrad("Rok", _objekt.Rok.ToString, False)
        lFdf.Nahrad("Mesiac", String.Format("{0:0#}", _objekt.Mesiac), False)
        'opravny vykaz
        If CInt(CType(Parameter4, TlacakELDP).BEnumGridLookUpEditDruhVykazu.EditValue) = 1 Then
            ' As in the monthly overview, a report type of 1 selects the corrective box and
            ' anything else selects the regular box.
            lFdf.Nahrad("Opravny", "X", False)
        Else
            lFdf.Nahrad("Riadny", "X", False)
        End If


        If Not IsNothing(_Organizacia) Then
            lFdf.Nahrad("DIC", _Organizacia.DIC, False)
            If MaHodnotu(_Organizacia.PravnySubjekt) AndAlso _Organizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                ' Surname and name are joined with a space. A missing FyzickaOsoba yields just the
                ' space.
                lFdf.Nahrad("Subjekt", $"{_Organizacia?.FyzickaOsoba?.Priezvisko} {_Organizacia?.FyzickaOsoba?.Meno}", True)
                ' When FyzickaOsoba is Nothing, ?. stops the whole chain, including Trim, and
                ' yields Nothing.
                lFdf.Nahrad("Rodne_cislo", _Organizacia?.FyzickaOsoba?.RodneCislo.Trim, True)

                If _Organizacia.FyzickaOsoba IsNot Nothing AndAlso _Organizacia.FyzickaOsoba.PostovaAdresa IsNot Nothing Then
                    ' The street and number go into one field, separated by a space.
                    lFdf.Nahrad("Ulica", $"{_Organizacia.FyzickaOsoba.PostovaAdresa.Ulica} {_Organizacia.FyzickaOsoba.PostovaAdresa.Supisne}", True)
                    If Not String.IsNullOrEmpty(_Organizacia.FyzickaOsoba.PostovaAdresa.PSC) Then
                        lFdf.Nahrad("PSC", _Organizacia.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
                    Else
                        lFdf.Nahrad("PSC", " ", True)
                    End If
                    lFdf.Nahrad("Obec", _Organizacia.FyzickaOsoba.PostovaAdresa.Mesto, True)


                    If _Organizacia.FyzickaOsoba.PostovaAdresa.Stat IsNot Nothing Then
                        lFdf.Nahrad("Stat", _Organizacia.FyzickaOsoba.PostovaAdresa.Stat.Stat, True)
                    End If
                End If
            Else
                lFdf.Nahrad("Subjekt", _Organizacia?.Nazov, True)
                ' For a legal entity the billing address is used, and only when the organization
                ' has at least one address. The first method uses the postal address instead.
                If _Organizacia?.Adresy.Count > 0 Then
                    lFdf.Nahrad("Ulica", $"{_Organizacia.FakturacnaAdresa.Ulica} {_Organizacia.FakturacnaAdresa.Supisne}", True)
                    If Not String.IsNullOrEmpty(_Organizacia.FakturacnaAdresa.PSC) Then
                        lFdf.Nahrad("PSC", _Organizacia?.FakturacnaAdresa?.PSC.Replace(" ", String.Empty), True)
                    Else
                        lFdf.Nahrad("PSC", " ", True)
                    End If
                    lFdf.Nahrad("Obec", _Organizacia?.FakturacnaAdresa?.Mesto, True)
                    If _Organizacia.FakturacnaAdresa IsNot Nothing AndAlso _Organizacia.FakturacnaAdresa.Stat IsNot Nothing Then
                        lFdf.Nahrad("Stat", _Organizacia.FakturacnaAdresa.Stat.Stat, True)
                    End If

                End If
            End If

        End If

        ' The confirmation date is today as day.month.four-digit-year, with leading zeros.
        lFdf.Nahrad("Datum", Now.ToString("dd.MM.yyyy"), False)

        '1. Suma bonusu, v ktorej narokuje vyplatenie na ucet zamestnanca
        ' v riadku 0= 0 ostava to tak. Pri nevyplneni hodnoty je gener. Parser shit
        If CType(CType(Parameter4, TlacakELDP).BCheckEditPoukazanieBonusu, CheckEdit).Checked = True AndAlso CType(CType(Parameter4, TlacakELDP).BCalcEditBonusSuma.EditValue, Decimal) <> 0 Then
            ' The amount is written as the editor value's default string, not split into whole
            ' units and cents. Its decimal separator therefore follows the current culture.
            lFdf.Nahrad("SumaBonus", CType(Parameter4, TlacakELDP).BCalcEditBonusSuma.EditValue.ToString, False)
        End If

        '2. Suma prémii, v ktorej narokuje vyplatenie na ucet zamestnanca
        If CType(CType(Parameter4, TlacakELDP).BCheckEditZamPremia, CheckEdit).Checked = True AndAlso CType(CType(Parameter4, TlacakELDP).BCalcEditZamPremiaSuma.EditValue, Decimal) <> 0 Then
            ' The premium is written only when its checkbox is ticked and the amount is nonzero,
            ' the same rule as the bonus.
            lFdf.Nahrad("SumaPremia", CType(Parameter4, TlacakELDP).BCalcEditZamPremiaSuma.EditValue.ToString, False)
        End If

        '3. Suma bonusu na zaplatenie úrokov
        If CType(CType(Parameter4, TlacakELDP).BCheckEditBonusUroky, CheckEdit).Checked = True AndAlso CType(CType(Parameter4, TlacakELDP).BCalcEditVratitBonusUroky.EditValue, Decimal) <> 0 Then
            ' The interest-payment bonus appears only on this form, under the same
            ' checkbox-and-nonzero rule.
            lFdf.Nahrad("SumaBonusNaUroky", CType(Parameter4, TlacakELDP).BCalcEditVratitBonusUroky.EditValue.ToString, False)
        End If

    End Sub

#End Region

#End Region


End Class

End Namespace
