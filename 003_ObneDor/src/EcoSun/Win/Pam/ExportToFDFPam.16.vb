' Fills the fields of a monthly report form from a payroll calculation (sourceObject) and from
' values the user entered in a TlacakELDP dialog passed as Parameter4; Parameter1 to Parameter3
' are not read here. The monthly amounts are loaded through NacitajMesacnyPrehladZFormulara2019
' and stored through UlozMesacnyPrehlad2019 before any field is written. Each field is then set in
' lFdf by name through Nahrad. Employer data comes from the employment relation's employer, the
' responsible person from that employer's tax office, and the preparer from the current user. As a
' side effect, the application's current month and year are set to the payroll period.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native


Namespace EcoSun.Win.Pam
Partial Public Class ExportToFDFPam
  Inherits MainExportToFDFPam

#Region "RNDr"

  ''' <summary>
  ''' Zostava mesacneho prehladu - šablóna od roku 2026
  ''' </summary>
  Private Sub PripravMesacnyPrehlad2026(Optional Parameter1 As Integer = 1, Optional Parameter2 As Integer = 1, Optional Parameter3 As Boolean = False, Optional Parameter4 As Object = Nothing)
    Dim pOsobaUo As tOsoba = Nothing
    Dim pDanURad As tDanovyUrad = Nothing

    ' Without a source object nothing is filled and the application settings are left unchanged.
    If sourceObject Is Nothing Then Exit Sub

    ' DirectCast throws InvalidCastException when sourceObject is not a tPamMzdyVypocet.
    Dim lMzdVypocet As tPamMzdyVypocet = DirectCast(sourceObject, tPamMzdyVypocet)
    Dim lOrganizacia As tOrganizacia = lMzdVypocet.PracPomer.Zamestnavatel

    ' nacitame udaje
    Dim lDPMes = NacitajMesacnyPrehladZFormulara2019(DirectCast(Parameter4, TlacakELDP))
    ' The loaded amounts in lDPMes are used later by fixed index (0, 1, 3 to 15, 30 and 32). If
    ' Parameter4 is Nothing, DirectCast yields Nothing and the first access to one of its editors
    ' throws.
    UlozMesacnyPrehlad2019(lMzdVypocet.Mesiac, DirectCast(Parameter4, TlacakELDP))

    ' Substring(2) keeps the last two digits of the year, so 2026 becomes "26".
    lFdf.Nahrad("zo_rok", lMzdVypocet.Rok.ToString.Substring(2), False)
    ' The "0#" format pads to two digits, so month 3 becomes "03".
    lFdf.Nahrad("zo_mesiac", String.Format("{0:0#}", lMzdVypocet.Mesiac), False)

    ' Report kind 1 marks the "odp" box and any other value marks "rdp"; an empty editor converts
    ' to 0 through CInt and so selects "rdp".
    If CInt(DirectCast(Parameter4, TlacakELDP).BEnumGridLookUpEditDruhVykazu.EditValue) = 1 Then
      lFdf.Nahrad("odp", "X", False)
      ' Dátumy na Opravný prehľad
      If CDate(DirectCast(Parameter4, TlacakELDP).BDateEditOpravnyDatum.EditValue) <> New Date() Then
        ' New Date() (1.1.0001) is treated as "no date", and CDate of an empty editor gives that
        ' same value. A date of 15.3.2026 fills "15", "03" and "26".
        lFdf.Nahrad("zistenie_den", String.Format("{0:0#}", CDate(DirectCast(Parameter4, TlacakELDP).BDateEditOpravnyDatum.EditValue).Day), False)
        lFdf.Nahrad("zistenie_mes", String.Format("{0:0#}", CDate(DirectCast(Parameter4, TlacakELDP).BDateEditOpravnyDatum.EditValue).Month), False)
        lFdf.Nahrad("zistenie_rok", CDate(DirectCast(Parameter4, TlacakELDP).BDateEditOpravnyDatum.EditValue).Year.ToString.Substring(2), False)
      End If
    Else
      lFdf.Nahrad("rdp", "X", False)
    End If

    ' DIC
    If Not IsNothing(lOrganizacia) Then
      ' These employer fields are written only when the employment relation has an employer.
      lFdf.Nahrad("dic", lOrganizacia.DIC, False)
      pDanURad = lOrganizacia.DanovyUrad

      ' Danovy urad
      If Not IsNothing(pDanURad) Then
        ' If the employer has no tax office, the method returns here. The settings update, the
        ' responsible-person data and all amounts are then skipped.
        lFdf.Nahrad("danovy_urad", pDanURad.Nazov, True)
      Else : Exit Sub
      End If


      Dim lTel As String = String.Empty
      Dim lPredvolba As String = String.Empty
      Dim lFax As String = String.Empty
      Dim lNotUsed1 As String = String.Empty


      ' Udaje pre Firmu / FO
      If DataSpolFun.MaHodnotu(lOrganizacia.PravnySubjekt) AndAlso lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
        ' FO
        lFdf.Nahrad("fo_priezvisko", lOrganizacia?.FyzickaOsoba?.Priezvisko, True)
        ' The null-conditional chain passes Nothing to Nahrad when the natural person or the title
        ' is missing.
        lFdf.Nahrad("fo_meno", lOrganizacia?.FyzickaOsoba?.Meno, True)
        lFdf.Nahrad("fo_titul_pred", lOrganizacia?.FyzickaOsoba?.Titul?.Titul, True)
        lFdf.Nahrad("fo_titul_za", lOrganizacia?.FyzickaOsoba?.TitulZa?.TitulZa, True)

        ' FO posotvna adresa
        If lOrganizacia.FyzickaOsoba IsNot Nothing AndAlso lOrganizacia.FyzickaOsoba.PostovaAdresa IsNot Nothing Then
          ' Address fields are written only when both the natural person and its postal address
          ' exist; otherwise they stay untouched.
          lFdf.Nahrad("fo_ulica", lOrganizacia.FyzickaOsoba.PostovaAdresa.Ulica, True)
          lFdf.Nahrad("fo_cislo", lOrganizacia.FyzickaOsoba.PostovaAdresa.Supisne, True)
          If Not String.IsNullOrEmpty(lOrganizacia.FyzickaOsoba.PostovaAdresa.PSC) Then
            ' Spaces are stripped from the postal code, so "811 01" becomes "81101". An empty code
            ' is written as a single space.
            lFdf.Nahrad("fo_psc", lOrganizacia.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
          Else
            lFdf.Nahrad("fo_psc", " ", True)
          End If
          lFdf.Nahrad("fo_obec", lOrganizacia.FyzickaOsoba.PostovaAdresa.Mesto, True)
          ' The country is written only when the address has a Stat.
          If lOrganizacia.FyzickaOsoba.PostovaAdresa.Stat IsNot Nothing Then lFdf.Nahrad("fo_stat", lOrganizacia.FyzickaOsoba.PostovaAdresa.Stat.Stat, True)
        End If

        ' FO tel. cislo
        lTel = lOrganizacia?.FyzickaOsoba?.Telefon?.Cislo
        ' FO fax
        lFax = lOrganizacia?.FyzickaOsoba?.Fax?.Cislo
      Else
        ' Právnická osoba
        ' obchodné meno
        lFdf.Nahrad("fo_obch_meno", lOrganizacia?.Nazov, True)
        ' postovna ardresa
        If lOrganizacia.PostovaAdresa IsNot Nothing Then
          ' A legal entity fills the same "fo_" field names as a natural person, but from the
          ' organization's own postal address.
          lFdf.Nahrad("fo_ulica", lOrganizacia.PostovaAdresa.Ulica, True)
          lFdf.Nahrad("fo_cislo", lOrganizacia.PostovaAdresa.Supisne, True)
          If Not String.IsNullOrEmpty(lOrganizacia.PostovaAdresa.PSC) Then
            lFdf.Nahrad("fo_psc", lOrganizacia.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
          Else
            lFdf.Nahrad("fo_psc", " ", True)
          End If
          lFdf.Nahrad("fo_obec", lOrganizacia.PostovaAdresa.Mesto, True)
          If lOrganizacia.PostovaAdresa.Stat IsNot Nothing Then lFdf.Nahrad("fo_stat", lOrganizacia.PostovaAdresa.Stat.Stat, True)
        End If

        ' Telefon
        lTel = lOrganizacia?.Telefon?.Cislo
        ' Fax
        lFax = lOrganizacia?.Fax?.Cislo
      End If


      ' After the call, the phone field gets whatever Predvolba leaves in lTel, and the prefix
      ' field gets whatever it leaves in lPredvolba.
      If Not String.IsNullOrEmpty(lTel) Then
        Predvolba(lTel, lPredvolba)
        lFdf.Nahrad("tel_cislo", lTel, False)
        lFdf.Nahrad("tel_predvolba", lPredvolba, False)
      End If

      If Not String.IsNullOrEmpty(lFax) Then
        ' lPredvolba still holds the phone prefix when it is passed in again for the fax.
        Predvolba(lFax, lPredvolba)
        lFdf.Nahrad("fax_cislo", lFax, False)
        lFdf.Nahrad("fax_predvolba", lPredvolba, False)
      End If

    End If

    ' These settings keep the payroll month and year after the method returns. This step runs only
    ' when the employer had a tax office or there was no employer.
    DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = lMzdVypocet.Mesiac
    DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = lMzdVypocet.Rok
    ' The legal form comes from the global settings' own organization, not from the payroll
    ' employer.
    Dim lPravnyForma = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma
    If Not IsNothing(lPravnyForma) Then
      lFdf.Nahrad("fo_pravna_forma", lPravnyForma.PravnaFormaKod, True)
    End If



    ' ZodpovednaOsoba of the employer's tax office supplies the name, birth data, address and
    ' contacts below.
    pOsobaUo = pDanURad.ZodpovednaOsoba
    ' Udaje pre UO a podpis
    If Not IsNothing(pOsobaUo) Then
      ' Mená
      lFdf.Nahrad("uo_priezvisko", pOsobaUo.Priezvisko, True)
      lFdf.Nahrad("uo_meno", pOsobaUo.Meno, True)
      lFdf.Nahrad("uo_titul_pred", pOsobaUo?.Titul?.Titul, True)

      ' Rodné číslo
      Dim lRodneCislo As String = pOsobaUo.RodneCislo
      ' The birth number is split into its first six characters and the rest, so "8501011234"
      ' becomes "850101" and "1234". Values shorter than nine characters leave both fields blank.
      If Not String.IsNullOrEmpty(lRodneCislo) AndAlso lRodneCislo.Length >= 9 Then
        lFdf.Nahrad("uo_rca", lRodneCislo.Substring(0, 6), False)
        lFdf.Nahrad("uo_rcb", lRodneCislo.Substring(6), False)
      End If

      ' Dátum narodenia
      lFdf.Nahrad("uo_dn_den", pOsobaUo?.DatumNarodenia.ToString("dd"), False)
      ' Each part of the birth date is formatted separately: two-digit day and month, and a
      ' four-digit year.
      lFdf.Nahrad("uo_dn_mes", pOsobaUo?.DatumNarodenia.ToString("MM"), False)
      lFdf.Nahrad("uo_dn_rok", pOsobaUo?.DatumNarodenia.ToString("yyyy"), False)

      ' Adresa
      If pOsobaUo.PostovaAdresa IsNot Nothing Then
        lFdf.Nahrad("uo_ulica", pOsobaUo.PostovaAdresa.Ulica, True)
        ' The house number is passed with False, while street and town use True.
        lFdf.Nahrad("uo_cislo", pOsobaUo.PostovaAdresa.Supisne, False)
        If Not String.IsNullOrEmpty(pOsobaUo.PostovaAdresa.PSC) Then
          ' Unlike the employer block, an empty postal code is left unset here rather than written
          ' as a space.
          lFdf.Nahrad("uo_psc", pOsobaUo.PostovaAdresa.PSC.Replace(" ", String.Empty), False)
        End If
        lFdf.Nahrad("uo_obec", pOsobaUo.PostovaAdresa.Mesto, True)
        If pOsobaUo.PostovaAdresa.Stat IsNot Nothing Then
          lFdf.Nahrad("uo_stat", pOsobaUo.PostovaAdresa.Stat.Stat, True)
        End If
      End If

      ' Telefón
      If pOsobaUo.Telefon IsNot Nothing Then
        ' The responsible person's phone is written from CisloNormal as one field, without the
        ' prefix split used for the employer phone.
        lFdf.Nahrad("telefon1", pOsobaUo.Telefon.CisloNormal, False)
      End If

      ' Email
      If pOsobaUo.Mail IsNot Nothing Then
        lFdf.Nahrad("email", pOsobaUo.Mail.Cislo, False)
      End If
    Else
      ' UO nenalezena - použít telefon a email z organizace
      If lOrganizacia.Telefon IsNot Nothing Then
        ' When the tax office has no responsible person, "telefon1" and "email" are taken from the
        ' employer instead.
        lFdf.Nahrad("telefon1", lOrganizacia.Telefon.CisloNormal, False)
      End If

      If lOrganizacia.Mail IsNot Nothing Then
        lFdf.Nahrad("email", lOrganizacia.Mail.Cislo, False)
      End If
    End If

    ' RI za mesic I0, I0d, I1, I1d
    lFdf.Nahrad("I0", Math.Abs(Math.Truncate(lDPMes(0))).ToString, False)
    ' Each amount is split into a whole part and two decimal digits, both without sign. For
    ' -1234.567, the whole part truncates to -1234 and is written as "1234". The fraction -0.567
    ' times 100 truncates to -56 and is written as "56".
    lFdf.Nahrad("I0d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(0) - Math.Truncate(lDPMes(0))) * 100))), False)

    lFdf.Nahrad("I1", Math.Abs(Math.Truncate(lDPMes(1))).ToString, False)
    lFdf.Nahrad("I1d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(1) - Math.Truncate(lDPMes(1))) * 100))), False)
    ' This date is written with a four-digit year, unlike the other dates, which use two digits.
    If CDate(DirectCast(Parameter4, TlacakELDP).BDateEditZrazene2019.EditValue) <> New Date() Then
      lFdf.Nahrad("I1den", String.Format("{0:0#}", CDate(DirectCast(Parameter4, TlacakELDP).BDateEditZrazene2019.EditValue).Day), False)
      lFdf.Nahrad("I1mes", String.Format("{0:0#}", CDate(DirectCast(Parameter4, TlacakELDP).BDateEditZrazene2019.EditValue).Month), False)
      lFdf.Nahrad("I1rok", CDate(DirectCast(Parameter4, TlacakELDP).BDateEditZrazene2019.EditValue).Year.ToString, False)
    End If

    If DataSpolFun.MaHodnotu(DirectCast(Parameter4, TlacakELDP).BTextEditObdobieB1a.EditValue) Then
      ' Spaces are removed before splitting on ".". "03.2026" fills the month "03" and the year
      ' "2026", while "2026" fills only the year. Any other number of parts writes just the first
      ' part as the year, and a one-character entry is ignored.
      Dim ltext As String = DirectCast(Parameter4, TlacakELDP).BTextEditObdobieB1a.EditValue.ToString.Replace(" ", String.Empty)
      If ltext.Length > 1 Then
        Dim lpom As String() = ltext.Split({"."c})
        If lpom.Count = 2 Then ' ak obsahuje - aj mesic i rok
          lFdf.Nahrad("I1ames", lpom(0), False)
          lFdf.Nahrad("I1arok", lpom(1), False)
        Else
          lFdf.Nahrad("I1arok", lpom(0), False)
        End If
      End If
    End If


    ' RI Pricitatelne polozky na zapocitanie x2 - T2
    lFdf.Nahrad("I1a", Math.Abs(Math.Truncate(lDPMes(30))).ToString, False)
    ' Indexes 30 and 32 of the loaded amounts feed the additive items "I1a" and "I1b", which are
    ' separate from the period fields "I1ames" and "I1arok".
    lFdf.Nahrad("I1ad", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(30) - Math.Truncate(lDPMes(30))) * 100))), False)
    lFdf.Nahrad("I1b", Math.Abs(Math.Truncate(lDPMes(32))).ToString, False)
    lFdf.Nahrad("I1bd", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(32) - Math.Truncate(lDPMes(32))) * 100))), False)


    ' RI Uhrada DP
    lFdf.Nahrad("I2", Math.Abs(Math.Truncate(lDPMes(3))).ToString, False)
    lFdf.Nahrad("I2d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(3) - Math.Truncate(lDPMes(3))) * 100))), False)
    ' The sign goes into its own field: "-" for negative amounts and "+" for zero or positive. So
    ' -50.00 gives "50", "00" and "-".
    lFdf.Nahrad("I2z", IIf(lDPMes(3) < 0, "-", "+").ToString, False)


    lFdf.Nahrad("I3", Math.Abs(Math.Truncate(lDPMes(4))).ToString, False)
    lFdf.Nahrad("I3d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(4) - Math.Truncate(lDPMes(4))) * 100))), False)
    lFdf.Nahrad("I3z", IIf(lDPMes(4) < 0, "-", "+").ToString, False)


    lFdf.Nahrad("I4", Math.Abs(Math.Truncate(lDPMes(5))).ToString, False)
    lFdf.Nahrad("I4d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(5) - Math.Truncate(lDPMes(5))) * 100))), False)


    lFdf.Nahrad("I5", Math.Abs(Math.Truncate(lDPMes(6))).ToString, False)
    lFdf.Nahrad("I5d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(6) - Math.Truncate(lDPMes(6))) * 100))), False)
    lFdf.Nahrad("I5z", IIf(lDPMes(6) < 0, "-", "+").ToString, False)


    lFdf.Nahrad("I6", Math.Abs(Math.Truncate(lDPMes(7))).ToString, False)
    lFdf.Nahrad("I6d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(7) - Math.Truncate(lDPMes(7))) * 100))), False)
    lFdf.Nahrad("I6z", IIf(lDPMes(7) < 0, "-", "+").ToString, False)


    lFdf.Nahrad("I7", Math.Abs(Math.Truncate(lDPMes(8))).ToString, False)
    lFdf.Nahrad("I7d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(8) - Math.Truncate(lDPMes(8))) * 100))), False)


    ' I8 keeps the sign in its whole part while the decimals stay unsigned, so -12.34 gives "-12"
    ' and "34".
    lFdf.Nahrad("I8", Math.Truncate(lDPMes(9)).ToString, False)
    lFdf.Nahrad("I8d", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(9) - Math.Truncate(lDPMes(9))) * 100))), False)

    ' From 2024 on, "I8upp" is set to "1" when the B8_2019PostupPar40 editor has no value.
    If lMzdVypocet.Rok >= 2024 Then
      If Not DataSpolFun.MaHodnotu(DirectCast(Parameter4, TlacakELDP).B8_2019PostupPar40.EditValue) Then
        lFdf.Nahrad("I8upp", "1", False)
      End If
    End If

    ' RI danovy bonus a jeho krateni
    lFdf.Nahrad("IIA", Math.Truncate(lDPMes(10)).ToString, False)
    ' IIA keeps the sign in its whole part, the same way as I8.
    lFdf.Nahrad("IIAd", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(10) - Math.Truncate(lDPMes(10))) * 100))), False)


    lFdf.Nahrad("IIB", Math.Abs(Math.Truncate(lDPMes(11))).ToString, False)
    lFdf.Nahrad("IIBd", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(11) - Math.Truncate(lDPMes(11))) * 100))), False)
    lFdf.Nahrad("IIBz", IIf(lDPMes(11) < 0, "-", "+").ToString, False)


    lFdf.Nahrad("IIC", Math.Abs(Math.Truncate(lDPMes(12))).ToString, False)
    lFdf.Nahrad("IICd", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(12) - Math.Truncate(lDPMes(12))) * 100))), False)
    lFdf.Nahrad("IICz", IIf(lDPMes(12) < 0, "-", "+").ToString, False)


    lFdf.Nahrad("IID", Math.Abs(Math.Truncate(lDPMes(13))).ToString, False)
    ' Without Math.Abs, the decimals of a negative amount keep their sign, so -3.05 gives "-05".
    lFdf.Nahrad("IIDd", String.Format("{0:0#}", Math.Truncate((lDPMes(13) - Math.Truncate(lDPMes(13))) * 100)), False)

    lFdf.Nahrad("IIE", Math.Abs(Math.Truncate(lDPMes(14))).ToString, False)
    lFdf.Nahrad("IIEd", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(14) - Math.Truncate(lDPMes(14))) * 100))), False)
    lFdf.Nahrad("IIEz", IIf(lDPMes(14) < 0, "-", "+").ToString, False)


    lFdf.Nahrad("IIF", Math.Abs(Math.Truncate(lDPMes(15))).ToString, False)
    lFdf.Nahrad("IIFd", String.Format("{0:0#}", Math.Abs(Math.Truncate((lDPMes(15) - Math.Truncate(lDPMes(15))) * 100))), False)
    lFdf.Nahrad("IIFz", IIf(lDPMes(15) < 0, "-", "+").ToString, False)


    ' RI Poukazani a vraceni danoveho bonusu
    Dim lBonusSuma = CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditBonusSuma.EditValue)
    ' Each section III amount is written only when its checkbox is checked and the amount is
    ' nonzero. CDec turns an empty editor into 0.
    If DirectCast(Parameter4, TlacakELDP).BCheckEditPoukazanieBonusu.Checked AndAlso lBonusSuma <> 0 Then
      lFdf.Nahrad("IIIzpsrdx", "X", False)
      ' The whole part keeps its sign here, and only the decimals are written as absolute values.
      lFdf.Nahrad("IIIzpsrd", Math.Truncate(CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditBonusSuma.EditValue)).ToString, False)
      lFdf.Nahrad("IIIzpsrdd", String.Format("{0:0#}", Math.Abs(Math.Truncate((CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditBonusSuma.EditValue) - Math.Truncate(CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditBonusSuma.EditValue))) * 100))), False)
    End If

    Dim lZamPremiaSuma = CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditZamPremiaSuma.EditValue)
    If DirectCast(Parameter4, TlacakELDP).BCheckEditZamPremia.Checked AndAlso lZamPremiaSuma <> 0 Then
      lFdf.Nahrad("IIIzpsrzx", "X", False)
      lFdf.Nahrad("IIIzpsrz", Math.Truncate(CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditZamPremiaSuma.EditValue)).ToString, False)
      lFdf.Nahrad("IIIzpsrzd", String.Format("{0:0#}", Math.Abs(Math.Truncate((CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditZamPremiaSuma.EditValue) - Math.Truncate(CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditZamPremiaSuma.EditValue))) * 100))), False)
    End If


    Dim lVratitBonusUroky = CDec(DirectCast(Parameter4, TlacakELDP).BCalcEditVratitBonusUroky.EditValue)
    If DirectCast(Parameter4, TlacakELDP).BCheckEditBonusUroky.Checked AndAlso lVratitBonusUroky <> 0 Then
      lFdf.Nahrad("IIIzpszux", "X", False)
      ' The interest amount is not part of the sum that decides whether the payment method is
      ' filled below.
      lFdf.Nahrad("IIIzpszu", Math.Truncate(lVratitBonusUroky).ToString, False)
      lFdf.Nahrad("IIIzpszud", String.Format("{0:0#}", Math.Abs(Math.Truncate((lVratitBonusUroky - Math.Truncate(lVratitBonusUroky)) * 100))), False)
    End If

    ' The payment method is filled only when the bonus plus the premium is nonzero. Index 0 marks
    ' postal payment; index 1 marks bank transfer and fills the account.
    If lBonusSuma + lZamPremiaSuma <> 0 Then
      lFdf.Nahrad("IIIpostax", IIf(DirectCast(Parameter4, TlacakELDP).BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex = 0, "X", String.Empty).ToString, False)
      If DirectCast(Parameter4, TlacakELDP).BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex = 1 Then
        lFdf.Nahrad("IIIucetx", "X", False)
        ' The editor value must be a tBankovyUcet or Nothing, otherwise DirectCast throws.
        Dim lUcet As tBankovyUcet = DirectCast(DirectCast(Parameter4, TlacakELDP).BLookUpEditXpcBonusUcet.EditValue, tBankovyUcet)
        If lUcet IsNot Nothing Then
          lFdf.Nahrad("IIIuceta", lUcet.PredCisloUctu, False)
          lFdf.Nahrad("IIIucetb", lUcet.CisloUctu, False)
          ' The bank code is written only when the account has a bank; the IBAN is written
          ' regardless.
          If lUcet.BankUstav IsNot Nothing Then lFdf.Nahrad("IIIucetc", lUcet.BankUstav.Kod, False)
          lFdf.Nahrad("IIIiban", lUcet.IBAN, False)
        End If
      End If
    End If

    ' údaje o vypracovateľovi a dátum vyhlásenia
    Dim lAktualnyUzivatel As tUzivatel
    ' The preparer's name and phone come from the user currently signed in to the unit of work.
    lAktualnyUzivatel = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)
    If lAktualnyUzivatel IsNot Nothing Then
      lFdf.Nahrad("vypracoval", lAktualnyUzivatel.Meno & " " & lAktualnyUzivatel.Priezvisko, True)
      If Not String.IsNullOrEmpty(lAktualnyUzivatel.Telefon) Then
        lFdf.Nahrad("telefon2", lAktualnyUzivatel.Telefon, False)
      End If
    End If
    ' The declaration date is the system date at export time, so 5.2.2026 gives "05", "02" and
    ' "26".
    lFdf.Nahrad("vyhlasenie_den", Now.Day.ToString("00"), False)
    lFdf.Nahrad("vyhlasenie_mes", Now.Month.ToString("00"), False)
    lFdf.Nahrad("vyhlasenie_rok", Now.Year.ToString.Substring(2), False)

  End Sub
#End Region

End Class
End Namespace
