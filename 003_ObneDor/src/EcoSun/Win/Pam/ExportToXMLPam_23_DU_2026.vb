' Builds a monthly tax report document as an object tree and hands it to XML output, using the
' company's own organization as the employer. The header is filled from that organization and from
' the responsible person of its tax office. Parts 1 and 2 hold totals computed over the
' tPamMesacnyPrehlad records of the current month. Part 3 comes from the controls of the
' TlacakELDP form passed in. Header parts and their placeholders are created first, so the later
' steps only overwrite values.
Imports System.Xml.Serialization
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
  Partial Public Class ExportToXMLPam

    ''' <summary>
    ''' charakterDavky 1 produces a regular report and any other value produces a corrective one.
    ''' in_Class is read as a TlacakELDP throughout, so callers pass that form even though the
    ''' parameter is optional. The method returns early without output when the company's own
    ''' organization or its tax office is not set.
    ''' </summary>
    Public Sub VytvorPrehladPreDU2026(charakterDavky As Integer, Optional in_Class As Object = Nothing)

      ' Setting appendixRemovedSpecified follows the XmlSerializer "Specified" pattern, so the
      ' appendixRemoved element is written rather than skipped.
      Dim dp As New ObneDor.EcoSun.Data.DuPrehlad2026.dokument() With {.appendixRemovedSpecified = True}
      Dim duSpravca As tDanovyUrad = Nothing
      ' The employer named in the header is always the organization configured as the company's
      ' own; every address, name and contact below comes from this object.
      Dim naSpravcovi As tOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
      If naSpravcovi Is Nothing Then Exit Sub
      ' The tax office is needed only for its responsible person, who fills the podava block. A
      ' missing office stops the export just like a missing organization.
      duSpravca = naSpravcovi.DanovyUrad
      If duSpravca Is Nothing Then Exit Sub

      dp.hlavicka = New ObneDor.EcoSun.Data.DuPrehlad2026.hlavicka
      dp.hlavicka.dic = naSpravcovi.DIC

      dp.hlavicka.druhPrehladu = New DuPrehlad2026.druhPrehladu
      ' The two flags are mutually exclusive: exactly one of riadny and opravny is 1. For example,
      ' charakterDavky = 2 gives riadny 0 and opravny 1.
      If charakterDavky = 1 Then
        dp.hlavicka.druhPrehladu.riadny = 1
        dp.hlavicka.druhPrehladu.opravny = 0
      Else
        dp.hlavicka.druhPrehladu.riadny = 0
        dp.hlavicka.druhPrehladu.opravny = 1
      End If

      dp.hlavicka.zdanovacieObdobie = New DuPrehlad2026.zdanovacieObdobie
      ' The month is zero-padded to two digits, so month 3 is written as "03". The year is written
      ' unpadded.
      dp.hlavicka.zdanovacieObdobie.mesiac = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac.ToString.PadLeft(2, "0"c)
      dp.hlavicka.zdanovacieObdobie.rok = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok.ToString

      ' v tomto prehlade podával danovy prehlad ZAMESTNAVATEL = naSpravcovi
      If CDate(CType(in_Class, TlacakELDP).BDateEditOpravnyDatum.EditValue) <> Nothing Then
        ' When the date editor holds no value, CDate yields the default DateTime, the comparison
        ' above fails, and the element stays an empty string instead of a date.
        dp.hlavicka.datumZisteniaOP = CDate(CType(in_Class, TlacakELDP).BDateEditOpravnyDatum.EditValue).Date.ToString("dd.MM.yyyy")
      Else
        dp.hlavicka.datumZisteniaOP = String.Empty
      End If
      ' The legal form is read through null-conditional access, so pf is Nothing when any link is
      ' missing. It is used only in the legal-entity branch.
      Dim pf As tPravnaForma = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma

      ' Every string is preset to String.Empty. XmlSerializer writes empty strings as empty
      ' elements but omits null ones, so these fields stay in the XML even when no data overwrites
      ' them.
      dp.hlavicka.fo = New DuPrehlad2026.fo With {.meno = String.Empty, .priezvisko = String.Empty, .titul = String.Empty, .titulZa = String.Empty}
      dp.hlavicka.po = New DuPrehlad2026.po With {.obchodneMeno = String.Empty, .pravnaForma = String.Empty}
      dp.hlavicka.sidlo = New DuPrehlad2026.sidlo With {.cislo = String.Empty, .obec = String.Empty, .psc = String.Empty, .stat = String.Empty, .ulica = String.Empty}

      ' The podava block is preset the same way. Fields of the tax office's responsible person are
      ' copied over these placeholders only when a value exists.
      dp.hlavicka.podava = New DuPrehlad2026.podava With {.cislo = String.Empty, .datumNarodenia = String.Empty, .ulica = String.Empty, .stat = String.Empty, .psc = String.Empty, .obec = String.Empty, .pravnaForma = String.Empty, .obchodneMeno = String.Empty, .titulZa = String.Empty, .dic = String.Empty, .meno = String.Empty, .priezvisko = String.Empty, .rodneCislo = String.Empty, .titul = String.Empty}

      dp.vyhotovil = New DuPrehlad2026.vyhotovil With {.datumVyhotovenia = String.Empty, .meno = String.Empty, .tel = String.Empty}

      dp.telo = New DuPrehlad2026.telo

      dp.telo.cast1 = New DuPrehlad2026.cast1
      dp.telo.cast2 = New DuPrehlad2026.cast2
      dp.telo.cast3 = New DuPrehlad2026.cast3

      ' All three transfer requests start as "not requested" with an empty amount. The UI checks
      ' further down switch them on one by one.
      dp.telo.cast3.poukazatBonus = New DuPrehlad2026.poukazat With {.suma = String.Empty, .ziadam = 0}
      dp.telo.cast3.poukazatBonusNaUroky = New DuPrehlad2026.poukazat With {.suma = String.Empty, .ziadam = 0}
      dp.telo.cast3.poukazatPremiu = New DuPrehlad2026.poukazat With {.suma = String.Empty, .ziadam = 0}
      ' Both payment method flags start at 0. They are set later only when something is to be paid
      ' out.
      dp.telo.cast3.sposobPlatby = New DuPrehlad2026.sposobPlatby With {.poukazka = 0, .ucet = 0}


      ' ak je to zamestnavatel (vlastna org.) a je pravny subjekt FO
      If DataSpolFun.MaHodnotu(naSpravcovi.PravnySubjekt) = True AndAlso naSpravcovi.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
        ' When the employer is a natural person, the name and titles come from the linked person,
        ' and the address comes from that person rather than from the organization.
        If naSpravcovi.FyzickaOsoba IsNot Nothing Then
          dp.hlavicka.fo.priezvisko = naSpravcovi.FyzickaOsoba.Priezvisko
          dp.hlavicka.fo.meno = naSpravcovi.FyzickaOsoba.Meno
          If naSpravcovi.FyzickaOsoba?.Titul IsNot Nothing Then
            dp.hlavicka.fo.titul = naSpravcovi.FyzickaOsoba.Titul.Titul
          End If
          If naSpravcovi.FyzickaOsoba?.TitulZa IsNot Nothing Then
            dp.hlavicka.fo.titulZa = naSpravcovi.FyzickaOsoba.TitulZa.TitulZa
          End If
          ' The postal address wins over the home address, and only one of them is used. Within
          ' the chosen address, each empty part keeps its placeholder instead of being mixed from
          ' the other address.
          If naSpravcovi?.FyzickaOsoba.PostovaAdresa IsNot Nothing Then
            If Not String.IsNullOrEmpty(naSpravcovi.FyzickaOsoba.PostovaAdresa.Ulica) Then
              dp.hlavicka.sidlo.ulica = naSpravcovi.FyzickaOsoba.PostovaAdresa.Ulica
            End If
            If Not String.IsNullOrEmpty(naSpravcovi.FyzickaOsoba.PostovaAdresa.SupisnePlusOrientacne) Then
              dp.hlavicka.sidlo.cislo = naSpravcovi.FyzickaOsoba.PostovaAdresa.SupisnePlusOrientacne
            End If
            If Not String.IsNullOrEmpty(naSpravcovi.FyzickaOsoba.PostovaAdresa.PSC) Then
              ' Spaces are removed from the postal code, so "811 01" becomes "81101". The same
              ' normalization is applied in every address branch below.
              dp.hlavicka.sidlo.psc = naSpravcovi.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty)
            End If
            If Not String.IsNullOrEmpty(naSpravcovi.FyzickaOsoba.PostovaAdresa.Mesto) Then
              dp.hlavicka.sidlo.obec = naSpravcovi.FyzickaOsoba.PostovaAdresa.Mesto
            End If
            If naSpravcovi.FyzickaOsoba.PostovaAdresa.Stat IsNot Nothing Then
              dp.hlavicka.sidlo.stat = naSpravcovi.FyzickaOsoba.PostovaAdresa.Stat.Stat
            End If
          ElseIf naSpravcovi?.FyzickaOsoba.DomacaAdresa IsNot Nothing Then
            If Not String.IsNullOrEmpty(naSpravcovi.FyzickaOsoba.DomacaAdresa.Ulica) Then
              dp.hlavicka.sidlo.ulica = naSpravcovi.FyzickaOsoba.DomacaAdresa.Ulica
            End If
            If Not String.IsNullOrEmpty(naSpravcovi.FyzickaOsoba.DomacaAdresa.SupisnePlusOrientacne) Then
              dp.hlavicka.sidlo.cislo = naSpravcovi.FyzickaOsoba.DomacaAdresa.SupisnePlusOrientacne
            End If
            If Not String.IsNullOrEmpty(naSpravcovi.FyzickaOsoba.DomacaAdresa.PSC) Then
              dp.hlavicka.sidlo.psc = naSpravcovi.FyzickaOsoba.DomacaAdresa.PSC.Replace(" ", String.Empty)
            End If
            If Not String.IsNullOrEmpty(naSpravcovi.FyzickaOsoba.DomacaAdresa.Mesto) Then
              dp.hlavicka.sidlo.obec = naSpravcovi.FyzickaOsoba.DomacaAdresa.Mesto
            End If
            If naSpravcovi.FyzickaOsoba.DomacaAdresa.Stat IsNot Nothing Then
              dp.hlavicka.sidlo.stat = naSpravcovi.FyzickaOsoba.DomacaAdresa.Stat.Stat
            End If
          Else
            ' A missing address only raises a warning. The export continues and the address fields
            ' stay empty.
            Info.Vystraha("Zamestnávateľ (právny subjekt FO) nemá uvedenú adresu")
          End If
        Else
          ' This warning also does not stop the export. With no linked person, the whole fo block
          ' and the address stay as empty placeholders.
          Info.Vystraha("Zamestnávateľ (právny subjekt FO) nemá uvedenú FYZICKÚ OSOBU")
        End If
      Else
        ' Any employer that is not marked as a natural person, including one whose PravnySubjekt
        ' has no value, is written as a legal entity: trade name, legal form code and organization
        ' address.
        dp.hlavicka.po.obchodneMeno = naSpravcovi.Nazov
        If Not IsNothing(pf) Then
          dp.hlavicka.po.pravnaForma = pf.PravnaFormaKod
        End If
        ' For a legal entity the postal address is preferred and the invoicing address is the
        ' fallback. As in the other branch, a warning is raised when neither exists.
        If naSpravcovi.PostovaAdresa IsNot Nothing Then
          If Not String.IsNullOrEmpty(naSpravcovi.PostovaAdresa.Ulica) Then
            dp.hlavicka.sidlo.ulica = naSpravcovi.PostovaAdresa.Ulica
          End If
          If Not String.IsNullOrEmpty(naSpravcovi.PostovaAdresa.SupisnePlusOrientacne) Then
            dp.hlavicka.sidlo.cislo = naSpravcovi.PostovaAdresa.SupisnePlusOrientacne
          End If
          If Not String.IsNullOrEmpty(naSpravcovi.PostovaAdresa.PSC) Then
            dp.hlavicka.sidlo.psc = naSpravcovi.PostovaAdresa.PSC.Replace(" ", String.Empty)
          End If
          If Not String.IsNullOrEmpty(naSpravcovi.PostovaAdresa.Mesto) Then
            dp.hlavicka.sidlo.obec = naSpravcovi.PostovaAdresa.Mesto
          End If
          If Not naSpravcovi.PostovaAdresa.Stat Is Nothing Then
            dp.hlavicka.sidlo.stat = naSpravcovi.PostovaAdresa.Stat.Stat
          End If
        ElseIf naSpravcovi.FakturacnaAdresa IsNot Nothing Then
          If Not String.IsNullOrEmpty(naSpravcovi.FakturacnaAdresa.Ulica) Then
            dp.hlavicka.sidlo.ulica = naSpravcovi.FakturacnaAdresa.Ulica
          End If
          If Not String.IsNullOrEmpty(naSpravcovi.FakturacnaAdresa.SupisnePlusOrientacne) Then
            dp.hlavicka.sidlo.cislo = naSpravcovi.FakturacnaAdresa.SupisnePlusOrientacne
          End If
          If Not String.IsNullOrEmpty(naSpravcovi.FakturacnaAdresa.PSC) Then
            dp.hlavicka.sidlo.psc = naSpravcovi.FakturacnaAdresa.PSC.Replace(" ", String.Empty)
          End If
          If Not String.IsNullOrEmpty(naSpravcovi.FakturacnaAdresa.Mesto) Then
            dp.hlavicka.sidlo.obec = naSpravcovi.FakturacnaAdresa.Mesto
          End If
          If Not naSpravcovi.FakturacnaAdresa.Stat Is Nothing Then
            dp.hlavicka.sidlo.stat = naSpravcovi.FakturacnaAdresa.Stat.Stat
          End If
        Else
          Info.Vystraha("Zamestnávateľ nemá uvedenú adresu")
        End If
      End If

      ' The podava block describes the responsible person of the employer's tax office. It is left
      ' as placeholders when that person is not set.
      Dim spravca As tOsoba = duSpravca.ZodpovednaOsoba
      ' 6. (ODDIEL 'D' prílohy č. 1) Spravca dane
      If spravca IsNot Nothing Then
        dp.hlavicka.podava.priezvisko = spravca.Priezvisko
        dp.hlavicka.podava.meno = spravca.Meno
        If spravca.Titul IsNot Nothing Then dp.hlavicka.podava.titul = spravca.Titul.Titul
        If spravca.TitulZa IsNot Nothing Then dp.hlavicka.podava.titulZa = spravca.TitulZa.TitulZa
        ' The birth number is trimmed before it is written. The birth date is written as
        ' dd.MM.yyyy only when it differs from the default DateTime.
        If Not String.IsNullOrEmpty(spravca.RodneCislo) Then dp.hlavicka.podava.rodneCislo = spravca.RodneCislo.Trim
        If spravca.DatumNarodenia <> Nothing Then dp.hlavicka.podava.datumNarodenia = spravca.DatumNarodenia.Date.ToString("dd.MM.yyyy")

        If spravca.PostovaAdresa IsNot Nothing Then
          If Not String.IsNullOrEmpty(spravca.PostovaAdresa.Ulica) Then dp.hlavicka.podava.ulica = spravca.PostovaAdresa.Ulica
          If Not String.IsNullOrEmpty(spravca.PostovaAdresa.SupisnePlusOrientacne) Then dp.hlavicka.podava.cislo = spravca.PostovaAdresa.SupisnePlusOrientacne
          If Not String.IsNullOrEmpty(spravca.PostovaAdresa.PSC) Then dp.hlavicka.podava.psc = spravca.PostovaAdresa.PSC.Replace(" ", String.Empty)
          ' Unlike the other address parts, the town is copied without an emptiness check, so
          ' whatever the address holds replaces the placeholder.
          dp.hlavicka.podava.obec = spravca.PostovaAdresa.Mesto
          ' The country is written only when both the country object and its name exist.
          If spravca.PostovaAdresa.Stat IsNot Nothing AndAlso Not String.IsNullOrEmpty(spravca.PostovaAdresa.Stat.Stat) Then dp.hlavicka.podava.stat = spravca.PostovaAdresa.Stat.Stat
        End If
      End If

      ' The landline is preferred and the mobile number is the fallback. Spaces are stripped, so
      ' "02 123 456" becomes "02123456". When neither exists, tel is never assigned.
      If Not naSpravcovi.Telefon Is Nothing Then
        dp.hlavicka.tel = naSpravcovi.Telefon.Cislo.Replace(" ", "")
      ElseIf Not naSpravcovi.Mobil Is Nothing Then
        dp.hlavicka.tel = naSpravcovi.Mobil.Cislo.Replace(" ", "")
      End If

      If Not naSpravcovi.Mail Is Nothing Then
        dp.hlavicka.email = naSpravcovi.Mail.Cislo
      End If

      ' Each Part 1 and Part 2 row follows one pattern: uow.Evaluate sums one field over every
      ' tPamMesacnyPrehlad whose Mesiac equals the current month. The total is formatted with two
      ' decimals and any comma is turned into a dot. For example, 1234.5 under a comma-decimal
      ' culture becomes "1234,50" and then "1234.50". If Evaluate yields Nothing, CDec turns it
      ' into 0.
      dp.telo.cast1.r00 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.I_r0)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")

      ' r01 and r01a are objects with several fields, unlike the plain string rows, so they are
      ' created before their fields are assigned.
      dp.telo.cast1.r01 = New DuPrehlad2026.r01
      dp.telo.cast1.r01a = New DuPrehlad2026.r01a
      dp.telo.cast1.r01.suma = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.I_r1)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      ' The date uses Max, not Sum: it is the latest DatumZrazeniaDane among the month's records,
      ' written as dd.MM.yyyy.
      dp.telo.cast1.r01.datum = CDate(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Max({0})", NameOf(tPamMesacnyPrehlad.DatumZrazeniaDane)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).Date.ToString("dd.MM.yyyy")
      dp.telo.cast1.r01a.suma = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.I_r1a)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      ' mesiacRok is the largest I_r1aMesiacRok value of the month, written as returned by
      ' Evaluate without decimal formatting.
      dp.telo.cast1.r01a.mesiacRok = uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Max({0})", NameOf(tPamMesacnyPrehlad.I_r1aMesiacRok)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)).ToString()

      dp.telo.cast1.r01b = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.I_r1b)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      dp.telo.cast1.r02 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.I_r2)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      dp.telo.cast1.r03 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.I_r3)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      dp.telo.cast1.r04 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.I_r4)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      dp.telo.cast1.r05 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.I_r5)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      dp.telo.cast1.r06 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.I_r6)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      dp.telo.cast1.r07 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.I_r7)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      dp.telo.cast1.r08 = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.I_r8)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      ' r08b is the Max of a per-record value converted to Integer. If any record of the month
      ' carries a nonzero value, the largest one reaches the report.
      dp.telo.cast1.r08b = CType(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Max({0})", NameOf(tPamMesacnyPrehlad.I_r8par40ods8)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac)), Integer)


      ' Part 2 rows rA to rF use the same month filter and formatting as Part 1, each summing its
      ' own II_ field.
      dp.telo.cast2.rA = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.II_A)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      dp.telo.cast2.rB = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.II_B)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      dp.telo.cast2.rC = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.II_C)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      dp.telo.cast2.rD = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.II_D)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      dp.telo.cast2.rE = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.II_E)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")
      dp.telo.cast2.rF = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.II_F)), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMesacnyPrehlad.Mesiac)), CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac))).ToString("#############0.00").Replace(",", ".")

      ' prevzatie hodnot pre danovy bonus
      Dim bonusSuma = CType(CType(in_Class, TlacakELDP).BCalcEditBonusSuma.EditValue, Decimal)
      ' A bonus transfer is requested only when its checkbox is ticked and the amount is nonzero.
      ' A ticked box with amount 0 leaves ziadam 0 and an empty amount.
      If CType(in_Class, TlacakELDP).BCheckEditPoukazanieBonusu.Checked AndAlso bonusSuma <> 0 Then
        dp.telo.cast3.poukazatBonus.ziadam = 1
        dp.telo.cast3.poukazatBonus.suma = bonusSuma.ToString("#############0.00").Replace(",", ".")
      End If

      Dim premiaSuma = CType(CType(in_Class, TlacakELDP).BCalcEditZamPremiaSuma.EditValue, Decimal)
      ' The employee premium uses the same rule: it is requested only when its checkbox is ticked
      ' and the amount is nonzero.
      If CType(in_Class, TlacakELDP).BCheckEditZamPremia.Checked AndAlso premiaSuma <> 0 Then
        dp.telo.cast3.poukazatPremiu.ziadam = 1
        dp.telo.cast3.poukazatPremiu.suma = premiaSuma.ToString("#############0.00").Replace(",", ".")
      End If

      Dim uroky = CType(CType(in_Class, TlacakELDP).BCalcEditVratitBonusUroky.EditValue, Decimal)
      ' The interest-related bonus also follows the same rule: it is requested only when its
      ' checkbox is ticked and the amount is nonzero.
      If CType(in_Class, TlacakELDP).BCheckEditBonusUroky.Checked AndAlso uroky <> 0 Then
        dp.telo.cast3.poukazatBonusNaUroky.ziadam = 1
        dp.telo.cast3.poukazatBonusNaUroky.suma = uroky.ToString("#############0.00").Replace(",", ".")
      End If


      ' This sum uses the editor amounts whether or not their checkboxes are ticked. A payment
      ' method is filled only when the sum is nonzero and ROT.Obdobie is 3, 6, 9 or 12. For
      ' example, a bonus of 20 with Obdobie 6 gets a method, while the same bonus with Obdobie 5
      ' leaves both flags at 0 and the IBAN empty.
      If bonusSuma + premiaSuma + uroky <> 0 AndAlso ((uow.AplikaciaData.ROT.Obdobie = 3) Or (uow.AplikaciaData.ROT.Obdobie = 6) Or (uow.AplikaciaData.ROT.Obdobie = 9) Or (uow.AplikaciaData.ROT.Obdobie = 12)) Then
        ' spos. vrátenia dane
        Dim bankovyUcetAngazmanuPam As tBankovyUcet = Nothing
        ' Radio index 1 selects payment to an account, which takes its IBAN from the lookup
        ' editor. Any other index selects a postal order, which has no account, so the IBAN stays
        ' empty.
        If CType(in_Class, TlacakELDP).BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex = 1 Then
          dp.telo.cast3.sposobPlatby.ucet = 1
          dp.telo.cast3.sposobPlatby.poukazka = 0
          bankovyUcetAngazmanuPam = CType(CType(in_Class, TlacakELDP).BLookUpEditXpcBonusUcet.EditValue, tBankovyUcet)
        Else
          dp.telo.cast3.sposobPlatby.ucet = 0
          dp.telo.cast3.sposobPlatby.poukazka = 1
        End If

        ' When account payment is chosen but no account is picked in the lookup, the IBAN is
        ' written as an empty string while ucet stays 1.
        If bankovyUcetAngazmanuPam IsNot Nothing Then
          dp.telo.cast3.IBAN = bankovyUcetAngazmanuPam.IBAN
        Else
          dp.telo.cast3.IBAN = String.Empty
        End If
      Else
        dp.telo.cast3.sposobPlatby.ucet = 0
        dp.telo.cast3.sposobPlatby.poukazka = 0
        dp.telo.cast3.IBAN = String.Empty
      End If

      ' The preparer is the current payroll user, written as "Meno Priezvisko", with a phone
      ' number only when one is filled in. Without a user, the name and phone stay empty.
      If PouzivatelPam IsNot Nothing Then
        dp.vyhotovil.meno = String.Format("{0} {1}", PouzivatelPam.Meno, PouzivatelPam.Priezvisko)
        If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then dp.vyhotovil.tel = PouzivatelPam.Telefon
      End If
      ' The preparation date is always today, in the same dd.MM.yyyy format as the other dates in
      ' the document.
      dp.vyhotovil.datumVyhotovenia = Today.Date.ToString("dd.MM.yyyy")

      ' The serializer is built for the dokument type and passed to VytvorSuborXMLzObjektu2026
      ' together with the filled object tree.
      Dim objSer As New XmlSerializer(GetType(ObneDor.EcoSun.Data.DuPrehlad2026.dokument))
      VytvorSuborXMLzObjektu2026(objSer, dp)

    End Sub

  End Class
End Namespace
