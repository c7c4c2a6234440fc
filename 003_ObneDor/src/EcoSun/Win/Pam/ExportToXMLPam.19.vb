' Produces the XML output for the PAM export in two ways: one routine serializes a prepared
' document object straight into the target file, and the other fills an XML template held in lXml
' and then saves it. ReplaceForm152 draws on several sources: the unit of work uow for
' organization data and monthly totals, the application settings for the current month, year and
' own organization, and the controls of a TlacakELDP passed in as in_Class. Values are written by
' node name or, for names that repeat in the template, by an index, so the indexes used by the
' writes matter. Both routines rely on class state set elsewhere: lCielovyXMLsubor, lXml, uow and
' PouzivatelPam.
Imports System.Text
Imports System.Xml
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam


    ''' <summary>
    ''' Serializes Prehlad with the given serializer into the file named by lCielovyXMLsubor,
    ''' indented and UTF-8 encoded; FileMode.Create replaces any existing file. The writer is closed
    ''' before the stream so its buffered output reaches the file first.
    ''' </summary>
    Public Sub VytvorSuborXMLzObjektu(lXmlPrehlad As System.Xml.Serialization.XmlSerializer, Prehlad As prehlad2024.dokument)



        Dim settings As XmlWriterSettings = New XmlWriterSettings()
        settings.Indent = True
        settings.Encoding = Encoding.UTF8
        Dim stream As IO.FileStream = New IO.FileStream(lCielovyXMLsubor, IO.FileMode.Create)
        Dim writer As XmlWriter = XmlWriter.Create(stream, settings)
        lXmlPrehlad.Serialize(writer, Prehlad)
        writer.Close()
        stream.Close()

    End Sub

    ''' <summary>
    ''' Fills the lXml template for the current month and saves it. A charakterDavky of 1 marks a
    ''' regular filing, and any other value a corrective one. Although in_Class is optional, the
    ''' bonus and premium section casts it to TlacakELDP without a check, so callers must pass that
    ''' form.
    ''' </summary>
    Private Sub ReplaceForm152(charakterDavky As Integer, Optional in_Class As Object = Nothing)

        Dim osobaNaPodpis As String = String.Empty
        Dim telefonNaPodpis As String = String.Empty

        ' Without a tSocPoistovna whose Nazov matches this exact text the method returns before
        ' writing anything, and SaveXML is never reached.
        Dim Poistovna As tSocPoistovna = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", "Nazov"), "Sociálna poisťovňa"))
        If Poistovna Is Nothing = True Then Exit Sub

        ' The own organization from global settings supplies all header data; when it is missing
        ' the template stays unchanged and is not saved by this method.
        Dim Org As tOrganizacia = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        If Org Is Nothing = True Then Exit Sub

        lXml.SetNodeValue("dic", Org.DIC)
        lXml.SetNodeValue("danovyUrad", Org.DanovyUrad?.Nazov)

        ' The two flags are written as a pair, "1" and "0", so exactly one of riadny and opravny
        ' is set.
        If charakterDavky = 1 Then
            lXml.SetNodeValue("riadny", "1")
            lXml.SetNodeValue("opravny", "0")
        Else
            lXml.SetNodeValue("riadny", "0")
            lXml.SetNodeValue("opravny", "1")
            ' Comparing with Nothing compares with the default Date, 01.01.0001, so the correction
            ' date is written only when a real date was picked.
            If CDate(DirectCast(in_Class, TlacakELDP).BDateEditOpravnyDatum.EditValue) <> Nothing Then
                lXml.SetNodeValue("datumZisteniaOP", CDate(DirectCast(in_Class, TlacakELDP).BDateEditOpravnyDatum.EditValue).ToString("dd.MM.yyyy"))
            End If
        End If

        lXml.SetNodeValue("mesiac", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac.ToString)
        lXml.SetNodeValue("rok", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok.ToString)
        lXml.SetNodeValue("datumVyhotovenia", Today.ToString("dd.MM.yyyy"))
        ' This is the same object as Org.PravnaForma, reached through null-conditional steps; it
        ' is Nothing when no legal form is set, and then the pravnaForma node is left untouched.
        Dim lPravnaFormaOrganizacie As tPravnaForma = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma

        ' A sole trader is reported with a personal name and the person's postal address. Every
        ' other organization is reported with its business name, legal form and own address, plus
        ' both a phone and a fax.
        If DataSpolFun.MaHodnotu(Org.PravnySubjekt) AndAlso Org.PravnySubjekt = EnumPravnySubjekt.FO_Zivnostnik Then

            lXml.SetNodeValue("priezvisko", Org.FyzickaOsoba?.Priezvisko)
            lXml.SetNodeValue("meno", Org.FyzickaOsoba?.Meno)
            lXml.SetNodeValue("titul", Org.FyzickaOsoba?.Titul?.Titul)
            If Not Org?.FyzickaOsoba.PostovaAdresa Is Nothing Then
                lXml.SetNodeValue("ulica", Org.FyzickaOsoba.PostovaAdresa.Ulica)
                lXml.SetNodeValue("cislo", Org.FyzickaOsoba.PostovaAdresa.Supisne)
                ' Spaces are stripped from the postal code, so "811 01" becomes "81101"; an empty
                ' code leaves the psc node as it is.
                If Not String.IsNullOrEmpty(Org.FyzickaOsoba.PostovaAdresa.PSC) Then lXml.SetNodeValue("psc", Org.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty))
                lXml.SetNodeValue("obec", Org.FyzickaOsoba?.PostovaAdresa.Mesto)
            End If

            ' Each contact number goes through Predvolba with osobaNaPodpis cleared first.
            ' Whatever Predvolba leaves in the two variables is then written as the prefix
            ' (predcislie) and the number (cislo).
            telefonNaPodpis = Org.FyzickaOsoba?.Telefon?.Cislo
            osobaNaPodpis = String.Empty

            Predvolba(telefonNaPodpis, osobaNaPodpis)

            ' The indexes pick among same-named nodes: the organization phone uses predcislie 0
            ' and cislo 1, the fax uses 1 and 2, and the user's phone uses 2 and 3. The
            ' sole-trader branch skips the fax pair, so the later indexes stay fixed whichever
            ' branch runs.
            lXml.SetNodeValueByParentIndex(0, "predcislie", osobaNaPodpis)
            lXml.SetNodeValueByParentIndex(1, "cislo", telefonNaPodpis)

        Else
            lXml.SetNodeValue("obchodneMeno", Org.Nazov)

            If Not IsNothing(lPravnaFormaOrganizacie) Then lXml.SetNodeValue("pravnaForma", lPravnaFormaOrganizacie.PravnaFormaKod)

            lXml.SetNodeValue("ulica", Org.PostovaAdresa?.Ulica)
            lXml.SetNodeValue("cislo", Org.PostovaAdresa?.Supisne)
            lXml.SetNodeValue("psc", Org.PostovaAdresa?.PSC?.Replace(" ", String.Empty))
            lXml.SetNodeValue("obec", Org.PostovaAdresa?.Mesto)

            telefonNaPodpis = Org?.Telefon?.Cislo
            osobaNaPodpis = String.Empty

            Predvolba(telefonNaPodpis, osobaNaPodpis)

            lXml.SetNodeValueByParentIndex(0, "predcislie", osobaNaPodpis)
            lXml.SetNodeValueByParentIndex(1, "cislo", telefonNaPodpis)

            ' The fax reuses the same two variables, so they are reset before the call just as for
            ' the phone.
            telefonNaPodpis = Org?.Fax?.Cislo
            osobaNaPodpis = String.Empty

            Predvolba(telefonNaPodpis, osobaNaPodpis)

            lXml.SetNodeValueByParentIndex(1, "predcislie", osobaNaPodpis)
            lXml.SetNodeValueByParentIndex(2, "cislo", telefonNaPodpis)

        End If

        ' The name of the person filling the form comes from PouzivatelPam; if that is Nothing,
        ' the node receives a single space.
        lXml.SetNodeValueByParentIndex(1, "meno", PouzivatelPam?.Meno & " " & PouzivatelPam?.Priezvisko)
        telefonNaPodpis = PouzivatelPam?.Telefon
        osobaNaPodpis = String.Empty

        Predvolba(telefonNaPodpis, osobaNaPodpis)

        lXml.SetNodeValueByParentIndex(2, "predcislie", osobaNaPodpis)
        lXml.SetNodeValueByParentIndex(3, "cislo", telefonNaPodpis)

        Dim lxcValue As String
        ' Each amount is the sum of one column over all tPamMesacnyPrehlad rows whose Mesiac
        ' equals the current month. With no rows the sum is Nothing, which CType turns into 0 and
        ' so "0.00". The pattern keeps at least one integer digit and exactly two decimals, and
        ' the comma replacement forces a dot separator under any culture, so 1234.5 becomes
        ' "1234.50".
        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r0)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("r00", lxcValue)

        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r1)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValueByParentIndex(0, "suma", lxcValue)
        ' The date is the latest value in the month. With no rows Max gives Nothing, the default
        ' Date formats as "01.01.0001", and the replacement turns that into an empty string.
        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Max(DatumZrazeniaDane)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Date).ToString("dd.MM.yyyy").Replace("01.01.0001", String.Empty)
        lXml.SetNodeValueByParentIndex(0, "datum", lxcValue)

        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r2)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("r02", lxcValue)
        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r3)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("r03", lxcValue)
        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r4)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("r04", lxcValue)

        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r5)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("r05", lxcValue)
        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r6)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("r06", lxcValue)
        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r7)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("r07", lxcValue)

        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r8)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        ' The second suma/datum pair carries I_r8 and PoslednyDatumOdvodu, while the pair at index
        ' 0 holds I_r1 and DatumZrazeniaDane.
        lXml.SetNodeValueByParentIndex(1, "suma", lxcValue)
        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Max(PoslednyDatumOdvodu)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Date).ToString("dd.MM.yyyy").Replace("01.01.0001", String.Empty)
        lXml.SetNodeValueByParentIndex(1, "datum", lxcValue)

        ' The section II totals follow the same sum-per-month rule and go by name to the nodes rA
        ' through rF.
        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_A)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("rA", lxcValue)
        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_B)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("rB", lxcValue)
        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_C)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("rC", lxcValue)
        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_D)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("rD", lxcValue)
        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_E)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("rE", lxcValue)
        lxcValue = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_F)"), CriteriaOperator.Parse("Mesiac=?", DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Decimal).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("rF", lxcValue)

        ' IIf returns an Object, so ToString yields "1" or "0". The flag is written in both
        ' states, while the details below are filled only when the box is checked.
        lXml.SetNodeValueByParentIndex(0, "poukazat", IIf(DirectCast(in_Class, TlacakELDP).BCheckEditPoukazanieBonusu.Checked, 1, 0).ToString)
        If DirectCast(in_Class, TlacakELDP).BCheckEditPoukazanieBonusu.Checked Then
            lXml.SetNodeValue("stvrtrok", DirectCast(in_Class, TlacakELDP).BCalcEditBonusZaStvrtrok.EditValue.ToString) ' odobrali vo FORM 152

            ' poukazka and ucet are written as complements from the same radio group: True gives
            ' poukazka 1 and ucet 0, and False gives the reverse.
            lXml.SetNodeValueByParentIndex(0, "poukazka", IIf(CBool(DirectCast(in_Class, TlacakELDP).BRadioGroupSposobPoukazaniaDanovehoBonusu.EditValue), 1, 0).ToString)
            lXml.SetNodeValueByParentIndex(0, "ucet", IIf(CBool(DirectCast(in_Class, TlacakELDP).BRadioGroupSposobPoukazaniaDanovehoBonusu.EditValue), 0, 1).ToString)
            ' The amount is written only when the editor holds a value, in the same dot-separated
            ' two-decimal format as the totals. Bonus amounts use suma index 2 and premium amounts
            ' use index 3, after the two monthly sums.
            If Not IsNothing(DirectCast(in_Class, TlacakELDP).BCalcEditBonusSuma.EditValue) Then
                lXml.SetNodeValueByParentIndex(2, "suma", CDec(DirectCast(in_Class, TlacakELDP).BCalcEditBonusSuma.EditValue).ToString("#############0.00").Replace(",", "."))
            End If
            ' The selected item is cast to tBankovyUcet; with nothing selected, the
            ' null-conditional chain writes Nothing for both the account number and the bank code.
            lXml.SetNodeValueByParentIndex(0, "cisloUctu", DirectCast(DirectCast(in_Class, TlacakELDP).BLookUpEditXpcBonusUcet.EditValue, tBankovyUcet)?.CisloUctu)
            lXml.SetNodeValueByParentIndex(0, "kodBanky", DirectCast(DirectCast(in_Class, TlacakELDP).BLookUpEditXpcBonusUcet.EditValue, tBankovyUcet)?.BankUstav?.Kod)
        End If

        ' The premium section mirrors the bonus section, using index 1 for poukazat, poukazka,
        ' ucet, cisloUctu and kodBanky.
        lXml.SetNodeValueByParentIndex(1, "poukazat", IIf(DirectCast(in_Class, TlacakELDP).BCheckEditZamPremia.Checked, 1, 0).ToString)
        If DirectCast(in_Class, TlacakELDP).BCheckEditZamPremia.Checked Then
            lXml.SetNodeValue("rok", DirectCast(in_Class, TlacakELDP).BCalcEditZamPremiaZaStvrtrok.EditValue.ToString)
            lXml.SetNodeValueByParentIndex(1, "poukazka", IIf(CBool(DirectCast(in_Class, TlacakELDP).BRadioGroupSposobPoukazaniaZamPremie.EditValue), 1, 0).ToString)
            lXml.SetNodeValueByParentIndex(1, "ucet", IIf(CBool(DirectCast(in_Class, TlacakELDP).BRadioGroupSposobPoukazaniaZamPremie.EditValue), 0, 1).ToString)
            If Not IsNothing(DirectCast(in_Class, TlacakELDP).BCalcEditZamPremiaSuma.EditValue) Then
                lXml.SetNodeValueByParentIndex(3, "suma", CDec(DirectCast(in_Class, TlacakELDP).BCalcEditZamPremiaSuma.EditValue).ToString("#############0.00").Replace(",", "."))
            End If
            lXml.SetNodeValueByParentIndex(1, "cisloUctu", DirectCast(DirectCast(in_Class, TlacakELDP).BLookUpEditXpcZamPremiaUcet.EditValue, tBankovyUcet)?.CisloUctu)
            lXml.SetNodeValueByParentIndex(1, "kodBanky", DirectCast(DirectCast(in_Class, TlacakELDP).BLookUpEditXpcZamPremiaUcet.EditValue, tBankovyUcet)?.BankUstav?.Kod)
        End If

        ' Saving happens only here, so any early exit above leaves the template unsaved by this
        ' method.
        lXml.SaveXML()

    End Sub

End Class
End Namespace
