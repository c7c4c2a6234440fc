' Builds one report document of type prehlad2024.dokument for the current month and hands it, with
' an XmlSerializer for that type, to VytvorSuborXMLzObjektu. The header comes from the
' application's own organization, its tax office and that office's responsible person. Parts 1 and
' 2 of the body are aggregates of tPamMesacnyPrehlad rows read through uow.Evaluate. Part 3 and
' the corrective-report date come from the editors of the TlacakELDP form passed as in_Class.
' Every optional string is first set to an empty default and overwritten only when real data
' exists, and all amounts become invariant-looking text with two decimals and a dot separator.
Imports System.Xml
Imports System.Xml.Serialization
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.prehlad2024
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam

Partial Public Class ExportToXMLPam

#Region "Vytvorenie XML-súborov pre export do portálu Finančnej správy"

#Region "Vytvorenie XML-súboru pre eLDP"
    ''' <summary>
    ''' charakterDavky selects the report kind: 1 gives riadny=1 and opravny=0, and any other value
    ''' gives the reverse. in_Class is cast to TlacakELDP for the corrective date and all of part 3,
    ''' so callers must pass that form instance. The method returns without output when the
    ''' organization or its tax office is missing.
    ''' </summary>
    Sub VytvorPrehladPreDU2024(ByVal charakterDavky As Integer, Optional in_Class As Object = Nothing)

        ' The whole object graph hangs off root, and the serializer writes whatever child objects
        ' are attached to it, so each section is created here before being filled.
        Dim root As New ObneDor.EcoSun.Data.prehlad2024.dokument

        ' Under the XmlSerializer "Specified" convention, a True companion flag makes
        ' appendixRemoved appear in the output; left False, the member would be skipped.
        root.appendixRemovedSpecified = True
        ' Own organization from the global settings; every header section below is derived from
        ' it.
        Dim xOrganizacia As tOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia

        ' With no organization there is nothing to identify the report, so the method stops
        ' silently: no warning and no file.
        If xOrganizacia Is Nothing Then
            Return
        End If

        Dim xDanovyUrad As tDanovyUrad = xOrganizacia.DanovyUrad
        ' The tax office is required as well, because the submitter section reads its
        ' ZodpovednaOsoba.
        If xDanovyUrad Is Nothing Then
            Return
        End If

        root.hlavicka = New hlavicka
        root.hlavicka.dic = xOrganizacia.DIC

        root.hlavicka.druhPrehladu = New druhPrehladu
        ' Example: 1 marks an ordinary report (riadny 1, opravny 0); 2, or any other value, marks
        ' a corrective one (riadny 0, opravny 1).
        If charakterDavky = 1 Then
            root.hlavicka.druhPrehladu.riadny = 1
            root.hlavicka.druhPrehladu.opravny = 0
        Else
            root.hlavicka.druhPrehladu.riadny = 0
            root.hlavicka.druhPrehladu.opravny = 1
        End If

        root.hlavicka.zdanovacieObdobie = New zdanovacieObdobie
        ' The month is padded to two digits, so 3 becomes "03"; the year is written as plain
        ' digits.
        root.hlavicka.zdanovacieObdobie.mesiac = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac.ToString.PadLeft(2, "0"c)
        root.hlavicka.zdanovacieObdobie.rok = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok.ToString


        ' Date.MinValue in the editor means no discovery date was chosen, so the field stays an
        ' empty string instead of carrying a placeholder date. Otherwise only the date part is
        ' written, as day.month.four-digit year.
        If CDate(CType(CType(in_Class, TlacakELDP).BDateEditOpravnyDatum, DevExpress.XtraEditors.DateEdit).EditValue) <> Date.MinValue Then
            root.hlavicka.datumZisteniaOP = CDate(CType(CType(in_Class, TlacakELDP).BDateEditOpravnyDatum, DevExpress.XtraEditors.DateEdit).EditValue).Date.ToString("dd.MM.yyyy")
        Else
            root.hlavicka.datumZisteniaOP = String.Empty
        End If

        ' Null-conditional access leaves xPravnaForma Nothing when any link is missing; it is used
        ' only in the legal-person branch.
        Dim xPravnaForma As tPravnaForma = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma

        ' XmlSerializer skips string members that are Nothing, so pre-filling every field with
        ' String.Empty keeps the elements in the output even when no source data exists.
        root.hlavicka.fo = New fo With {.meno = String.Empty, .priezvisko = String.Empty, .titul = String.Empty, .titulZa = String.Empty}
        root.hlavicka.po = New po With {.obchodneMeno = String.Empty, .pravnaForma = String.Empty}
        root.hlavicka.sidlo = New sidlo With {.cislo = String.Empty, .obec = String.Empty, .psc = String.Empty, .stat = String.Empty, .ulica = String.Empty}
        root.hlavicka.podava = New podava With {.cislo = String.Empty, .datumNarodenia = String.Empty, .ulica = String.Empty, .stat = String.Empty, .psc = String.Empty, .obec = String.Empty, .pravnaForma = String.Empty, .obchodneMeno = String.Empty, .titulZa = String.Empty, .dic = String.Empty, .meno = String.Empty, .priezvisko = String.Empty, .rodneCislo = String.Empty, .titul = String.Empty}
        root.vyhotovil = New vyhotovil With {.datumVyhotovenia = String.Empty, .meno = String.Empty, .tel = String.Empty}

        root.telo = New telo
        root.telo.cast1 = New cast1
        root.telo.cast2 = New cast2
        root.telo.cast3 = New cast3
        ' Part 3 defaults to "not requested" (ziadam 0, empty amount, no payment method); the form
        ' checkboxes below overwrite these.
        root.telo.cast3.poukazatBonus = New poukazat With {.suma = String.Empty, .ziadam = 0}
        root.telo.cast3.poukazatBonusNaUroky = New poukazat() With {.suma = String.Empty, .ziadam = 0}
        root.telo.cast3.poukazatPremiu = New poukazat() With {.suma = String.Empty, .ziadam = 0}
        root.telo.cast3.sposobPlatby = New sposobPlatby() With {.poukazka = 0, .ucet = 0}

        ' The same organization viewed through its base type, which supplies PravnySubjekt, Nazov
        ' and the company addresses.
        Dim xSubjekt As tOrganizaciaBase = xOrganizacia

        ' Only an explicitly set Fyzický subject takes the natural-person path; an unset value or
        ' any other kind falls through to the legal-person branch.
        If DataSpolFun.MaHodnotu(xSubjekt.PravnySubjekt) AndAlso xSubjekt.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
            If xOrganizacia.FyzickaOsoba IsNot Nothing Then
                root.hlavicka.fo.priezvisko = xOrganizacia.FyzickaOsoba.Priezvisko
                root.hlavicka.fo.meno = xOrganizacia.FyzickaOsoba.Meno
                If xOrganizacia.FyzickaOsoba?.Titul IsNot Nothing Then
                    root.hlavicka.fo.titul = xOrganizacia.FyzickaOsoba.Titul.Titul
                End If
                If xOrganizacia.FyzickaOsoba?.TitulZa IsNot Nothing Then
                    root.hlavicka.fo.titulZa = xOrganizacia.FyzickaOsoba.TitulZa.TitulZa
                End If

                ' The postal address wins over the home address. Each field is copied only when
                ' non-empty, so missing parts keep their empty default rather than becoming
                ' Nothing.
                If xOrganizacia?.FyzickaOsoba.PostovaAdresa IsNot Nothing Then
                    If Not String.IsNullOrEmpty(xOrganizacia.FyzickaOsoba.PostovaAdresa.Ulica) Then
                        root.hlavicka.sidlo.ulica = xOrganizacia.FyzickaOsoba.PostovaAdresa.Ulica
                    End If

                    If Not String.IsNullOrEmpty(xOrganizacia.FyzickaOsoba.PostovaAdresa.SupisnePlusOrientacne) Then
                        root.hlavicka.sidlo.cislo = xOrganizacia.FyzickaOsoba.PostovaAdresa.SupisnePlusOrientacne
                    End If

                    If Not String.IsNullOrEmpty(xOrganizacia.FyzickaOsoba.PostovaAdresa.PSC) Then
                        ' Spaces are stripped from the postal code, e.g. "123 45" becomes "12345".
                        root.hlavicka.sidlo.psc = xOrganizacia.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty)
                    End If

                    If Not String.IsNullOrEmpty(xOrganizacia.FyzickaOsoba.PostovaAdresa.Mesto) Then
                        root.hlavicka.sidlo.obec = xOrganizacia.FyzickaOsoba.PostovaAdresa.Mesto
                    End If

                    If xOrganizacia.FyzickaOsoba.PostovaAdresa.Stat IsNot Nothing Then
                        root.hlavicka.sidlo.stat = xOrganizacia.FyzickaOsoba.PostovaAdresa.Stat.Stat
                    End If
                Else
                    ' Fallback used when no postal address is set: the same field-by-field copy,
                    ' taken from the home address.
                    If xOrganizacia?.FyzickaOsoba.DomacaAdresa IsNot Nothing Then
                        If Not String.IsNullOrEmpty(xOrganizacia.FyzickaOsoba.DomacaAdresa.Ulica) Then
                            root.hlavicka.sidlo.ulica = xOrganizacia.FyzickaOsoba.DomacaAdresa.Ulica
                        End If

                        If Not String.IsNullOrEmpty(xOrganizacia.FyzickaOsoba.DomacaAdresa.SupisnePlusOrientacne) Then
                            root.hlavicka.sidlo.cislo = xOrganizacia.FyzickaOsoba.DomacaAdresa.SupisnePlusOrientacne
                        End If

                        If Not String.IsNullOrEmpty(xOrganizacia.FyzickaOsoba.DomacaAdresa.PSC) Then
                            root.hlavicka.sidlo.psc = xOrganizacia.FyzickaOsoba.DomacaAdresa.PSC.Replace(" ", String.Empty)
                        End If

                        If Not String.IsNullOrEmpty(xOrganizacia.FyzickaOsoba.DomacaAdresa.Mesto) Then
                            root.hlavicka.sidlo.obec = xOrganizacia.FyzickaOsoba.DomacaAdresa.Mesto
                        End If

                        If xOrganizacia.FyzickaOsoba.DomacaAdresa.Stat IsNot Nothing Then
                            root.hlavicka.sidlo.stat = xOrganizacia.FyzickaOsoba.DomacaAdresa.Stat.Stat
                        End If
                    Else
                        ' Only a warning is shown and processing continues, so the document is
                        ' still produced with an empty seat address.
                        Info.Vystraha({"Zamestnávateľ (právny subjekt FO) nemá uvedenú adresu"})
                    End If
                End If


            Else
                ' Same rule as above: the missing person is reported and the fo and sidlo sections
                ' keep their empty defaults.
                Info.Vystraha({"Zamestnávateľ (právny subjekt FO) nemá uvedenú FYZICKÚ OSOBU"})
            End If
        Else
            ' Legal person: trade name, legal form code when known, then the postal address,
            ' falling back to the billing address.
            root.hlavicka.po.obchodneMeno = xSubjekt.Nazov
            If Not IsNothing(xPravnaForma) Then
                root.hlavicka.po.pravnaForma = xPravnaForma.PravnaFormaKod
            End If
            If xSubjekt.PostovaAdresa IsNot Nothing Then
                If Not String.IsNullOrEmpty(xSubjekt.PostovaAdresa.Ulica) Then
                    root.hlavicka.sidlo.ulica = xSubjekt.PostovaAdresa.Ulica
                End If
                If Not String.IsNullOrEmpty(xSubjekt.PostovaAdresa.SupisnePlusOrientacne) Then
                    root.hlavicka.sidlo.cislo = xSubjekt.PostovaAdresa.SupisnePlusOrientacne
                End If
                If Not String.IsNullOrEmpty(xSubjekt.PostovaAdresa.PSC) Then
                    root.hlavicka.sidlo.psc = xSubjekt.PostovaAdresa.PSC.Replace(" ", String.Empty)
                End If
                If Not String.IsNullOrEmpty(xSubjekt.PostovaAdresa.Mesto) Then
                    root.hlavicka.sidlo.obec = xSubjekt.PostovaAdresa.Mesto
                End If
                If xSubjekt.PostovaAdresa.Stat IsNot Nothing Then
                    root.hlavicka.sidlo.stat = xSubjekt.PostovaAdresa.Stat.Stat

                End If
            Else
                ' The billing address is used only when no postal address exists. Fields are
                ' copied under the same non-empty rule as the postal branch.
                If xSubjekt.FakturacnaAdresa IsNot Nothing Then
                    If Not String.IsNullOrEmpty(xSubjekt.FakturacnaAdresa.Ulica) Then
                        root.hlavicka.sidlo.ulica = xSubjekt.FakturacnaAdresa.Ulica

                    End If
                    If Not String.IsNullOrEmpty(xSubjekt.FakturacnaAdresa.SupisnePlusOrientacne) Then
                        root.hlavicka.sidlo.cislo = xSubjekt.FakturacnaAdresa.SupisnePlusOrientacne

                    End If
                    If Not String.IsNullOrEmpty(xSubjekt.FakturacnaAdresa.PSC) Then
                        root.hlavicka.sidlo.psc = xSubjekt.FakturacnaAdresa.PSC.Replace(" ", String.Empty)

                    End If
                    If Not String.IsNullOrEmpty(xSubjekt.FakturacnaAdresa.Mesto) Then
                        root.hlavicka.sidlo.obec = xSubjekt.FakturacnaAdresa.Mesto

                    End If
                    If xSubjekt.FakturacnaAdresa.Stat IsNot Nothing Then
                        root.hlavicka.sidlo.stat = xSubjekt.FakturacnaAdresa.Stat.Stat

                    End If
                Else
                    ' The warning does not stop the export; sidlo keeps its empty values.
                    Info.Vystraha({"Zamestnávateľ nemá uvedenú adresu"})
                End If
            End If


        End If

