' Fills a loaded XML form template for the current settings month and then saves it. The data
' comes from the company's own organization and its tax office, from monthly overview records
' summed per column, and from controls on a TlacakELDP screen passed in by the caller. All writes
' go through lXml and the unit of work uow, which the partial class must have ready before the
' call. SaveXML runs only after the last node is filled, and only if the organization and its tax
' office are both set.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

    ''' <summary>
    ''' Any charakterDavky other than 1 produces the corrective variant. in_Class must be a
    ''' TlacakELDP, because its bonus and payment controls are read on every call. With the default
    ''' Nothing, the casts of in_Class below fail.
    ''' </summary>
    Private Sub ReplaceForm152_2016(ByVal charakterDavky As Integer, Optional ByVal in_Class As Object = Nothing)
        Dim lda As tDanovyUrad = Nothing
        Dim lEORG As tOrganizacia
        Dim lOsoba As tOsoba
        Dim str As String = String.Empty
        Dim AktualnyRok As String = String.Empty
        ' If either guard below exits early, nothing is written and SaveXML is never reached, so
        ' no file is produced.
        lEORG = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        If IsNothing(lEORG) Then Exit Sub
        lda = lEORG.DanovyUrad
        If IsNothing(lda) Then Exit Sub

        lXml.SetNodeValue("dic", lEORG.DIC)
        lXml.SetNodeValue("danovyUrad", lda.Nazov)

        ' The two flags are written as a complementary pair. For example, 1 gives riadny=1 and
        ' opravny=0, while 2 gives riadny=0 and opravny=1.
        If charakterDavky = 1 Then
            lXml.SetNodeValue("riadny", "1")
            lXml.SetNodeValue("opravny", "0")
        Else
            lXml.SetNodeValue("riadny", "0")
            lXml.SetNodeValue("opravny", "1")
            ' An empty editor converts to the zero date, which equals Nothing, so datumZisteniaOP
            ' is left untouched instead of receiving 01.01.0001.
            If CDate(DirectCast(in_Class, TlacakELDP).BDateEditOpravnyDatum.EditValue) <> Nothing Then
                lXml.SetNodeValue("datumZisteniaOP", CDate(DirectCast(in_Class, TlacakELDP).BDateEditOpravnyDatum.EditValue).ToString("dd.MM.yyyy"))
            End If
        End If
        lXml.SetNodeValue("mesiac", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac.ToString)
        lXml.SetNodeValue("rok", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok.ToString)

        ' This reaches the same organization as lEORG, so pf is its legal form or Nothing.
        Dim pf As tPravnaForma = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma
        ' The natural-person branch needs PravnySubjekt to have a value and to equal Fyzický. An
        ' unset subject falls through to the legal-entity branch and is exported under
        ' obchodneMeno.
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(lEORG.PravnySubjekt) AndAlso lEORG.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
            If lEORG.FyzickaOsoba IsNot Nothing Then
                lXml.SetNodeValue("priezvisko", lEORG.FyzickaOsoba?.Priezvisko)
                lXml.SetNodeValue("meno", lEORG.FyzickaOsoba?.Meno)
                lXml.SetNodeValue("titul", lEORG.FyzickaOsoba?.Titul?.Titul)
                lXml.SetNodeValue("titulZa", lEORG.FyzickaOsoba?.TitulZa?.TitulZa)
                If lEORG?.FyzickaOsoba.PostovaAdresa IsNot Nothing Then
                    lXml.SetNodeValue("ulica", lEORG.FyzickaOsoba.PostovaAdresa.Ulica)
                    lXml.SetNodeValue("cislo", lEORG.FyzickaOsoba.PostovaAdresa.Supisne)
                    ' Spaces are stripped from the postal code, so "12 345" is written as "12345".
                    ' An empty code leaves the psc node unchanged.
                    If Not String.IsNullOrEmpty(lEORG.FyzickaOsoba.PostovaAdresa.PSC) Then lXml.SetNodeValue("psc", lEORG.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty))
                    lXml.SetNodeValue("obec", lEORG.FyzickaOsoba.PostovaAdresa.Mesto)
                    If lEORG.FyzickaOsoba.PostovaAdresa.Stat IsNot Nothing Then lXml.SetNodeValue("stat", lEORG.FyzickaOsoba.PostovaAdresa.Stat.Stat)
                End If
            End If
        Else
            lXml.SetNodeValue("obchodneMeno", lEORG.Nazov)
            If Not IsNothing(pf) Then lXml.SetNodeValue("pravnaForma", pf.PravnaFormaKod)
            If lEORG.PostovaAdresa IsNot Nothing Then
                lXml.SetNodeValue("ulica", lEORG.PostovaAdresa?.Ulica)
                lXml.SetNodeValue("cislo", lEORG.PostovaAdresa?.Supisne)
                If Not String.IsNullOrEmpty(lEORG.PostovaAdresa.PSC) Then lXml.SetNodeValue("psc", lEORG.PostovaAdresa?.PSC.Replace(" ", String.Empty))
                lXml.SetNodeValue("obec", lEORG.PostovaAdresa?.Mesto)
                If lEORG.PostovaAdresa.Stat IsNot Nothing Then lXml.SetNodeValue("stat", lEORG.PostovaAdresa.Stat.Stat)
            End If
        End If
        ' The tax office's responsible person fills the second set of identity and address nodes,
        ' via parent index 1. The first set, at the default position, was written above for the
        ' organization.
        lOsoba = lda.ZodpovednaOsoba
        If lOsoba IsNot Nothing Then
            lXml.SetNodeValueByParentIndex(1, "priezvisko", lOsoba.Priezvisko)
            lXml.SetNodeValueByParentIndex(1, "meno", lOsoba.Meno)
            lXml.SetNodeValueByParentIndex(1, "titul", lOsoba.Titul?.Titul)
            lXml.SetNodeValueByParentIndex(1, "titulZa", lOsoba.TitulZa?.TitulZa)
            ' The value is trimmed so surrounding spaces from data entry do not reach the form.
            If Not String.IsNullOrEmpty(lOsoba.RodneCislo) Then lXml.SetNodeValue("rodneCislo", lOsoba.RodneCislo.Trim())
            If lOsoba.DatumNarodenia <> Nothing Then lXml.SetNodeValue("datumNarodenia", lOsoba.DatumNarodenia.ToString("dd.MM.yyyy"))
            If lOsoba.PostovaAdresa IsNot Nothing Then
                lXml.SetNodeValueByParentIndex(1, "ulica", lOsoba.PostovaAdresa.Ulica)
                lXml.SetNodeValueByParentIndex(1, "cislo", lOsoba.PostovaAdresa.Supisne)
                If Not String.IsNullOrEmpty(lOsoba.PostovaAdresa.PSC) Then lXml.SetNodeValueByParentIndex(1, "psc", lOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty))
                lXml.SetNodeValueByParentIndex(1, "obec", lOsoba.PostovaAdresa.Mesto)
                If lOsoba.PostovaAdresa.Stat IsNot Nothing Then lXml.SetNodeValueByParentIndex(1, "stat", lOsoba.PostovaAdresa.Stat.Stat)
            End If
            ' Contact details come from the responsible person when one exists, and otherwise from
            ' the organization. The two are never mixed.
            If lOsoba.Telefon IsNot Nothing Then lXml.SetNodeValue("tel", lOsoba.Telefon.CisloNormal)
            If lOsoba.Mail IsNot Nothing Then lXml.SetNodeValue("email", lOsoba.Mail.Cislo)
        Else
            If lEORG.Telefon IsNot Nothing Then lXml.SetNodeValue("tel", lEORG.Telefon.CisloNormal)
            If lEORG.Mail IsNot Nothing Then lXml.SetNodeValue("email", lEORG.Mail.Cislo)
        End If

        ' Each total sums one column of tPamMesacnyPrehlad over the rows whose Mesiac equals the
        ' current settings month; the year is not part of the filter. If the evaluation yields
        ' Nothing, CDec gives 0 and the node receives 0.00. The custom format has no group
        ' separator, and the comma replace forces a dot decimal point whatever the culture. For
        ' example, 1234.5 becomes "1234,50" under a comma culture and is written as "1234.50".
        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r0)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("r00", str)
        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r1)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        ' "suma" and "datum" occur more than once in the template. Index 0 receives the I_r1 total
        ' with the latest DatumZrazeniaDane, and index 1 receives I_r8 with the latest
        ' PoslednyDatumOdvodu.
        lXml.SetNodeValueByParentIndex(0, "suma", str)
        ' Max over no rows converts to the zero date, which formats as 01.01.0001. The replace
        ' turns that into an empty string, so the node is cleared rather than given a fake date.
        str = CDate(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Max(DatumZrazeniaDane)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("dd.MM.yyyy").Replace("01.01.0001", String.Empty)
        lXml.SetNodeValueByParentIndex(0, "datum", str)

        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r2)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("r02", str)
        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r3)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("r03", str)
        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r4)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("r04", str)
        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r5)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("r05", str)
        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r6)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("r06", str)
        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r7)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("r07", str)
        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r8)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValueByParentIndex(1, "suma", str)
        str = CDate(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Max(PoslednyDatumOdvodu)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("dd.MM.yyyy").Replace("01.01.0001", String.Empty)
        lXml.SetNodeValueByParentIndex(1, "datum", str)

        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_A)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("rA", str)
        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_B)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("rB", str)
        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_C)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("rC", str)
        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_D)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("rD", str)
        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_E)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("rE", str)
        str = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_F)"), CriteriaOperator.Parse("Mesiac=?", CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        lXml.SetNodeValue("rF", str)
        ' Danovy bonus
        Dim DanovyBonusSuma As Decimal = CDec(DirectCast(in_Class, TlacakELDP).BCalcEditBonusSuma.EditValue)
        If DirectCast(in_Class, TlacakELDP).BCheckEditPoukazanieBonusu.Checked AndAlso DanovyBonusSuma <> Nothing Then
            lXml.SetNodeValueByParentIndex(0, "ziadam", "1") '121
            lXml.SetNodeValueByParentIndex(2, "suma", CDec(DirectCast(in_Class, TlacakELDP).BCalcEditBonusSuma.EditValue).ToString("#############0.00").Replace(",", ".")) ' 122
        End If
        ' Premia na zam. dieta
        Dim DanovyZamPremiaSuma As Decimal = CDec(DirectCast(in_Class, TlacakELDP).BCalcEditZamPremiaSuma.EditValue)
        ' The premium works the same way as the bonus but uses the second "ziadam" node and the
        ' fourth "suma" node, at index 3.
        If DirectCast(in_Class, TlacakELDP).BCheckEditZamPremia.Checked AndAlso DanovyZamPremiaSuma <> Nothing Then
            lXml.SetNodeValueByParentIndex(1, "ziadam", "1") '091
            lXml.SetNodeValueByParentIndex(3, "suma", CDec(DirectCast(in_Class, TlacakELDP).BCalcEditZamPremiaSuma.EditValue).ToString("#############0.00").Replace(",", ".")) ' 092
        End If
        ' The payment-method block depends only on the two amounts, not on the checkboxes. A
        ' non-zero amount with its box unticked still writes poukazka. The block is skipped only
        ' when the amounts add up to zero.
        If DanovyBonusSuma + DanovyZamPremiaSuma <> Nothing Then
            ' Radio index 0 writes poukazka=1 and every other index writes 0. The account block
            ' below is written only for index 1, so an unselected group (-1) writes poukazka=0 and
            ' no account.
            lXml.SetNodeValue("poukazka", IIf(DirectCast(in_Class, TlacakELDP).BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex = 0, 1, 0).ToString)
            If DirectCast(in_Class, TlacakELDP).BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex = 1 Then
                lXml.SetNodeValue("ucet", "1")
                ' The lookup's EditValue is expected to be the account object itself. When nothing
                ' is selected, it is Nothing and ucet=1 is written without account details.
                Dim lXpcBonusUcet As tBankovyUcet = DirectCast(DirectCast(in_Class, TlacakELDP).BLookUpEditXpcBonusUcet.EditValue, tBankovyUcet)
                If lXpcBonusUcet IsNot Nothing Then
                    lXml.SetNodeValue("predcislieUctu", lXpcBonusUcet.PredCisloUctu)
                    lXml.SetNodeValue("cisloUctu", lXpcBonusUcet.CisloUctu)
                    If lXpcBonusUcet.BankUstav IsNot Nothing Then lXml.SetNodeValue("kodBanky", lXpcBonusUcet.BankUstav.Kod)
                    lXml.SetNodeValue("IBAN", lXpcBonusUcet.IBAN)
                End If
            End If
        End If
        ' The user's full name is joined with one space, so Meno "Jan" and Priezvisko "Novak" give
        ' "Jan Novak". It goes into the third "meno" node, at index 2, after the organization's
        ' and the responsible person's.
        If PouzivatelPam IsNot Nothing Then
            lXml.SetNodeValueByParentIndex(2, "meno", String.Format("{0} {1}", PouzivatelPam.Meno, PouzivatelPam.Priezvisko))
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then lXml.SetNodeValueByParentIndex(1, "tel", PouzivatelPam.Telefon)
        End If
        ' The preparation date is always today's date, independent of the month and year being
        ' reported.
        lXml.SetNodeValue("datumVyhotovenia", Today.ToString("dd.MM.yyyy"))
        ' SaveXML is the last step, so every node set above is included. A SetNodeValue call made
        ' after it would not be part of this save.
        lXml.SaveXML()
    End Sub
End Class
End Namespace
