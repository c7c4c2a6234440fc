' Writes the header and body of a monthly overview into the XML writer held in lXml, as part of
' the ExportToXMLPam class. Identity data comes from the own organization in the global settings
' and from the responsible person of its tax office. The amounts are sums over the
' tPamMesacnyPrehlad rows of the current month, fetched with uow.Evaluate. Bonus, premium and
' payment choices are read from the controls of the TlacakELDP form passed in. Elements are
' written in a fixed order: hlavicka, then telo with cast1, cast2 and cast3, then vyhotovil. The
' last EndElement closes an element the caller opened before the call.
#Region " Imports "


Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraScheduler
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports DevExpress.Compression
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting


Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu

Imports System.Net.Mail
Imports ObneDor.Fw.Base
Imports DevExpress.XtraLayout

Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.Spreadsheet

#End Region

Namespace EcoSun.Win.Pam


Partial Public Class ExportToXMLPam


    ''' <summary>
    ''' Emits one complete overview for the month and year held in the application settings.
    ''' charakterDavky selects an ordinary (1) or corrective (any other value) filing. in_Class must
    ''' be the TlacakELDP form, because the corrective date, the r08b flag and all of cast3 are read
    ''' from its controls by casting it.
    ''' </summary>
    Private Sub ReplaceFormMesacnyPrehlad_2019(ByVal charakterDavky As Integer, Optional ByVal in_Class As Object = Nothing)

        ' The own organization supplies the DIC, the identity block and the contacts, so without
        ' it the method returns before writing anything, including the closing EndElement at its
        ' end.
        Dim lvlastnaOrganizacia As tOrganizacia = Me.uow.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia
        If lvlastnaOrganizacia Is Nothing Then
            Return
        End If

        ' The tax office is needed only for its responsible person in podava, but a missing office
        ' still ends the method early with no output.
        Dim lDanUrad As tDanovyUrad = lvlastnaOrganizacia.DanovyUrad
        If lDanUrad Is Nothing Then
            Return
        End If

        '[hlavicka]
        Me.lXml.StartElementText("hlavicka")

        ' The DIC is the first child of hlavicka and is written as stored, without trimming.
        Me.lXml.ElementHodnotaText("dic", lvlastnaOrganizacia.DIC, True)

        Me.lXml.StartElementText("druhPrehladu")
        ' The two flags are mutually exclusive: 1 gives riadny=1 and opravny=0; for example 2 or 0
        ' gives riadny=0 and opravny=1.
        If charakterDavky = 1 Then
            Me.lXml.ElementHodnotaText("riadny", "1", False)
            Me.lXml.ElementHodnotaText("opravny", "0", False)
        Else
            Me.lXml.ElementHodnotaText("riadny", "0", False)
            Me.lXml.ElementHodnotaText("opravny", "1", False)
        End If
        Me.lXml.EndElement() 'druhPrehladu

        Me.lXml.StartElementText("zdanovacieObdobie")
        ' The month is zero-padded to two digits, so 3 becomes "03" and 11 stays "11"; the year is
        ' written unpadded.
        Me.lXml.ElementHodnotaText("mesiac", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac.ToString.PadLeft(2, "0"c), False)
        Me.lXml.ElementHodnotaText("rok", Me.uow.AplikaciaData.Nastavenia.AktualnyRok.ToString, False)
        Me.lXml.EndElement() 'zdanovacieObdobie

        ' An editor holding the default Date (01.01.0001) counts as no corrective date and
        ' produces an empty datumZisteniaOP; any other date is written as dd.MM.yyyy, for example
        ' 05.03.2024.
        If Not CType(CType(in_Class, TlacakELDP).BDateEditOpravnyDatum.EditValue, Date) = Nothing Then
            Me.lXml.ElementHodnotaText("datumZisteniaOP", CType(CType(in_Class, TlacakELDP).BDateEditOpravnyDatum.EditValue, Date).ToString("dd.MM.yyyy"), False)
        Else
            Me.lXml.ElementHodnotaText("datumZisteniaOP", String.Empty, True)
        End If

        Dim lZodpovednaOsoba As tOsoba

        ' The legal form is read through null-conditional access so a missing settings object or
        ' organization yields Nothing; it is used only in the legal-entity branch below.
        Dim lvpravnaForma = Me.uow.AplikaciaData.Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma

        ' A natural person is recognised only when PravnySubjekt has a value and equals Fyzický;
        ' every other case, including no value, takes the legal-entity branch.
        If DataSpolFun.MaHodnotu(lvlastnaOrganizacia.PravnySubjekt) AndAlso lvlastnaOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then

            Me.lXml.StartElementText("fo")

            ' For a natural person the fo block is filled from FyzickaOsoba, po is written empty,
            ' and sidlo comes from the person's postal address rather than the organization's.
            If Not lvlastnaOrganizacia.FyzickaOsoba Is Nothing Then

                Me.lXml.ElementHodnotaText("priezvisko", lvlastnaOrganizacia.FyzickaOsoba?.Priezvisko, False)
                Me.lXml.ElementHodnotaText("meno", lvlastnaOrganizacia.FyzickaOsoba?.Meno, False)

                ' Titles are lookup objects; their text is written when present and an empty
                ' element is written otherwise, so the element always exists.
                If Not lvlastnaOrganizacia.FyzickaOsoba?.Titul Is Nothing Then
                    Me.lXml.ElementHodnotaText("titul", lvlastnaOrganizacia.FyzickaOsoba.Titul.Titul, False)
                Else
                    Me.lXml.ElementHodnotaText("titul", String.Empty, True)
                End If

                If Not lvlastnaOrganizacia.FyzickaOsoba?.TitulZa Is Nothing Then
                    Me.lXml.ElementHodnotaText("titulZa", lvlastnaOrganizacia.FyzickaOsoba.TitulZa.TitulZa, False)
                Else
                    Me.lXml.ElementHodnotaText("titulZa", String.Empty, True)
                End If

                Me.lXml.EndElement() 'fo

                ' po stays in the output with empty values so the header keeps the same element
                ' set for both kinds of subject.
                Me.lXml.StartElementText("po")


                Me.lXml.ElementHodnotaText("obchodneMeno", String.Empty, True)
                Me.lXml.ElementHodnotaText("pravnaForma", String.Empty, True)


                Me.lXml.EndElement() 'po

                Me.lXml.StartElementText("sidlo")


                ' The address fields are written only when the person has a postal address;
                ' otherwise sidlo is opened and closed with no children.
                If Not lvlastnaOrganizacia?.FyzickaOsoba.PostovaAdresa Is Nothing Then


                    Me.lXml.ElementHodnotaText("ulica", lvlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Ulica, True)
                    Me.lXml.ElementHodnotaText("cislo", lvlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Supisne, True)

                    ' psc is written only when it has text and has its spaces removed, so "123 45"
                    ' becomes "12345"; an empty postal code omits the element entirely.
                    If Not String.IsNullOrEmpty(lvlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.PSC) Then
                        Me.lXml.ElementHodnotaText("psc", lvlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
                    End If


                    Me.lXml.ElementHodnotaText("obec", lvlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Mesto, True)

                    ' The country is a lookup object; when it is missing an empty stat element is
                    ' written.
                    If Not lvlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Stat Is Nothing Then
                        Me.lXml.ElementHodnotaText("stat", lvlastnaOrganizacia.FyzickaOsoba.PostovaAdresa.Stat.Stat, False)
                    Else
                        Me.lXml.ElementHodnotaText("stat", String.Empty, True)

                    End If

                End If
                Me.lXml.EndElement() '/sidlo

            End If

        Else 'Pravnicka osoba
            ' For a legal entity the fo block is still emitted, with every field empty, to keep
            ' the same element layout as the natural-person branch.
            Me.lXml.StartElementText("fo")
            Me.lXml.ElementHodnotaText("priezvisko", String.Empty, True)
            Me.lXml.ElementHodnotaText("meno", String.Empty, True)
            Me.lXml.ElementHodnotaText("titul", String.Empty, True)
            Me.lXml.ElementHodnotaText("titulZa", String.Empty, True)
            Me.lXml.EndElement() 'fo

            Me.lXml.StartElementText("po")

            ' The business name comes from the organization's Nazov, and the legal form is written
            ' as its code from lvpravnaForma.
            Me.lXml.ElementHodnotaText("obchodneMeno", lvlastnaOrganizacia.Nazov, False)
            'pravnaForma
            If Not IsNothing(lvpravnaForma) Then
                Me.lXml.ElementHodnotaText("pravnaForma", lvpravnaForma.PravnaFormaKod, True)
            Else
                Me.lXml.ElementHodnotaText("pravnaForma", String.Empty, True)
            End If
            Me.lXml.EndElement() 'po

            Me.lXml.StartElementText("sidlo")
            ' sidlo uses the organization's own postal address; the PSC has its spaces removed the
            ' same way as for a natural person.
            If Not lvlastnaOrganizacia.PostovaAdresa Is Nothing Then
                Me.lXml.ElementHodnotaText("ulica", lvlastnaOrganizacia.PostovaAdresa?.Ulica, True)
                Me.lXml.ElementHodnotaText("cislo", lvlastnaOrganizacia.PostovaAdresa?.Supisne, True)
                Me.lXml.ElementHodnotaText("psc", lvlastnaOrganizacia.PostovaAdresa?.PSC.Replace(" ", String.Empty), True)
                Me.lXml.ElementHodnotaText("obec", lvlastnaOrganizacia.PostovaAdresa?.Mesto, True)

                If Not lvlastnaOrganizacia.PostovaAdresa.Stat Is Nothing Then
                    Me.lXml.ElementHodnotaText("stat", lvlastnaOrganizacia.PostovaAdresa.Stat.Stat, False)
                Else
                    Me.lXml.ElementHodnotaText("stat", String.Empty, True)
                End If
            Else

                ' Without an address every sidlo field is still written empty, unlike the
                ' natural-person branch, which leaves sidlo without children.
                Me.lXml.ElementHodnotaText("ulica", String.Empty, True)
                Me.lXml.ElementHodnotaText("cislo", String.Empty, True)
                Me.lXml.ElementHodnotaText("psc", String.Empty, True)
                Me.lXml.ElementHodnotaText("obec", String.Empty, True)
                Me.lXml.ElementHodnotaText("stat", String.Empty, True)
            End If


            Me.lXml.EndElement() '/sidlo
        End If


        'oddelenie podava z atributov osoby
        lZodpovednaOsoba = lDanUrad.ZodpovednaOsoba

        ' podava describes the responsible person of the tax office and is always written as a
        ' natural person, so dic, obchodneMeno and pravnaForma stay empty.
        Me.lXml.StartElementText("podava")

        If Not lZodpovednaOsoba Is Nothing Then

            Me.lXml.ElementHodnotaText("priezvisko", lZodpovednaOsoba.Priezvisko, True)
            Me.lXml.ElementHodnotaText("meno", lZodpovednaOsoba.Meno, True)

            If Not lZodpovednaOsoba.Titul Is Nothing Then
                Me.lXml.ElementHodnotaText("titul", lZodpovednaOsoba.Titul.Titul, False)
            Else
                Me.lXml.ElementHodnotaText("titul", String.Empty, True)
            End If


            If Not lZodpovednaOsoba.TitulZa Is Nothing Then
                Me.lXml.ElementHodnotaText("titulZa", lZodpovednaOsoba.TitulZa.TitulZa, False)
            Else
                Me.lXml.ElementHodnotaText("titulZa", String.Empty, True)
            End If

            ' The birth number is trimmed of surrounding spaces before writing; null or empty
            ' gives an empty element.
            If Not String.IsNullOrEmpty(lZodpovednaOsoba.RodneCislo) Then
                Me.lXml.ElementHodnotaText("rodneCislo", lZodpovednaOsoba.RodneCislo.Trim, False)
            Else
                Me.lXml.ElementHodnotaText("rodneCislo", String.Empty, True)
            End If


            ' A birth date equal to the default Date is treated as unknown and written empty;
            ' otherwise it uses the dd.MM.yyyy format.
            If Not lZodpovednaOsoba.DatumNarodenia = Nothing Then
                Me.lXml.ElementHodnotaText("datumNarodenia", lZodpovednaOsoba.DatumNarodenia.ToString("dd.MM.yyyy"), False)
            Else
                Me.lXml.ElementHodnotaText("datumNarodenia", String.Empty, True)
            End If

            Me.lXml.ElementHodnotaText("dic", String.Empty, True)
            Me.lXml.ElementHodnotaText("obchodneMeno", String.Empty, True)
            Me.lXml.ElementHodnotaText("pravnaForma", String.Empty, True)


            ' Each address part is checked on its own, so a partial address writes the known parts
            ' and empty elements for the rest.
            If Not lZodpovednaOsoba.PostovaAdresa Is Nothing Then

                If Not String.IsNullOrEmpty(lZodpovednaOsoba.PostovaAdresa.Ulica) Then
                    Me.lXml.ElementHodnotaText("ulica", lZodpovednaOsoba.PostovaAdresa.Ulica, False)
                Else
                    Me.lXml.ElementHodnotaText("ulica", String.Empty, True)
                End If

                If Not String.IsNullOrEmpty(lZodpovednaOsoba.PostovaAdresa.Supisne) Then
                    Me.lXml.ElementHodnotaText("cislo", lZodpovednaOsoba.PostovaAdresa.Supisne, False)
                Else
                    Me.lXml.ElementHodnotaText("cislo", String.Empty, True)
                End If

                If Not String.IsNullOrEmpty(lZodpovednaOsoba.PostovaAdresa.PSC) Then
                    Me.lXml.ElementHodnotaText("psc", lZodpovednaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), False)
                Else
                    Me.lXml.ElementHodnotaText("psc", String.Empty, True)
                End If

                If Not String.IsNullOrEmpty(lZodpovednaOsoba.PostovaAdresa.Mesto) Then
                    Me.lXml.ElementHodnotaText("obec", lZodpovednaOsoba.PostovaAdresa.Mesto, False)
                Else
                    Me.lXml.ElementHodnotaText("obec", String.Empty, True)
                End If

                ' When the address exists but has no country, "Slovensko" is written as the
                ' default country text.
                If Not lZodpovednaOsoba.PostovaAdresa.Stat Is Nothing Then
                    Me.lXml.ElementHodnotaText("stat", lZodpovednaOsoba.PostovaAdresa.Stat.Stat, False)
                Else
                    Me.lXml.ElementHodnotaText("stat", "Slovensko", False)
                End If
            Else 'lZodpovednaOsoba.PostovaAdresa

                Me.lXml.ElementHodnotaText("ulica", String.Empty, True)
                Me.lXml.ElementHodnotaText("cislo", String.Empty, True)
                Me.lXml.ElementHodnotaText("psc", String.Empty, True)
                Me.lXml.ElementHodnotaText("obec", String.Empty, True)
                ' When the person has no postal address at all, the country is written as "SR",
                ' while the other address fields stay empty.
                Me.lXml.ElementHodnotaText("stat", "SR", False)

            End If

        Else 'lZodpovednaOsoba

            ' Without a responsible person every podava field is written empty, so the block keeps
            ' its full element set.
            Me.lXml.ElementHodnotaText("priezvisko", String.Empty, True)
            Me.lXml.ElementHodnotaText("meno", String.Empty, True)
            Me.lXml.ElementHodnotaText("titul", String.Empty, True)
            Me.lXml.ElementHodnotaText("titulZa", String.Empty, True)

            Me.lXml.ElementHodnotaText("rodneCislo", String.Empty, True)
            Me.lXml.ElementHodnotaText("datumNarodenia", String.Empty, True)
            Me.lXml.ElementHodnotaText("dic", String.Empty, True)
            Me.lXml.ElementHodnotaText("obchodneMeno", String.Empty, True)

            Me.lXml.ElementHodnotaText("pravnaForma", String.Empty, True)

            Me.lXml.ElementHodnotaText("ulica", String.Empty, True)
            Me.lXml.ElementHodnotaText("cislo", String.Empty, True)
            Me.lXml.ElementHodnotaText("psc", String.Empty, True)
            Me.lXml.ElementHodnotaText("obec", String.Empty, True)
            Me.lXml.ElementHodnotaText("stat", String.Empty, True)

        End If 'lZodpovednaOsoba

        Me.lXml.EndElement() 'podava

        'atributy osoby
        If Not lvlastnaOrganizacia.Telefon Is Nothing Then
            ' Telephone and e-mail come from the organization's contact objects; CisloNormal is
            ' used for the phone and Cislo for the mail, and a missing object gives an empty
            ' element.
            Me.lXml.ElementHodnotaText("tel", lvlastnaOrganizacia.Telefon.CisloNormal, True)
        Else
            Me.lXml.ElementHodnotaText("tel", String.Empty, True)

        End If

        If Not lvlastnaOrganizacia.Mail Is Nothing Then
            Me.lXml.ElementHodnotaText("email", lvlastnaOrganizacia.Mail.Cislo, True)
        Else
            Me.lXml.ElementHodnotaText("email", String.Empty, True)

        End If

        ' Closing hlavicka here matters, because telo must be a sibling of the header, not its
        ' child.
        Me.lXml.EndElement() 'hlavicka
        '[/hlavicka]

        ' Pomocné premenné
        Dim vysledok As String
        ' castka holds each month's sum, datum the latest tax-withholding date, and vysledok the
        ' text written to XML; all three are reused for every row.
        Dim castka As Decimal
        Dim datum As Date

        '[telo]
        Me.lXml.StartElementText("telo")

        '    [cast1]
        Me.lXml.StartElementText("cast1")

        ' r00
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r0)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        ' Each amount is formatted with two decimals, no grouping and at least one integer digit,
        ' then any comma is swapped for a dot so the output does not depend on the current
        ' culture; for example 1234.5 becomes "1234,50" and then "1234.50". CDec turns a null
        ' result from Evaluate into 0, which gives "0.00" when no rows match the month.
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("r00", vysledok, True)

        ' r01 - suma
        Me.lXml.StartElementText("r01")
        ' r01 is a nested element holding both the summed amount and the date, unlike the other
        ' rows of cast1, which are single values.
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r1)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("suma", vysledok, True)

        ' r01 - datum
        datum = CDate(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Max(DatumZrazeniaDane)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        ' With no rows Evaluate returns nothing, CDate turns it into the default Date, and
        ' formatting gives "01.01.0001", which is replaced with an empty string so datum is
        ' written empty.
        vysledok = datum.ToString("dd.MM.yyyy").Replace("01.01.0001", String.Empty)
        Me.lXml.ElementHodnotaText("datum", vysledok, True)

        Me.lXml.EndElement() 'r01

        'r01a
        If Not (Me.uow.AplikaciaData.Nastavenia.AktualnyRok < 2024) Then
            ' r01a is written only for years 2024 and later, so 2023 omits it and 2024 includes
            ' it. mesiacRok is the maximum stored I_r1aMesiacRok value, written through ToString
            ' without further formatting.
            Me.lXml.StartElementText("r01a")
            Me.lXml.ElementHodnotaText("suma", CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "I_r1a")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac))).ToString("############0.00").Replace(",", "."), True)
            Me.lXml.ElementHodnotaText("mesiacRok", Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Max({0})", "I_r1aMesiacRok")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)).ToString, True)
            Me.lXml.EndElement() 'r01a
        End If

        ' r02
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r2)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("r02", vysledok, True)

        ' r03
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r3)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("r03", vysledok, True)

        ' r04
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r4)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("r04", vysledok, True)

        ' r05
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r5)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("r05", vysledok, True)

        ' r06
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r6)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("r06", vysledok, True)

        ' r07
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r7)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("r07", vysledok, True)

        ' r08
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(I_r8)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("r08", vysledok, True)

        If Not (Me.uow.AplikaciaData.Nastavenia.AktualnyRok < 2024) Then
            ' The r08b flag also exists only from 2024 on and mirrors the B8_2019PostupPar40 check
            ' box on the form, written as "1" or "0".
            Dim p As Boolean = CType(CType(in_Class, TlacakELDP).B8_2019PostupPar40, DevExpress.XtraEditors.CheckEdit).Checked
            If p = True Then
                Me.lXml.ElementHodnotaText("r08b", "1", True)
            Else
                Me.lXml.ElementHodnotaText("r08b", "0", True)
            End If
        End If


        ' cast1 ends here; cast2 carries the section II sums rA to rF from the II_A to II_F
        ' columns with the same filter and format.
        Me.lXml.EndElement()  'cast1

        '    [/cast1]

        '    [cast2]
        Me.lXml.StartElementText("cast2")

        ' rA
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_A)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("rA", vysledok, True)

        ' rB
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_B)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("rB", vysledok, True)

        ' rC
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_C)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("rC", vysledok, True)

        ' rD
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_D)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("rD", vysledok, True)

        ' rE
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_E)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("rE", vysledok, True)

        ' rF
        castka = CDec(Me.uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_F)"), CriteriaOperator.Parse("Mesiac=?", Me.uow.AplikaciaData.Nastavenia.AktualnyMesiac)))
        vysledok = castka.ToString("#############0.00").Replace(",", ".")
        Me.lXml.ElementHodnotaText("rF", vysledok, True)
        ' Closing cast2 before cast3 keeps the three body sections as siblings under telo.
        Me.lXml.EndElement()  'cast2

        '[/cast2]

        '    [cast3]
        Me.lXml.StartElementText("cast3")
        ' Each of the three payout requests writes ziadam=1 with the entered amount only when its
        ' check box is ticked and the amount is non-zero; a ticked box with 0, or an unticked box,
        ' writes ziadam=0 and suma "0.00".
        Me.lXml.StartElementText("poukazatBonus")
        ' The bonus amount is read before the check-box test and is used again below in the
        ' payment-method condition regardless of the check box.
        Dim bonusSum As Decimal = CType(CType(in_Class, TlacakELDP).BCalcEditBonusSuma.EditValue, Decimal)

        If CType(CType(in_Class, TlacakELDP).BCheckEditPoukazanieBonusu, DevExpress.XtraEditors.CheckEdit).Checked = True AndAlso Not bonusSum = 0 Then
            Me.lXml.ElementHodnotaText("ziadam", "1", False)
            Me.lXml.ElementHodnotaText("suma", CType(CType(in_Class, TlacakELDP).BCalcEditBonusSuma.EditValue, Decimal).ToString("#############0.00").Replace(",", "."), True)
        Else
            Me.lXml.ElementHodnotaText("ziadam", "0", False)
            Me.lXml.ElementHodnotaText("suma", CType(0, Decimal).ToString("#############0.00").Replace(",", "."), True)
        End If

        Me.lXml.EndElement()  'poukazatBonus

        Me.lXml.StartElementText("poukazatPremiu")
        ' The premium amount is read the same way and also feeds the payment-method total below.
        Dim premiaZamestnanec As Decimal = CType(CType(in_Class, TlacakELDP).BCalcEditZamPremiaSuma.EditValue, Decimal)

        If CType(CType(in_Class, TlacakELDP).BCheckEditZamPremia, DevExpress.XtraEditors.CheckEdit).Checked AndAlso Not premiaZamestnanec = 0 Then
            Me.lXml.ElementHodnotaText("ziadam", "1", False)
            Me.lXml.ElementHodnotaText("suma", CType(CType(in_Class, TlacakELDP).BCalcEditZamPremiaSuma.EditValue, Decimal).ToString("#############0.00").Replace(",", "."), True)
        Else
            Me.lXml.ElementHodnotaText("ziadam", "0", False)
            Me.lXml.ElementHodnotaText("suma", CType(0, Decimal).ToString("#############0.00").Replace(",", "."), True)
        End If
        Me.lXml.EndElement()  'poukazatPremiu

        Me.lXml.StartElementText("poukazatBonusNaUroky")
        ' The interest-bonus amount is the third part of the total that decides whether the
        ' payment method is filled in.
        Dim bonusSumaUroky As Decimal = CType(CType(in_Class, TlacakELDP).BCalcEditVratitBonusUroky.EditValue, Decimal)

        If CType(CType(in_Class, TlacakELDP).BCheckEditBonusUroky, DevExpress.XtraEditors.CheckEdit).Checked AndAlso Not bonusSumaUroky = 0 Then
            Me.lXml.ElementHodnotaText("ziadam", "1", False)
            Me.lXml.ElementHodnotaText("suma", CType(CType(in_Class, TlacakELDP).BCalcEditVratitBonusUroky.EditValue, Decimal).ToString("#############0.00").Replace(",", "."), True)

        Else
            Me.lXml.ElementHodnotaText("ziadam", "0", False)
            Me.lXml.ElementHodnotaText("suma", CType(0, Decimal).ToString("#############0.00").Replace(",", "."), True)

        End If
        Me.lXml.EndElement()  'poukazatBonusNaUroky

        ' The payment method is filled only when the three entered amounts add up to non-zero and
        ' ROT.Obdobie is 3, 6, 9 or 12. For example, a bonus of 50 with period 6 fills it, while
        ' the same amount with period 5 writes the empty block below. The amounts from the editors
        ' are summed even when their check boxes are unticked.
        If bonusSum + premiaZamestnanec + bonusSumaUroky <> 0 _
            AndAlso (Me.uow.AplikaciaData.ROT.Obdobie = 3 _
            Or Me.uow.AplikaciaData.ROT.Obdobie = 6 Or Me.uow.AplikaciaData.ROT.Obdobie = 9 _
            Or Me.uow.AplikaciaData.ROT.Obdobie = 12) Then
            Me.lXml.StartElementText("sposobPlatby")

            ' Radio index 0 means a postal order, giving poukazka=1; any other index gives 0.
            Me.lXml.ElementHodnotaText("poukazka", IIf(CType(CType(in_Class, TlacakELDP).BRadioGroupSposobPoukazaniaDanovehoBonusu, DevExpress.XtraEditors.RadioGroup).SelectedIndex = 0, 1, 0).ToString, True)

            Dim bonusUcet As tBankovyUcet = Nothing

            ' Radio index 1 means a bank account, so ucet=1 and the account is taken from the
            ' lookup editor; any other index writes ucet=0 and no account.
            If CType(CType(in_Class, TlacakELDP).BRadioGroupSposobPoukazaniaDanovehoBonusu, DevExpress.XtraEditors.RadioGroup).SelectedIndex = 1 Then
                Me.lXml.ElementHodnotaText("ucet", "1", False)
                bonusUcet = CType(CType(in_Class, TlacakELDP).BLookUpEditXpcBonusUcet.EditValue, tBankovyUcet)
            Else
                Me.lXml.ElementHodnotaText("ucet", "0", True)
            End If

            Me.lXml.EndElement() 'sposobPlatby

            ' IBAN is written after sposobPlatby is closed, so it is a sibling inside cast3; it is
            ' empty whenever no account was picked.
            If Not bonusUcet Is Nothing Then
                Me.lXml.ElementHodnotaText("IBAN", bonusUcet.IBAN, False)

            Else
                Me.lXml.ElementHodnotaText("IBAN", String.Empty, True)
            End If

        Else
            ' In the other case the same elements are written empty, so cast3 keeps a fixed
            ' structure.
            Me.lXml.StartElementText("sposobPlatby")
            Me.lXml.ElementHodnotaText("poukazka", String.Empty, True)
            Me.lXml.ElementHodnotaText("ucet", String.Empty, True)
            Me.lXml.EndElement()  'sposobPlatby
            Me.lXml.ElementHodnotaText("IBAN", String.Empty, True)

        End If 'sposobPlatby

        Me.lXml.EndElement() 'cast3

        ' Closing telo here places vyhotovil beside it rather than inside it.
        Me.lXml.EndElement() 'telo
        '[/telo]

        '    [vyhotovil]
        Me.lXml.StartElementText("vyhotovil")

        ' The preparer comes from PouzivatelPam; the name is written as first name, a space and
        ' the surname. Without a user neither meno nor tel is written.
        If Not PouzivatelPam Is Nothing Then

            Me.lXml.ElementHodnotaText("meno", String.Format("{0} {1}", Me.PouzivatelPam.Meno, Me.PouzivatelPam.Priezvisko), False)

            ' Unlike most header fields, tel is omitted rather than written empty when the user
            ' has no phone.
            If Not String.IsNullOrEmpty(Me.PouzivatelPam.Telefon) Then
                Me.lXml.ElementHodnotaText("tel", PouzivatelPam.Telefon, False)
            End If


        End If

        ' The preparation date is always today's date in dd.MM.yyyy, independent of the reported
        ' month and year.
        Me.lXml.ElementHodnotaText("datumVyhotovenia", Today.ToString("dd.MM.yyyy"), False)
        Me.lXml.EndElement() '/vyhotovil

        '    [/vyhotovil]

        Me.lXml.EndElement()
    End Sub

End Class

End Namespace