#Region "Podávateľ"
        ' The submitter is the tax office's responsible person. Without one, every podava field
        ' keeps its empty default.
        Dim xZodpovednaOsoba As tOsoba = xDanovyUrad.ZodpovednaOsoba
        If xZodpovednaOsoba IsNot Nothing Then
            root.hlavicka.podava.priezvisko = xZodpovednaOsoba.Priezvisko
            root.hlavicka.podava.meno = xZodpovednaOsoba.Meno
            If xZodpovednaOsoba.Titul IsNot Nothing Then
                root.hlavicka.podava.titul = xZodpovednaOsoba.Titul.Titul
            End If
            If xZodpovednaOsoba.TitulZa IsNot Nothing Then
                root.hlavicka.podava.titulZa = xZodpovednaOsoba.TitulZa.TitulZa
            End If
            If Not String.IsNullOrEmpty(xZodpovednaOsoba.RodneCislo) Then
                ' The birth number is trimmed so surrounding spaces do not reach the output.
                root.hlavicka.podava.rodneCislo = xZodpovednaOsoba.RodneCislo.Trim
            End If
            ' Date.MinValue means the birth date is not filled, so the element stays empty.
            If xZodpovednaOsoba.DatumNarodenia <> Date.MinValue Then
                root.hlavicka.podava.datumNarodenia = xZodpovednaOsoba.DatumNarodenia.Date.ToString("dd.MM.yyyy")
            End If
            If xZodpovednaOsoba.PostovaAdresa IsNot Nothing Then
                If Not String.IsNullOrEmpty(xZodpovednaOsoba.PostovaAdresa.Ulica) Then
                    root.hlavicka.podava.ulica = xZodpovednaOsoba.PostovaAdresa.Ulica
                End If

                If Not String.IsNullOrEmpty(xZodpovednaOsoba.PostovaAdresa.SupisnePlusOrientacne) Then
                    root.hlavicka.podava.cislo = xZodpovednaOsoba.PostovaAdresa.SupisnePlusOrientacne
                End If

                If Not String.IsNullOrEmpty(xZodpovednaOsoba.PostovaAdresa.PSC) Then
                    root.hlavicka.podava.psc = xZodpovednaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty)
                End If
                ' Copied without the emptiness check used for the neighbouring fields, so the
                ' stored value replaces the empty default as it is.
                root.hlavicka.podava.obec = xZodpovednaOsoba.PostovaAdresa.Mesto
                ' The state is written only when both the state object and its text are present.
                If xZodpovednaOsoba.PostovaAdresa.Stat IsNot Nothing AndAlso Not String.IsNullOrEmpty(xZodpovednaOsoba.PostovaAdresa.Stat.Stat) Then
                    root.hlavicka.podava.stat = xZodpovednaOsoba.PostovaAdresa.Stat.Stat

                End If
            End If
        End If
