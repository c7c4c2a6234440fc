' Writes a yearly employer report as nested XML through the shared lXml writer. It first writes a
' header: tax ID, report kind, period, the organisation as a natural or legal person with its
' seat, the preparer and the representative. It then writes a body with summed rows and paged
' per-employee sections. Data comes from the global settings' own organisation and its tax office,
' from the TlacakHlasenieRZD form passed as in_Class (which also fills the sumy array), and from
' XPO queries through uow. Each StartElementText must be matched by EndElement in reverse order
' before UzatvorXMLText closes the output, so the writes can't be reordered freely.
Imports DevExpress.Snap
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit.Model
Imports ObneDor.Fw.Win
Imports DevExpress.Utils.Serializing
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils.Behaviors
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base


Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

#Region "ELDP 2022-ELDP DUP"

   'Toto na vyvoj
   Private Sub ReplaceHlasenieRZD2018Text(ByVal charakterDavky As Integer, Optional in_Class As Object = Nothing)

      ' in_Class must be a TlacakHlasenieRZD: its RokHlasenia is read here at once, so the Nothing
      ' default cannot be used, and rok then drives the period element, the settlement-date query
      ' and both employee queries.
      Dim dufu As tDanovyUrad = Nothing, _
          vlast_org As tOrganizacia, _
          actZastOsoba As tOsoba, _
          udajTel As String = String.Empty, _
          udajEmail As String = String.Empty, _
          rok As Integer = CType(in_Class, TlacakHlasenieRZD).RokHlasenia

      ' The reporting organisation is the one stored in the global settings, reached by casting
      ' uow's AplikaciaData to AplikaciaDataEcosun.
      vlast_org = (CType(uow.AplikaciaData, AplikaciaDataEcosun)).Nastavenia.Global.VlastnaOrganizacia
      ' Both early returns happen before the first lXml call, so a missing organisation or tax
      ' office leaves the XML untouched rather than half written.
      If vlast_org Is Nothing Then Return
      dufu = vlast_org.DanovyUrad

      If dufu Is Nothing Then Return

      ' Opens the header element, which stays open through the identity, preparer and
      ' representative blocks and is closed only after dedicZastupca.
      lXml.StartElementText("hlavicka")
      lXml.ElementHodnotaText("dic", vlast_org.DIC, True)

      lXml.StartElementText("druhHlasenia")

      ' Exactly one of the three flags is "1". charakterDavky 1 selects rh, 2 selects oh, and any
      ' other value, including 0 or 3, falls through to dh.
      If charakterDavky = 1 Then

         lXml.ElementHodnotaText("rh", "1", False)
         lXml.ElementHodnotaText("oh", "0", False)
         lXml.ElementHodnotaText("dh", "0", False)

      ElseIf charakterDavky = 2 Then

         lXml.ElementHodnotaText("rh", "0", False)
         lXml.ElementHodnotaText("oh", "1", False)
         lXml.ElementHodnotaText("dh", "0", False)

      Else

         lXml.ElementHodnotaText("rh", "0", False)
         lXml.ElementHodnotaText("oh", "0", False)
         lXml.ElementHodnotaText("dh", "1", False)

      End If

      lXml.EndElement() 'DruhHlasenia

      lXml.StartElementText("zdanovacieObdobie")

      lXml.ElementHodnotaText("rok", rok.ToString, True)

      ' CDate of an empty EditValue gives the default Date, which equals Nothing, so an empty date
      ' box writes an empty datumDDP. A filled box writes day.month.year, e.g. 5 March 2023
      ' becomes "05.03.2023".
      If Not CDate(CType(in_Class, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue) = Nothing Then

         lXml.ElementHodnotaText("datumDDP", CDate(CType(in_Class, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue).ToString("dd.MM.yyyy"), False)

      Else

         lXml.ElementHodnotaText("datumDDP", String.Empty, True)

      End If

      lXml.EndElement() 'ZdanovacieObdobie

      ' Read with null-conditional access, so a missing legal form yields Nothing; it is only used
      ' in the legal-person branch below.
      Dim NastPravForm As tPravnaForma = (CType(uow.AplikaciaData, AplikaciaDataEcosun)).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma

      ' A natural person fills fo and sidlo from FyzickaOsoba and writes po with empty values. Any
      ' other subject, including one with no PravnySubjekt value, writes fo with empty names and
      ' fills po and sidlo from the organisation itself. The child order also differs: fo, sidlo,
      ' po here against fo, po, sidlo below.
      If DataSpolFun.MaHodnotu(vlast_org.PravnySubjekt) AndAlso vlast_org.PravnySubjekt = EnumPravnySubjekt.Fyzický Then

         lXml.StartElementText("fo")

         lXml.ElementHodnotaText("priezvisko", vlast_org.FyzickaOsoba?.Priezvisko, True)
         lXml.ElementHodnotaText("meno", vlast_org.FyzickaOsoba?.Meno, True)

         ' titul and titulZa are written only when FyzickaOsoba exists. Without it fo holds just
         ' the surname and name, which the ?. operators turn into Nothing.
         If Not vlast_org.FyzickaOsoba Is Nothing Then

            If Not vlast_org.FyzickaOsoba?.Titul Is Nothing Then

               lXml.ElementHodnotaText("titul", vlast_org.FyzickaOsoba?.Titul?.Titul, True)

            Else

               lXml.ElementHodnotaText("titul", String.Empty, True)

            End If

            If Not vlast_org.FyzickaOsoba?.TitulZa Is Nothing Then

               lXml.ElementHodnotaText("titulZa", vlast_org.FyzickaOsoba?.TitulZa?.TitulZa, True)

            Else

               lXml.ElementHodnotaText("titulZa", String.Empty, True)

            End If

         End If

         lXml.EndElement() 'Fo

         lXml.StartElementText("sidlo")

         ' Address fields come from the person's postal address. When it is missing, the fallback
         ' writes fixed empty fields, the literal country and empty tel and email.
         If Not vlast_org?.FyzickaOsoba.PostovaAdresa Is Nothing Then

            lXml.ElementHodnotaText("ulica", vlast_org.FyzickaOsoba.PostovaAdresa.Ulica, True)
            lXml.ElementHodnotaText("cislo", vlast_org.FyzickaOsoba.PostovaAdresa.Supisne, True)

            If Not String.IsNullOrEmpty(vlast_org.FyzickaOsoba.PostovaAdresa.PSC) Then

               ' Spaces are stripped from the postal code, so "811 01" is written as "81101". A
               ' null or empty code gives an empty element.
               lXml.ElementHodnotaText("psc", vlast_org.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), True)

            Else

               lXml.ElementHodnotaText("psc", String.Empty, True)

            End If

            lXml.ElementHodnotaText("obec", vlast_org.FyzickaOsoba.PostovaAdresa.Mesto, True)

            If Not vlast_org.FyzickaOsoba.PostovaAdresa.Stat Is Nothing Then

               lXml.ElementHodnotaText("stat", vlast_org.FyzickaOsoba.PostovaAdresa.Stat.Stat, True)

            Else

               ' With no country record, the literal country name is written, passing False as the
               ' third argument where data-driven values pass True.
               lXml.ElementHodnotaText("stat", "Slovensko", False)

            End If
            ' For a natural person, tel and email are taken from FyzickaOsoba's Telefon.Cislo and
            ' Mail.Cislo and are written inside sidlo.
            If Not vlast_org.FyzickaOsoba.Telefon Is Nothing Then

               lXml.ElementHodnotaText("tel", vlast_org.FyzickaOsoba.Telefon.Cislo, True)

            Else

               lXml.ElementHodnotaText("tel", String.Empty, True)

            End If

            If Not vlast_org.FyzickaOsoba.Mail Is Nothing Then

               lXml.ElementHodnotaText("email", vlast_org.FyzickaOsoba.Mail.Cislo, True)

            Else

               lXml.ElementHodnotaText("email", String.Empty, True)

            End If

         Else

            lXml.ElementHodnotaText("ulica", String.Empty, True)
            lXml.ElementHodnotaText("cislo", String.Empty, True)

            lXml.ElementHodnotaText("psc", String.Empty, True)
            lXml.ElementHodnotaText("stat", "Slovensko", False)

            lXml.ElementHodnotaText("tel", String.Empty, True)
            lXml.ElementHodnotaText("email", String.Empty, True)

         End If

         lXml.EndElement() 'Sidlo

         ' For a natural person, po is still written so the element is present, with both children
         ' empty.
         lXml.StartElementText("po")

         lXml.ElementHodnotaText("obchodneMeno", String.Empty, True)
         lXml.ElementHodnotaText("pravnaForma", String.Empty, True)

         lXml.EndElement() 'Po


      Else

         lXml.StartElementText("fo")

         lXml.ElementHodnotaText("priezvisko", String.Empty, True)
         lXml.ElementHodnotaText("meno", String.Empty, True)
         lXml.ElementHodnotaText("titul", String.Empty, True)
         lXml.ElementHodnotaText("titulZa", String.Empty, True)
         lXml.EndElement() 'FO

         lXml.StartElementText("po")
         lXml.ElementHodnotaText("obchodneMeno", vlast_org.Nazov, True)

         ' The legal form code comes from the settings path read above, not from vlast_org
         ' directly. A missing form gives an empty pravnaForma.
         If Not IsNothing(NastPravForm) Then

            lXml.ElementHodnotaText("pravnaForma", NastPravForm.PravnaFormaKod, True)

         Else

            lXml.ElementHodnotaText("pravnaForma", String.Empty, True)

         End If

         lXml.EndElement() 'Po

         lXml.StartElementText("sidlo")

         If Not vlast_org.PostovaAdresa Is Nothing Then

            lXml.ElementHodnotaText("ulica", vlast_org.PostovaAdresa?.Ulica, True)
            lXml.ElementHodnotaText("cislo", vlast_org.PostovaAdresa?.Supisne, True)
            ' Spaces are removed from the organisation's postal code, the same way as for the
            ' natural person.
            lXml.ElementHodnotaText("psc", vlast_org.PostovaAdresa?.PSC.Replace(" ", String.Empty), True)
            lXml.ElementHodnotaText("obec", vlast_org.PostovaAdresa?.Mesto, True)

            If Not vlast_org.PostovaAdresa.Stat Is Nothing Then

               lXml.ElementHodnotaText("stat", vlast_org.PostovaAdresa.Stat.Stat, True)

            Else

               lXml.ElementHodnotaText("stat", "Slovensko", False)

            End If

         Else

            lXml.ElementHodnotaText("ulica", String.Empty, True)
            lXml.ElementHodnotaText("cislo", String.Empty, True)
            lXml.ElementHodnotaText("psc", String.Empty, True)
            lXml.ElementHodnotaText("obec", String.Empty, True)
            lXml.ElementHodnotaText("stat", "Slovensko", False)

         End If

         ' The organisation's phone uses CisloNormal, while the natural-person branch uses Cislo.
         If Not vlast_org.Telefon Is Nothing Then
            lXml.ElementHodnotaText("tel", vlast_org.Telefon.CisloNormal, True)
         Else
            lXml.ElementHodnotaText("tel", String.Empty, True)
         End If

         If Not vlast_org.Mail Is Nothing Then
            lXml.ElementHodnotaText("email", vlast_org.Mail.Cislo, True)
         Else
            lXml.ElementHodnotaText("email", String.Empty, True)
         End If

         ' Closes sidlo for the legal-person branch.
         lXml.EndElement()
      End If

      'dátum zúčtovania miezd za december kalendárneho roka
      Dim datumZuctDecRok As Date = uow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse(String.Format("Max({0})", "DatumVykonaniaRZD")), _
                                                                       CriteriaOperator.Parse(String.Format("{0}=?", "Rok"), rok))

      'Ak nie je znamu odvedenie RZD, tak davame dnesny datum
      If datumZuctDecRok.Year < rok Then
         ' XPO's Max over no matching rows gives no value, which becomes the default Date of year
         ' 1. That, or any date from an earlier year, is below rok, so today's date is written
         ' instead.
         lXml.ElementHodnotaText("datumZuctovania", Today.ToString("dd.MM.yyyy"), True)
      Else
         lXml.ElementHodnotaText("datumZuctovania", datumZuctDecRok.ToString("dd.MM.yyyy"), True)
      End If

      ' With no current user, the whole vypracoval element is left out, not written empty.
      If Not PouzivatelPam Is Nothing Then

         lXml.StartElementText("vypracoval")
         lXml.ElementHodnotaText("kto", $"{PouzivatelPam.Meno} {PouzivatelPam.Priezvisko}", True)
         lXml.ElementHodnotaText("dna", Today.ToString("dd.MM.yyyy"), True)

         If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
            lXml.ElementHodnotaText("tel", PouzivatelPam.Telefon, True)
         Else
            lXml.ElementHodnotaText("tel", String.Empty, True)
         End If
         lXml.EndElement() 'Vypracoval

      End If

      ' sumy(23) declares 24 slots, indexes 0 to 23, filled by the form. Indexes 0 to 10 feed
      ' cast1 r00 to r10, 11 to 16 feed cast3 rA to rF, and 17 to 22 feed the page counts,
      ' employee counts and the 33a amount. Index 23 is not read here.
      Dim sumy(23) As Decimal
      Dim actTlacak = CType(in_Class, TlacakHlasenieRZD)

      actTlacak.NacitajDataZMesacnychPrehladov(CType(uow, UnitOfWorkEcoSun), sumy, rok)

      ' pocetStranC4 and pocetStranC5 come from the form's totals in sumy. They are not derived
      ' from the page counts computed for the cast4 and cast5 loops below.
      lXml.ElementHodnotaText("pocetStranC4", sumy(17).ToString, True)

      lXml.ElementHodnotaText("pocetStranC5", sumy(19).ToString, True)

      lXml.ElementHodnotaText("pocetZamC4", sumy(18).ToString, True)
      lXml.ElementHodnotaText("pocetZamC5", sumy(20).ToString, True)

      lXml.ElementHodnotaText("pocetZamBonus33a", sumy(22).ToString, True)
      ' The pattern forces at least one integer digit, exactly two decimals and no grouping. The
      ' Replace turns a decimal comma into a point, so 1234.5 under a comma culture becomes
      ' "1234,50" and then "1234.50".
      lXml.ElementHodnotaText("suma33a", sumy(21).ToString("#############0.00").Replace(",", "."), True)

      lXml.ElementHodnotaText("datumVyhlasenia", Today.ToString("dd.MM.yyyy"), True)

      ' The representative written in dedicZastupca is the tax office's ZodpovednaOsoba.
      actZastOsoba = dufu.ZodpovednaOsoba
      lXml.StartElementText("dedicZastupca")
      If Not actZastOsoba Is Nothing Then
         lXml.ElementHodnotaText("priezvisko", actZastOsoba.Priezvisko, True)
         lXml.ElementHodnotaText("meno", actZastOsoba.Meno, True)
         lXml.ElementHodnotaText("titul", actZastOsoba.Titul?.Titul, True)
         lXml.ElementHodnotaText("titulZa", actZastOsoba.TitulZa?.TitulZa, True)

         ' A present birth number is written trimmed. A null or empty one gives an empty element.
         If Not String.IsNullOrEmpty(actZastOsoba.RodneCislo) Then
            lXml.ElementHodnotaText("rodneCislo", actZastOsoba.RodneCislo.Trim, True)
         Else
            lXml.ElementHodnotaText("rodneCislo", String.Empty, True)
         End If

         If Not actZastOsoba.PostovaAdresa Is Nothing Then
            lXml.ElementHodnotaText("ulica", actZastOsoba.PostovaAdresa.Ulica, True)
            lXml.ElementHodnotaText("cislo", actZastOsoba.PostovaAdresa.Supisne, True)
            lXml.ElementHodnotaText("psc", actZastOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty), True)
            lXml.ElementHodnotaText("obec", actZastOsoba.PostovaAdresa.Mesto, True)

            If Not actZastOsoba.PostovaAdresa.Stat Is Nothing Then

               lXml.ElementHodnotaText("stat", actZastOsoba.PostovaAdresa.Stat.Stat, True)

            Else

               lXml.ElementHodnotaText("stat", "Slovensko", False)

            End If

         Else

            lXml.ElementHodnotaText("ulica", String.Empty, True)
            lXml.ElementHodnotaText("cislo", String.Empty, True)
            lXml.ElementHodnotaText("psc", String.Empty, True)
            lXml.ElementHodnotaText("obec", String.Empty, True)
            lXml.ElementHodnotaText("stat", "Slovensko", False)

         End If

         If Not actZastOsoba.Telefon Is Nothing Then
            ' Phone and email here pass False as the third argument, while their empty fallbacks
            ' pass True.
            lXml.ElementHodnotaText("tel", actZastOsoba.Telefon.CisloNormal, False)
         Else
            lXml.ElementHodnotaText("tel", String.Empty, True)
         End If

         If Not actZastOsoba.Mail Is Nothing Then
            lXml.ElementHodnotaText("email", actZastOsoba.Mail.Cislo, False)
         Else
            lXml.ElementHodnotaText("email", String.Empty, True)
         End If

      Else

         ' With no representative, every child is still written empty, including stat, which here
         ' does not get the literal country used in the address fallbacks above.
         lXml.ElementHodnotaText("priezvisko", String.Empty, True)
         lXml.ElementHodnotaText("meno", String.Empty, True)
         lXml.ElementHodnotaText("titul", String.Empty, True)
         lXml.ElementHodnotaText("titulZa", String.Empty, True)

         lXml.ElementHodnotaText("rodneCislo", String.Empty, True)

         lXml.ElementHodnotaText("ulica", String.Empty, True)
         lXml.ElementHodnotaText("cislo", String.Empty, True)
         lXml.ElementHodnotaText("psc", String.Empty, True)
         lXml.ElementHodnotaText("obec", String.Empty, True)
         lXml.ElementHodnotaText("stat", String.Empty, True)

         lXml.ElementHodnotaText("tel", String.Empty, True)
         lXml.ElementHodnotaText("email", String.Empty, True)

      End If

      lXml.EndElement() 'DedicZastupca

      ' Closes hlavicka. Everything after this belongs to telo.
      lXml.EndElement() '//end hlavicka

      lXml.StartElementText("telo")
      lXml.StartElementText("cast1")

      ' cast1 rows r00 to r10 map one-to-one onto sumy indexes 0 to 10, all in the two-decimal
      ' point format.
      lXml.ElementHodnotaText("r00", sumy(0).ToString("#############0.00").Replace(",", "."), True)
      lXml.ElementHodnotaText("r01", sumy(1).ToString("#############0.00").Replace(",", "."), True)
      lXml.ElementHodnotaText("r02", sumy(2).ToString("#############0.00").Replace(",", "."), True)
      lXml.ElementHodnotaText("r03", sumy(3).ToString("#############0.00").Replace(",", "."), True)
      lXml.ElementHodnotaText("r04", sumy(4).ToString("#############0.00").Replace(",", "."), True)
      lXml.ElementHodnotaText("r05", sumy(5).ToString("#############0.00").Replace(",", "."), True)
      lXml.ElementHodnotaText("r06", sumy(6).ToString("#############0.00").Replace(",", "."), True)
      lXml.ElementHodnotaText("r07", sumy(7).ToString("#############0.00").Replace(",", "."), True)
      lXml.ElementHodnotaText("r08", sumy(8).ToString("#############0.00").Replace(",", "."), True)
      lXml.ElementHodnotaText("r09", sumy(9).ToString("#############0.00").Replace(",", "."), True)
      lXml.ElementHodnotaText("r10", sumy(10).ToString("#############0.00").Replace(",", "."), True)

      lXml.EndElement() 'Cast1

      lXml.StartElementText("cast2")
      Dim bic As Decimal
      Dim bos As Decimal

      ' r11 and r12 are filled from the form's two calc edits only when the report type edit value
      ' is 3. For any other value both elements are written empty.
      If CType(CType(in_Class, TlacakHlasenieRZD).BEnumGridLookUpEditDruhVykazu.EditValue, Integer) = 3 Then

         bic = CType(CType(in_Class, TlacakHlasenieRZD).BCalcEditHlasenieRiadok11.EditValue, Decimal)
         bos = CType(CType(in_Class, TlacakHlasenieRZD).BCalcEditHlasenieRiadok12.EditValue, Decimal)

         lXml.ElementHodnotaText("r11", bic.ToString("#############0.00").Replace(",", "."), True)
         lXml.ElementHodnotaText("r12", bos.ToString("#############0.00").Replace(",", "."), True)

      Else

         lXml.ElementHodnotaText("r11", String.Empty, True)
         lXml.ElementHodnotaText("r12", String.Empty, True)

      End If
      lXml.EndElement() 'Cast2


      lXml.StartElementText("cast3")

      ' cast3 rows rA to rF take sumy indexes 11 to 16 in order.
      lXml.ElementHodnotaText("rA", sumy(11).ToString("#############0.00").Replace(",", "."), True)
      lXml.ElementHodnotaText("rB", sumy(12).ToString("#############0.00").Replace(",", "."), True)
      lXml.ElementHodnotaText("rC", sumy(13).ToString("#############0.00").Replace(",", "."), True)
      lXml.ElementHodnotaText("rD", sumy(14).ToString("#############0.00").Replace(",", "."), True)

      lXml.ElementHodnotaText("rE", sumy(15).ToString("#############0.00").Replace(",", "."), True)
      lXml.ElementHodnotaText("rF", sumy(16).ToString("#############0.00").Replace(",", "."), True)

      lXml.EndElement() 'Cast3

      ' Employees in cast4 are listed by surname, ascending.
      Dim E2 As New DevExpress.Xpo.SortProperty("RocneZD.Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)

      ' cast4 takes the year's income records of the own organisation whose annual settlement has
      ' VykonatRZD False, while cast5 below takes the settlements with VykonatRZD True.
      Dim colC4 = New XPCollectionSun(Of tPamRocneZDPrijmy)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("RocneZD.VykonatRZD = ? And VlastnaOrganizacia = ? And Rok = ?", False, True, rok), E2)

      Dim poleTlaceCislo As Integer = 0
      Dim actPageCislo As Integer = 0
      Dim pocetStran As Integer

      ' Two records share one cast4 page. An even position opens the page with its strana counter
      ' and fills column "1", and an odd position fills column "2" and closes the page. With 5
      ' records, pocetStran = Ceiling(5 / 2) = 3, and pages open at positions 0, 2 and 4.
      If colC4.Count > 0 Then

         pocetStran = Math.Ceiling(colC4.Count / 2)

         For Each polePrijmov As tPamRocneZDPrijmy In colC4

            If poleTlaceCislo Mod 2 = 0 Then

               lXml.StartElementText("cast4")

               lXml.StartElementText("strana")

               lXml.ElementHodnotaText("aktualna", (actPageCislo + 1).ToString, True)
               ' Each page carries its 1-based number and the total page count.
               lXml.ElementHodnotaText("celkovo", pocetStran, True)

               lXml.EndElement() 'Strana

               NaplnStlpecRZDCast4Text2018(polePrijmov, "1", actPageCislo)

            Else

               NaplnStlpecRZDCast4Text2018(polePrijmov, "2", actPageCislo)
               lXml.EndElement() 'cast4
               actPageCislo += 1

            End If

            poleTlaceCislo += 1
         Next

         'Ak tlacim len JEDNU polovicu
         If colC4.Count Mod 2 <> 0 Then

            NaplnStlpecRZDCast4Text2018Prazdny("2", actPageCislo)

            lXml.EndElement() 'cast4

         End If

      Else

         ' pocetStran is only assigned in the other branch, so here it is 0 and becomes 1. An
         ' empty result therefore still gives one page, numbered 1 of 1, with both columns empty.
         If pocetStran = 0 Then
            pocetStran = 1 'Ak prazdna zostava, tak tlacime len jednu prazdnu
         End If

         lXml.StartElementText("cast4")

         lXml.StartElementText("strana")

         lXml.ElementHodnotaText("aktualna", (actPageCislo + 1).ToString, True)
         lXml.ElementHodnotaText("celkovo", pocetStran, True)

         lXml.EndElement() 'Strana

         NaplnStlpecRZDCast4Text2018Prazdny("1", actPageCislo)
         NaplnStlpecRZDCast4Text2018Prazdny("2", actPageCislo)

         lXml.EndElement() 'cast4

      End If

      ' cast5 repeats the cast4 pairing with its own counters and c5-prefixed page elements, over
      ' the settlements sorted by employee surname.
      Dim E4 As New DevExpress.Xpo.SortProperty("Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)

      Dim colC5 = New XPCollectionSun(Of tPamRocneZD)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("VykonatRZD = ? And Rok = ?", True, rok), E4)

      Dim poleTlaceCislo2 As Integer = 0
      Dim actPageCislo2 As Integer = 0
      Dim pocetStran2 As Integer

      If colC5.Count > 0 Then

         ' Same page math as cast4: for example, 4 settlements give 2 pages, and both close inside
         ' the loop.
         pocetStran2 = Math.Ceiling(colC5.Count / 2)

         For Each polePrijmov As tPamRocneZD In colC5

            If poleTlaceCislo2 Mod 2 = 0 Then

               lXml.StartElementText("cast5")

               lXml.StartElementText("c5Strana")

               lXml.ElementHodnotaText("c5aktualna", (actPageCislo2 + 1).ToString, True)

               lXml.ElementHodnotaText("c5celkovo", pocetStran2, True)

               lXml.EndElement() 'Strana

               NaplnStlpecRZDCast5Text2018(polePrijmov, "1", actPageCislo2)

            Else

               NaplnStlpecRZDCast5Text2018(polePrijmov, "2", actPageCislo2)

               lXml.EndElement() 'cast5

               actPageCislo2 += 1

            End If

            poleTlaceCislo2 += 1
         Next

         'Ak tlacim len JEDNU polovicu
         If colC5.Count Mod 2 <> 0 Then

            NaplnStlpecRZDCast5Text2018Prazdny("2", actPageCislo2)

            lXml.EndElement() 'cast5

         End If

      Else

         ' As with cast4, an empty query yields one blank cast5 page, numbered 1 of 1.
         If pocetStran2 = 0 Then
            pocetStran2 = 1 'Ak prazdna zostava, tak tlacime len jednu prazdnu
         End If

         lXml.StartElementText("cast5")

         lXml.StartElementText("c5Strana")

         lXml.ElementHodnotaText("c5aktualna", (actPageCislo2 + 1).ToString, True)

         lXml.ElementHodnotaText("c5celkovo", pocetStran2, True)

         lXml.EndElement() 'Strana

         NaplnStlpecRZDCast5Text2018Prazdny("1", actPageCislo2)
         NaplnStlpecRZDCast5Text2018Prazdny("2", actPageCislo2)

         lXml.EndElement() 'cast5

      End If

      ' Closes telo, which was opened after the header.
      lXml.EndElement() 'telo

      ' Closes one element more than this method opens, so the enclosing element must already be
      ' open on lXml when the method is called.
      lXml.EndElement() 'DPFO

      ' Finishes the XML output. It must come after all elements are closed.
      lXml.UzatvorXMLText(True) 'End DP

   End Sub

#End Region


End Class
End Namespace
