' Fills the fields of an FDF monthly report for one payroll computation held in sourceObject,
' using the inputs of a TlacakELDP dialog passed in as Parameter4. The method first reads the
' amount array from that dialog and saves it for the computation's month. It then writes values
' through lFdf.Nahrad: the period, the employer's identity, address, phone and fax, the legal
' form, the current user as preparer, today's date, the amount rows, and the optional bonus and
' premium transfer sections. It also stores the computation's month and year in the application
' settings as the current period, which changes shared state beyond the form.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraScheduler
Imports DevExpress.Printing
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data.Tlac
Imports ObneDor.EcoSun.Reports

Namespace EcoSun.Win.Pam
Partial Public Class ExportToFDFPam
    Inherits MainExportToFDFPam

#Region "Metody pre predvyplnenie formularoch"

    ''' <summary>
    ''' Parameter4 must be a TlacakELDP, because it is cast directly many times below and any other
    ''' object throws InvalidCastException. Parameter1 to Parameter3 are not read here.
    ''' </summary>
    Private Sub PripravMesacnyPrehlad(Optional ByVal Parameter1 As Integer = 1, Optional ByVal Parameter2 As Integer = 1, Optional Parameter3 As Boolean = False, Optional ByVal Parameter4 As Object = Nothing)
        Dim vypocet As tPamMzdyVypocet
        Dim firma As tOrganizacia

        ' Without a computation nothing is read, saved or filled, and the settings keep their old
        ' period.
        If sourceObject Is Nothing Then Exit Sub

        vypocet = DirectCast(sourceObject, tPamMzdyVypocet)
        firma = vypocet.PracPomer.Zamestnavatel
        Dim hodnoty() As Decimal
        ' The values are read from the dialog before anything is written. The rows below take them
        ' by index, so the array must reach at least index 15.
        hodnoty = NacitajMesacnyPrehladZFormulara(Parameter4)
        ' The dialog values are persisted for this month before the fields are filled, so they are
        ' saved even if a later step throws.
        UlozMesacnyPrehlad(vypocet.Mesiac, Parameter4)

        ' Keeps the last two digits of the year, for example 2024 becomes "24".
        lFdf.Nahrad("rok", vypocet.Rok.ToString.Substring(2), False)
        ' The "0#" format pads the month to two digits, for example 3 becomes "03".
        lFdf.Nahrad("mesiac", String.Format("{0:0#}", vypocet.Mesiac), False)
        If IsNothing(firma) = False Then
            lFdf.Nahrad("DIC", firma.DIC, False)
            If IsNothing(firma.DanovyUrad) = False Then
                lFdf.Nahrad("danovy_urad", firma.DanovyUrad.Nazov, True)
            End If
            Dim cislo As String = String.Empty
            Dim kod As String = String.Empty
            Dim fax As String = String.Empty
            Dim tel As String = String.Empty
            ' A person is used only when the legal subject has a value and equals Fyzický. In
            ' every other case, including no value, the organization branch fills the business
            ' name and billing address.
            If DataSpolFun.MaHodnotu(firma.PravnySubjekt) AndAlso firma.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                ' The null-conditional chain passes Nothing to Nahrad instead of throwing when the
                ' person or the title is missing.
                lFdf.Nahrad("priezvisko", firma?.FyzickaOsoba?.Priezvisko, True)
                lFdf.Nahrad("meno", firma?.FyzickaOsoba?.Meno, True)
                lFdf.Nahrad("titul", firma?.FyzickaOsoba?.Titul?.Titul, True)
                If firma.FyzickaOsoba IsNot Nothing AndAlso firma.FyzickaOsoba.PostovaAdresa IsNot Nothing Then
                    With firma.FyzickaOsoba.PostovaAdresa
                        lFdf.Nahrad("ulica", .Ulica, True)
                        lFdf.Nahrad("cislo", .Supisne, True)
                        If Not String.IsNullOrEmpty(.PSC) Then
                            ' Spaces are stripped from the postal code, so "811 01" becomes
                            ' "81101".
                            lFdf.Nahrad("psc", .PSC.Replace(" ", String.Empty), True) 'odstran medzery
                        Else
                            lFdf.Nahrad("Sidlo_psc", " ", True)
                        End If
                        lFdf.Nahrad("obec", .Mesto, True)
                    End With
                End If
                cislo = firma?.FyzickaOsoba?.Telefon?.Cislo
                fax = firma?.FyzickaOsoba?.Fax?.Cislo
            Else
                lFdf.Nahrad("obch_meno", DirectCast(firma, tOrganizaciaBase)?.Nazov, True)
                ' Address fields are filled only when the organization has at least one address.
                If firma?.Adresy.Count > 0 Then
                    lFdf.Nahrad("ulica", firma?.FakturacnaAdresa?.Ulica, True)
                    lFdf.Nahrad("cislo", firma?.FakturacnaAdresa?.Supisne, True)
                    If Not String.IsNullOrEmpty(DirectCast(firma, tOrganizaciaBase).PostovaAdresa.PSC) Then
                        lFdf.Nahrad("psc", firma?.FakturacnaAdresa?.PSC.Replace(" ", String.Empty), True) 'odstran medzery
                    Else
                        lFdf.Nahrad("psc", " ", True)
                    End If
                    lFdf.Nahrad("obec", firma?.FakturacnaAdresa?.Mesto, True)
                End If
                cislo = DirectCast(firma, tOrganizaciaBase)?.Telefon?.Cislo
                fax = DirectCast(firma, tOrganizaciaBase)?.Fax?.Cislo
            End If
            ' Phone and fax are written only when a number exists. Predvolba receives the number
            ' and the kod variable, and both are written to the form after the call.
            If Not String.IsNullOrEmpty(cislo) Then
                Predvolba(cislo, kod)
                lFdf.Nahrad("tel_cislo", cislo, False)
                lFdf.Nahrad("tel_predvolba", kod, False)
            End If
            If Not String.IsNullOrEmpty(fax) Then
                ' The kod variable is reused from the phone step, so Predvolba must set it again
                ' for the fax.
                Predvolba(fax, kod)
                lFdf.Nahrad("fax_cislo", fax, False)
                lFdf.Nahrad("fax_predvolba", kod, False)
            End If
        End If

        ' This side effect sets the application's current month and year to the printed period.
        CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = vypocet.Mesiac
        CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = vypocet.Rok

        Dim pravnaForma As tPravnaForma
        ' The legal form comes from the global own-organization settings, not from the employer of
        ' this computation.
        pravnaForma = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma
        If IsNothing(pravnaForma) = False Then _
            lFdf.Nahrad("pravna_forma", pravnaForma.PravnaFormaKod, True)

        Dim uzivatel As tUzivatelBase
        ' Looks up the logged-in user by Id in the XPO session. If no user matches, the preparer
        ' and declaration phone fields stay unfilled.
        uzivatel = DirectCast(DirectCast(uow, DevExpress.Xpo.Session).FindObject(GetType(tUzivatelBase), DevExpress.Data.Filtering.CriteriaOperator.Parse("Id=?", AplikaciaData.IDAktUzivatel)), tUzivatelBase)
        If IsNothing(uzivatel) = False Then
            Dim predvolbaTel As String = String.Empty
            Dim telefon As String = uzivatel.Telefon
            Dim cislo As String = telefon.ToString
            Predvolba(cislo, predvolbaTel)
            lFdf.Nahrad("vyhotovil", String.Concat(uzivatel.Meno, " ", uzivatel.Priezvisko), True)
            lFdf.Nahrad("Vyhlasenie_tel_cislo", telefon.ToString, False)
            lFdf.Nahrad("Vyhlasenie_tel_predvolba", predvolbaTel, False)
        End If

        ' The declaration date is always the moment of export, with a two-digit year.
        lFdf.Nahrad("Vyhlasenie_den", Now.Day.ToString("00"), False)
        lFdf.Nahrad("Vyhlasenie_mes", Now.Month.ToString("00"), False)
        lFdf.Nahrad("Vyhlasenie_rok", Now.Year.ToString.Substring(2), False)
        ' Each amount is split into a whole part and a two-digit fraction part. For 1234.567, the
        ' whole part is "1234" and the fraction is Truncate(0.567*100)=56, written as "56". Abs
        ' drops the sign from both parts.
        lFdf.Nahrad("I_r0", Math.Abs(Math.Truncate((hodnoty(0)))).ToString, False)
        lFdf.Nahrad("I_r0d", String.Format("{0:0#}", Math.Abs(Math.Truncate((hodnoty(0) - Math.Truncate(hodnoty(0))) * 100))), False)
        lFdf.Nahrad("I_r1", Math.Abs(Math.Truncate((hodnoty(1)))).ToString, False)
        lFdf.Nahrad("I_r1d", String.Format("{0:0#}", Math.Abs(Math.Truncate((hodnoty(1) - Math.Truncate(hodnoty(1))) * 100))), False)
        ' A blank date editor converts to the default Date, which equals Nothing, so the date
        ' fields are skipped. The year here is written with four digits.
        If CDate(DirectCast(Parameter4, TlacakELDP).BDateEditZrazene.EditValue) <> Nothing Then
            lFdf.Nahrad("I_r1_den", String.Format("{0:0#}", CDate(DirectCast(Parameter4, TlacakELDP).BDateEditZrazene.EditValue).Day), False)
            lFdf.Nahrad("I_r1_mes", String.Format("{0:0#}", CDate(DirectCast(Parameter4, TlacakELDP).BDateEditZrazene.EditValue).Month), False)
            lFdf.Nahrad("I_r1_rok", CDate(DirectCast(Parameter4, TlacakELDP).BDateEditZrazene.EditValue).Year.ToString, False)
        End If
        ' When the report kind is 1, "odp" is marked and the optional date is filled with a
        ' two-digit year. Any other value marks "rdp".
        If CInt(DirectCast(Parameter4, TlacakELDP).BEnumGridLookUpEditDruhVykazu.EditValue) = 1 Then
            lFdf.Nahrad("odp", "X", False)
            If CDate(DirectCast(Parameter4, TlacakELDP).BDateEditOpravnyDatum.EditValue) <> Nothing Then
                lFdf.Nahrad("Zistenie_den", String.Format("{0:0#}", CDate(DirectCast(Parameter4, TlacakELDP).BDateEditOpravnyDatum.EditValue).Day), False)
                lFdf.Nahrad("Zistenie_mes", String.Format("{0:0#}", CDate(DirectCast(Parameter4, TlacakELDP).BDateEditOpravnyDatum.EditValue).Month), False)
                lFdf.Nahrad("Zistenie_rok", CDate(DirectCast(Parameter4, TlacakELDP).BDateEditOpravnyDatum.EditValue).Year.ToString.Substring(2), False)
            End If
        Else
            lFdf.Nahrad("rdp", "X", False)
        End If
        ' Same rule as the date above: a blank value is skipped and the year keeps four digits.
        If CDate(DirectCast(Parameter4, TlacakELDP).BDateEdit8.EditValue) <> Nothing Then
            lFdf.Nahrad("I_r8_den", String.Format("{0:0#}", CDate(DirectCast(Parameter4, TlacakELDP).BDateEdit8.EditValue).Day), False)
            lFdf.Nahrad("I_r8_mes", String.Format("{0:0#}", CDate(DirectCast(Parameter4, TlacakELDP).BDateEdit8.EditValue).Month), False)
            lFdf.Nahrad("I_r8_rok", CDate(DirectCast(Parameter4, TlacakELDP).BDateEdit8.EditValue).Year.ToString, False)
        End If

        ' Form rows from I_r2 on take array indexes from 3 up, one index higher than the row
        ' number.
        lFdf.Nahrad("I_r2", Math.Abs(Math.Truncate((hodnoty(3)))).ToString, False)
        lFdf.Nahrad("I_r2d", String.Format("{0:0#}", Math.Abs(Math.Truncate((hodnoty(3) - Math.Truncate(hodnoty(3))) * 100))), False)
        ' A signed row writes its sign separately. For -45.30, the fields get "45", "30" and "-".
        ' Zero gets "+".
        lFdf.Nahrad("I_r2z", (IIf(hodnoty(3) < 0, "-", "+")).ToString, False)

        lFdf.Nahrad("I_r3", Math.Abs(Math.Truncate((hodnoty(4)))).ToString, False)
        lFdf.Nahrad("I_r3d", String.Format("{0:0#}", Math.Abs(Math.Truncate((hodnoty(4) - Math.Truncate(hodnoty(4))) * 100))), False)
        lFdf.Nahrad("I_r3z", (IIf(hodnoty(4) < 0, "-", "+")).ToString, False)

        lFdf.Nahrad("I_r4", Math.Abs(Math.Truncate((hodnoty(5)))).ToString, False)
        lFdf.Nahrad("I_r4d", String.Format("{0:0#}", Math.Abs(Math.Truncate((hodnoty(5) - Math.Truncate(hodnoty(5))) * 100))), False)
        lFdf.Nahrad("I_r4z", (IIf(hodnoty(5) < 0, "-", "+")).ToString, False)

        lFdf.Nahrad("I_r5", Math.Abs(Math.Truncate((hodnoty(6)))).ToString, False)
        lFdf.Nahrad("I_r5d", String.Format("{0:0#}", Math.Abs(Math.Truncate((hodnoty(6) - Math.Truncate(hodnoty(6))) * 100))), False)
        lFdf.Nahrad("I_r5z", (IIf(hodnoty(6) < 0, "-", "+")).ToString, False)

        lFdf.Nahrad("I_r6", Math.Abs(Math.Truncate((hodnoty(7)))).ToString, False)
        lFdf.Nahrad("I_r6d", String.Format("{0:0#}", Math.Abs(Math.Truncate((hodnoty(7) - Math.Truncate(hodnoty(7))) * 100))), False)
        lFdf.Nahrad("I_r6z", (IIf(hodnoty(7) < 0, "-", "+")).ToString, False)

        lFdf.Nahrad("I_r7", Math.Abs(Math.Truncate((hodnoty(8)))).ToString, False)
        lFdf.Nahrad("I_r7d", String.Format("{0:0#}", Math.Abs(Math.Truncate((hodnoty(8) - Math.Truncate(hodnoty(8))) * 100))), False)
        lFdf.Nahrad("I_r7z", (IIf(hodnoty(8) < 0, "-", "+")).ToString, False)

        ' This row keeps the sign inside the whole part and has no separate sign field. For
        ' -12.50, it writes "-12" and "50".
        lFdf.Nahrad("I_r8", Math.Truncate((hodnoty(9))).ToString, False)
        lFdf.Nahrad("I_r8d", String.Format("{0:0#}", Math.Abs(Math.Truncate((hodnoty(9) - Math.Truncate(hodnoty(9))) * 100))), False)

        ' Like I_r8, II_rA keeps the minus in the whole part and has no sign field.
        lFdf.Nahrad("II_rA", Math.Truncate(hodnoty(10)).ToString, False)
        lFdf.Nahrad("II_rAd", String.Format("{0:0#}", Math.Abs(Math.Truncate(((hodnoty(10) - Math.Truncate(hodnoty(10))) * 100)))), False)

        lFdf.Nahrad("II_rB", Math.Abs(Math.Truncate(hodnoty(11))).ToString, False)
        lFdf.Nahrad("II_rBd", String.Format("{0:0#}", Math.Abs(Math.Truncate(((hodnoty(11) - Math.Truncate(hodnoty(11))) * 100)))), False)
        lFdf.Nahrad("II_rBz", (IIf(hodnoty(11) < 0, "-", "+")).ToString, False)

        lFdf.Nahrad("II_rC", Math.Abs(Math.Truncate(hodnoty(12))).ToString, False)
        lFdf.Nahrad("II_rCd", String.Format("{0:0#}", Math.Abs(Math.Truncate(((hodnoty(12) - Math.Truncate(hodnoty(12))) * 100)))), False)
        lFdf.Nahrad("II_rCz", (IIf(hodnoty(12) < 0, "-", "+")).ToString, False)

        lFdf.Nahrad("II_rD", Math.Abs(Math.Truncate(hodnoty(13))).ToString, False)
        ' This fraction is formatted without Abs, so a negative amount such as -3.25 gives "-25"
        ' here.
        lFdf.Nahrad("II_rDd", String.Format("{0:0#}", Math.Truncate(((hodnoty(13) - Math.Truncate(hodnoty(13))) * 100))), False)

        lFdf.Nahrad("II_rE", Math.Abs(Math.Truncate(hodnoty(14))).ToString, False)
        lFdf.Nahrad("II_rEd", String.Format("{0:0#}", Math.Abs(Math.Truncate(((hodnoty(14) - Math.Truncate(hodnoty(14))) * 100)))), False)
        lFdf.Nahrad("II_rEz", (IIf(hodnoty(14) < 0, "-", "+")).ToString, False)

        lFdf.Nahrad("II_rF", Math.Abs(Math.Truncate(hodnoty(15))).ToString, False)
        lFdf.Nahrad("II_rFd", String.Format("{0:0#}", Math.Abs(Math.Truncate(((hodnoty(15) - Math.Truncate(hodnoty(15))) * 100)))), False)
        lFdf.Nahrad("II_rFz", (IIf(hodnoty(15) < 0, "-", "+")).ToString, False)

        'Preddavky na dan
        If DirectCast(Parameter4, TlacakELDP).BCheckEditPoukazanieBonusu.Checked AndAlso CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditBonusSuma.EditValue) <> 0 Then
            ' The bonus section is filled only when its checkbox is ticked and its amount is
            ' nonzero. A blank amount makes CDec fail rather than skip the section.
            lFdf.Nahrad("III_poukazanie", "X", False)
            ' Radio index 0 marks payment by post. Index 1 is handled below and marks the account
            ' fields.
            lFdf.Nahrad("III_postou", IIf(DirectCast(Parameter4, TlacakELDP).BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex = 0, "X", String.Empty).ToString, False)
            lFdf.Nahrad("III_suma", Math.Truncate(CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditBonusSuma.EditValue)).ToString, False)
            ' The fraction uses the same split as the amount rows, so 150.75 gives "150" and "75".
            lFdf.Nahrad("III_sumad", String.Format("{0:0#}", Math.Abs(Math.Truncate(((CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditBonusSuma.EditValue) - Math.Truncate(CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditBonusSuma.EditValue))) * 100)))).ToString, False)
            lFdf.Nahrad("III_stvrtrok", DirectCast(Parameter4, TlacakELDP).BCalcEditBonusZaStvrtrok.Text, False)

            If DirectCast(Parameter4, TlacakELDP).BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex = 1 Then
                lFdf.Nahrad("III_ucet", "X", False)
                If Not IsNothing(DirectCast(Parameter4, TlacakELDP).BLookUpEditXpcBonusUcet.EditValue) Then
                    ' The account is written as "prefix - number" when a prefix exists, for
                    ' example "19 - 123", and as the bare number otherwise.
                    lFdf.Nahrad("III_cislo_uctu", String.Concat(IIf(CType(DirectCast(Parameter4, TlacakELDP).BLookUpEditXpcBonusUcet.EditValue, tBankovyUcet).PredCisloUctu Is Nothing, String.Empty, String.Concat(CType(DirectCast(Parameter4, TlacakELDP).BLookUpEditXpcBonusUcet.EditValue, tBankovyUcet).PredCisloUctu, " - ")), CType(DirectCast(Parameter4, TlacakELDP).BLookUpEditXpcBonusUcet.EditValue, tBankovyUcet).CisloUctu), False)
                    ' The bank code is written only when the account has a bank. Otherwise the
                    ' account number is still written without a code.
                    If Not IsNothing(CType(DirectCast(Parameter4, TlacakELDP).BLookUpEditXpcBonusUcet.EditValue, tBankovyUcet).BankUstav) Then
                        lFdf.Nahrad("III_kod_banky", CType(DirectCast(Parameter4, TlacakELDP).BLookUpEditXpcBonusUcet.EditValue, tBankovyUcet).BankUstav.Kod, False)
                    End If
                End If
            End If
        End If

        ' The premium section follows the same rules as the bonus section: a ticked checkbox, a
        ' nonzero amount, index 0 for post and index 1 for the account.
        If DirectCast(Parameter4, TlacakELDP).BCheckEditZamPremia.Checked AndAlso CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditZamPremiaSuma.EditValue) <> 0 Then
            lFdf.Nahrad("IV_poukazanie", "X", False)
            lFdf.Nahrad("IV_postou", IIf(DirectCast(Parameter4, TlacakELDP).BRadioGroupSposobPoukazaniaZamPremie.SelectedIndex = 0, "X", String.Empty).ToString, False)
            lFdf.Nahrad("IV_suma", Math.Truncate(CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditZamPremiaSuma.EditValue)).ToString, False)
            lFdf.Nahrad("IV_sumad", String.Format("{0:0#}", Math.Abs(Math.Truncate(((CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditZamPremiaSuma.EditValue) - Math.Truncate(CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditZamPremiaSuma.EditValue))) * 100)))).ToString, False)
            ' This field takes the text of the period editor as displayed, without reformatting.
            lFdf.Nahrad("IV_rok", DirectCast(Parameter4, TlacakELDP).BCalcEditZamPremiaZaStvrtrok.Text, False)

            If DirectCast(Parameter4, TlacakELDP).BRadioGroupSposobPoukazaniaZamPremie.SelectedIndex = 1 Then
                lFdf.Nahrad("IV_ucet", "X", False)
                If Not IsNothing(DirectCast(Parameter4, TlacakELDP).BLookUpEditXpcZamPremiaUcet.EditValue) Then
                    ' The account uses the same "prefix - number" format as the bonus account.
                    lFdf.Nahrad("IV_cislo_uctu", String.Concat(IIf(CType(DirectCast(Parameter4, TlacakELDP).BLookUpEditXpcZamPremiaUcet.EditValue, tBankovyUcet).PredCisloUctu Is Nothing, String.Empty, String.Concat(CType(DirectCast(Parameter4, TlacakELDP).BLookUpEditXpcZamPremiaUcet.EditValue, tBankovyUcet).PredCisloUctu, " - ")), CType(DirectCast(Parameter4, TlacakELDP).BLookUpEditXpcZamPremiaUcet.EditValue, tBankovyUcet).CisloUctu), False)
                    If Not IsNothing(CType(DirectCast(Parameter4, TlacakELDP).BLookUpEditXpcZamPremiaUcet.EditValue, tBankovyUcet).BankUstav) Then
                        lFdf.Nahrad("IV_kod_banky", CType(DirectCast(Parameter4, TlacakELDP).BLookUpEditXpcZamPremiaUcet.EditValue, tBankovyUcet).BankUstav.Kod, False)
                    End If
                End If
            End If
        End If
    End Sub

#End Region

End Class
End Namespace