#End Region

        ' A landline number takes precedence over the mobile number; if neither exists, tel is not
        ' set. E-mail is copied only from Mail.
        If xOrganizacia.Telefon IsNot Nothing Then
            root.hlavicka.tel = xOrganizacia.Telefon.CisloNormal
        Else
            If xOrganizacia.Mobil IsNot Nothing Then
                root.hlavicka.tel = xOrganizacia.Mobil.CisloNormal
            End If
        End If
        If xOrganizacia.Mail IsNot Nothing Then
            root.hlavicka.email = xOrganizacia.Mail.Cislo
        End If


        ' Each part-1 and part-2 figure follows one pattern. uow.Evaluate applies the aggregate
        ' Sum of the named column over tPamMesacnyPrehlad rows whose Mesiac equals the current
        ' month, passed as the ? parameter. The filter tests only Mesiac. CDec turns the result
        ' into a Decimal, and the "#############0.00" format gives at least one integer digit,
        ' exactly two decimals and no grouping. The Replace swaps a culture comma for a dot, so
        ' 1234.5 becomes "1234,50" and then "1234.50".
        root.telo.cast1.r00 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "I_r0")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")

        ' r01 and r01a are nested objects with their own fields, so they must exist before the
        ' amounts and dates below are assigned.
        root.telo.cast1.r01 = New r01
        root.telo.cast1.r01a = New r01a

        root.telo.cast1.r01.suma = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "I_r1")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        ' Max picks the latest DatumZrazeniaDane among the month's rows; only its date part is
        ' written, as day.month.four-digit year.
        root.telo.cast1.r01.datum = CDate(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Max({0})", "DatumZrazeniaDane")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).Date.ToString("dd.MM.yyyy")

        root.telo.cast1.r01a.suma = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "I_r1a")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        ' Max of the stored period value is passed through with ToString, with none of the number
        ' formatting used for the amounts.
        root.telo.cast1.r01a.mesiacRok = uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Max({0})", "I_r1aMesiacRok")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)).ToString()

        root.telo.cast1.r02 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "I_r2")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        root.telo.cast1.r03 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "I_r3")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        root.telo.cast1.r04 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "I_r4")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        root.telo.cast1.r05 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "I_r5")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        root.telo.cast1.r06 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "I_r6")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        root.telo.cast1.r07 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "I_r7")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        root.telo.cast1.r08 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "I_r8")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        ' Max rather than Sum, so the highest value among the month's rows is reported, e.g. rows
        ' holding 0, 0 and 1 give 1. CInt turns it into the integer the field expects.
        root.telo.cast1.r08b = CInt(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Max({0})", "I_r8par40ods8")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)))

        ' Part 2 rows A to F use the same month-filtered Sum and the same two-decimal,
        ' dot-separated formatting as part 1.
        root.telo.cast2.rA = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "II_A")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        root.telo.cast2.rB = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "II_B")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        root.telo.cast2.rC = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "II_C")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        root.telo.cast2.rD = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "II_D")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        root.telo.cast2.rE = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "II_E")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
        root.telo.cast2.rF = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "II_F")), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")

        ' Each of the three request blocks follows the same rule. The amount is read from its
        ' CalcEdit. ziadam becomes 1 and suma is filled only when the matching checkbox is ticked
        ' and the amount is non-zero. A ticked box with 0 leaves the "not requested" defaults.
        Dim vlozBonus As Decimal = CDec(CType(CType(in_Class, TlacakELDP).BCalcEditBonusSuma, DevExpress.XtraEditors.CalcEdit).EditValue)
        If CType(CType(in_Class, TlacakELDP).BCheckEditPoukazanieBonusu, DevExpress.XtraEditors.CheckEdit).Checked Then
            If vlozBonus <> 0D Then
                root.telo.cast3.poukazatBonus.ziadam = 1
                root.telo.cast3.poukazatBonus.suma = vlozBonus.ToString("#############0.00").Replace(",", ".")
            End If
        End If

        ' Second request block: same check-and-amount rule, filling poukazatPremiu from its own
        ' editor pair.
        Dim vlozPouPrem As Decimal = CDec(CType(CType(in_Class, TlacakELDP).BCalcEditZamPremiaSuma, DevExpress.XtraEditors.CalcEdit).EditValue)
        If CType(CType(in_Class, TlacakELDP).BCheckEditZamPremia, DevExpress.XtraEditors.CheckEdit).Checked Then
            If vlozPouPrem <> 0D Then
                root.telo.cast3.poukazatPremiu.ziadam = 1
                root.telo.cast3.poukazatPremiu.suma = vlozPouPrem.ToString("#############0.00").Replace(",", ".")
            End If
        End If

        ' Third request block: same rule again, filling poukazatBonusNaUroky.
        Dim vlozUroky As Decimal = CDec(CType(CType(in_Class, TlacakELDP).BCalcEditVratitBonusUroky, DevExpress.XtraEditors.CalcEdit).EditValue)
        If CType(CType(in_Class, TlacakELDP).BCheckEditBonusUroky, DevExpress.XtraEditors.CheckEdit).Checked Then
            If vlozUroky <> 0D Then
                root.telo.cast3.poukazatBonusNaUroky.ziadam = 1
                root.telo.cast3.poukazatBonusNaUroky.suma = vlozUroky.ToString("#############0.00").Replace(",", ".")
            End If
        End If

        ' The payment method is filled only when the three entered amounts are non-zero in total,
        ' whether or not their checkboxes are ticked, and ROT.Obdobie is 3, 6, 9 or 12. Example:
        ' amounts 10, 0 and 0 with Obdobie 6 take this branch; with Obdobie 5, both payment flags
        ' stay 0 and IBAN is empty.
        If vlozBonus + vlozPouPrem + vlozUroky <> 0D AndAlso (CType(uow.AplikaciaData, AplikaciaDataEcosun).ROT.Obdobie = 3 Or CType(uow.AplikaciaData, AplikaciaDataEcosun).ROT.Obdobie = 6 Or CType(uow.AplikaciaData, AplikaciaDataEcosun).ROT.Obdobie = 9 Or CType(uow.AplikaciaData, AplikaciaDataEcosun).ROT.Obdobie = 12) Then

            Dim tBankUcet As tBankovyUcet = Nothing
            ' Radio index 1 selects bank transfer, and the IBAN comes from the account chosen in
            ' the lookup editor. Any other index selects the postal order, and tBankUcet stays
            ' Nothing.
            If CType(CType(in_Class, TlacakELDP).BRadioGroupSposobPoukazaniaDanovehoBonusu, DevExpress.XtraEditors.RadioGroup).SelectedIndex = 1 Then

                root.telo.cast3.sposobPlatby.ucet = 1
                root.telo.cast3.sposobPlatby.poukazka = 0

                tBankUcet = CType(CType(CType(in_Class, TlacakELDP).BLookUpEditXpcBonusUcet, DevExpress.XtraEditors.BaseEdit).EditValue, tBankovyUcet)

            Else
                root.telo.cast3.sposobPlatby.ucet = 0

                root.telo.cast3.sposobPlatby.poukazka = 1
            End If

            ' IBAN is empty whenever no account object is available, including every postal-order
            ' case.
            If Not tBankUcet Is Nothing Then
                root.telo.cast3.IBAN = tBankUcet.IBAN
            Else
                root.telo.cast3.IBAN = String.Empty
            End If

        Else
            ' Outside the qualifying periods, or with no amounts, neither payment method is
            ' flagged and no IBAN is written.
            root.telo.cast3.sposobPlatby.ucet = 0
            root.telo.cast3.sposobPlatby.poukazka = 0
            root.telo.cast3.IBAN = String.Empty
        End If

        ' The preparer is the current PouzivatelPam user, written as "Meno Priezvisko". The phone
        ' is set only when that user has one.
        If PouzivatelPam IsNot Nothing Then
            root.vyhotovil.meno = String.Format("{0} {1}", PouzivatelPam.Meno, PouzivatelPam.Priezvisko)
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                root.vyhotovil.tel = PouzivatelPam.Telefon
            End If
        End If
        ' The preparation date is always the current day, whatever month is being reported.
        root.vyhotovil.datumVyhotovenia = Today.Date.ToString("dd.MM.yyyy")

        ' The serializer is built for the exact root type and passed with the filled object to
        ' VytvorSuborXMLzObjektu, which produces the output from it.
        Dim xmlser As New XmlSerializer(GetType(prehlad2024.dokument))
        VytvorSuborXMLzObjektu(xmlser, root)

    End Sub
#End Region

#End Region

End Class
End Namespace
