' Builds the annual employer report as an rh2023.dokument object and serializes it to the XML file
' named by lCielovyXMLsubor. The data comes from three sources: the own organization and its tax
' office read through uow, and a TlacakHlasenieRZD dialog passed in as in_Class, which supplies
' the year, a precomputed array of totals and the user's entries. The third source is XPO queries
' over the year's annual settlement records. The header is filled first, then parts 1 to 3 from
' the totals, and then parts 4 and 5 as two-employee pages built by DajHodnotyStlpcaCast4 and
' DajHodnotyStlpcaCast5. The refund request and the children list follow, and the file is written
' only after the whole object tree is complete.
Imports System
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
	Partial Public Class ExportToXMLPam

        ''' <summary>
        ''' Fills every part of the report in one pass and writes the file only at the end. in_Class
        ''' must be a TlacakHlasenieRZD despite its Nothing default, because the year, the totals
        ''' and all form inputs are read from it by cast. charakterDavky selects which report kind
        ''' flag is set in the header.
        ''' </summary>
        Public Sub VytvorHlaseniePreDU2024(ByVal charakterDavky As Integer, Optional ByVal in_Class As Object = Nothing)
            Dim ser As XmlSerializer = New XmlSerializer(GetType(rh2023.dokument))
            ' Setting appendixRemovedSpecified to True follows the XmlSerializer Specified
            ' pattern, so the appendixRemoved member is written to the XML instead of being
            ' skipped.
            Dim dokumentNaXML As New rh2023.dokument With {.appendixRemovedSpecified = True}

            Dim mojUrad As tDanovyUrad
            Dim mojaOrganizacia As tOrganizacia
            Dim zodpovednaOsoba As tOsoba
            Dim dic As String = String.Empty
            Dim dicFirmy As String = String.Empty

            ' The reporting year drives the header period, the settlement date lookup and the
            ' filters of both XPO queries for parts 4 and 5.
            Dim rok As Integer = CType(in_Class, TlacakHlasenieRZD).RokHlasenia

            ' Without an own organization and its tax office there is no header to fill, so the
            ' method returns before any file is created.
            mojaOrganizacia = CType(Me.uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            If mojaOrganizacia Is Nothing Then Exit Sub
            mojUrad = mojaOrganizacia.DanovyUrad
            If mojUrad Is Nothing Then Exit Sub

            '-----------------------------
            'Nastavenie globalnych parametrov pre hlavicku
            mojaOrganizacia = CType(Me.uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            If mojaOrganizacia Is Nothing Then Exit Sub
            mojUrad = mojaOrganizacia.DanovyUrad
            If mojUrad Is Nothing Then Exit Sub

            'hlavicka 
            dokumentNaXML.hlavicka = New rh2023.hlavickaType With {.dic = String.Empty, .datumVyhlasenia = String.Empty, .datumZuctovania = String.Empty, .email = String.Empty, .pocetStranC4 = String.Empty, .pocetStranC5 = String.Empty, .pocetZamBonus33a = String.Empty, .pocetZamC4 = String.Empty, .pocetZamC5 = String.Empty, .suma33a = String.Empty, .sumaRekreacia = String.Empty, .tel = String.Empty, .pocetZamRekreacia = String.Empty}
            ' The DIC overwrites one of the header strings that the initializer above set to
            ' String.Empty; fields nothing below supplies keep that empty value rather than
            ' Nothing.
            dokumentNaXML.hlavicka.dic = mojaOrganizacia.DIC
            ' All three kind flags start at 0 and exactly one is set to 1: charakterDavky 1 sets
            ' rh, 2 sets oh, and any other value, including 0, sets dh.
            dokumentNaXML.hlavicka.druhHlasenia = New rh2023.druhHlaseniaType() With {.dh = 0, .oh = 0, .rh = 0}
            If charakterDavky = 1 Then
                dokumentNaXML.hlavicka.druhHlasenia.rh = 1
            ElseIf charakterDavky = 2 Then
                dokumentNaXML.hlavicka.druhHlasenia.oh = 1
            Else
                dokumentNaXML.hlavicka.druhHlasenia.dh = 1
            End If

            dokumentNaXML.hlavicka.zdanovacieObdobie = New rh2023.zdanovacieObdobieType() With {.datumDDP = String.Empty, .rok = String.Empty}
            dokumentNaXML.hlavicka.zdanovacieObdobie.rok = rok.ToString
            ' CDate of an empty editor value gives the default date, which equals Nothing, so
            ' datumDDP stays empty unless a date was chosen; a chosen date is written as
            ' dd.MM.yyyy.
            If CDate(CType(in_Class, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue) <> Nothing Then
                dokumentNaXML.hlavicka.zdanovacieObdobie.datumDDP = CDate(CType(in_Class, TlacakHlasenieRZD).BDateEditOpravnyDatum.EditValue).Date.ToString("dd.MM.yyyy")
            End If

            ' The legal form is read through null-conditional access, so a missing settings
            ' object, organization or form leaves it Nothing and pravnaForma stays empty.
            Dim lPravForma As tPravnaForma = CType(Me.uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma

            ' Both the natural person block and the company block are created with empty strings,
            ' and only the one matching PravnySubjekt is filled below, so the other is still
            ' serialized with empty values.
            dokumentNaXML.hlavicka.fo = New rh2023.foType() With {.meno = String.Empty, .priezvisko = String.Empty, .titul = String.Empty, .titulZa = String.Empty}
            dokumentNaXML.hlavicka.po = New rh2023.poType() With {.obchodneMeno = String.Empty, .pravnaForma = String.Empty}
            dokumentNaXML.hlavicka.sidlo = New rh2023.sidloType() With {.cislo = String.Empty, .obec = String.Empty, .psc = String.Empty, .stat = String.Empty, .ulica = String.Empty}
            ' A natural person gets surname, name and both titles from FyzickaOsoba; any other
            ' subject, including one whose PravnySubjekt has no value, is treated as a company
            ' with its name and legal form code.
            If DataSpolFun.MaHodnotu(mojaOrganizacia.PravnySubjekt) AndAlso mojaOrganizacia.PravnySubjekt = EnumPravnySubjekt.FO Then  'druh osoby FO 
                dokumentNaXML.hlavicka.fo.priezvisko = mojaOrganizacia.FyzickaOsoba?.Priezvisko
                dokumentNaXML.hlavicka.fo.meno = mojaOrganizacia.FyzickaOsoba?.Meno
                If mojaOrganizacia.FyzickaOsoba IsNot Nothing Then

                    If mojaOrganizacia.FyzickaOsoba?.Titul IsNot Nothing Then dokumentNaXML.hlavicka.fo.titul = mojaOrganizacia.FyzickaOsoba?.Titul?.Titul
                    If mojaOrganizacia.FyzickaOsoba?.TitulZa IsNot Nothing Then dokumentNaXML.hlavicka.fo.titulZa = mojaOrganizacia.FyzickaOsoba?.TitulZa?.TitulZa

                End If
            Else
                dokumentNaXML.hlavicka.po.obchodneMeno = mojaOrganizacia.Nazov
                If Not IsNothing(lPravForma) Then dokumentNaXML.hlavicka.po.pravnaForma = lPravForma.PravnaFormaKod
            End If

            ' The seat address follows the same split, taking the natural person's postal address
            ' or the organization's own. Postal codes lose their spaces, so 123 45 becomes 12345,
            ' and the state is written only when a Stat record is linked.
            If DataSpolFun.MaHodnotu(mojaOrganizacia.PravnySubjekt) AndAlso mojaOrganizacia.PravnySubjekt = EnumPravnySubjekt.FO Then  'druh osoby FO 
                'adresa
                If mojaOrganizacia?.FyzickaOsoba?.PostovaAdresa IsNot Nothing Then
                    If Not String.IsNullOrEmpty(mojaOrganizacia.FyzickaOsoba.PostovaAdresa.Ulica) Then dokumentNaXML.hlavicka.sidlo.ulica = mojaOrganizacia.FyzickaOsoba.PostovaAdresa.Ulica
                    dokumentNaXML.hlavicka.sidlo.cislo = mojaOrganizacia.FyzickaOsoba.PostovaAdresa.SupisnePlusOrientacne
                    If Not String.IsNullOrEmpty(mojaOrganizacia.FyzickaOsoba.PostovaAdresa.PSC) Then dokumentNaXML.hlavicka.sidlo.psc = mojaOrganizacia.FyzickaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty)
                    dokumentNaXML.hlavicka.sidlo.obec = mojaOrganizacia.FyzickaOsoba.PostovaAdresa.Mesto
                    If mojaOrganizacia.FyzickaOsoba.PostovaAdresa.Stat IsNot Nothing Then dokumentNaXML.hlavicka.sidlo.stat = mojaOrganizacia.FyzickaOsoba.PostovaAdresa.Stat.Stat
                End If
            Else
                If mojaOrganizacia.PostovaAdresa IsNot Nothing Then
                    If Not String.IsNullOrEmpty(mojaOrganizacia.PostovaAdresa?.Ulica) Then dokumentNaXML.hlavicka.sidlo.ulica = mojaOrganizacia.PostovaAdresa?.Ulica
                    dokumentNaXML.hlavicka.sidlo.cislo = mojaOrganizacia.PostovaAdresa?.SupisnePlusOrientacne
                    dokumentNaXML.hlavicka.sidlo.psc = mojaOrganizacia.PostovaAdresa?.PSC.Replace(" ", String.Empty)
                    dokumentNaXML.hlavicka.sidlo.obec = mojaOrganizacia.PostovaAdresa?.Mesto
                    If mojaOrganizacia.PostovaAdresa.Stat IsNot Nothing Then dokumentNaXML.hlavicka.sidlo.stat = mojaOrganizacia.PostovaAdresa.Stat.Stat
                End If
            End If

            'dedic zamestnavatela
            dokumentNaXML.hlavicka.dedicZastupca = New rh2023.dedicZastupcaType() With {.ulica = String.Empty, .stat = String.Empty, .psc = String.Empty, .obec = String.Empty, .cislo = String.Empty, .meno = String.Empty, .dic = String.Empty, .datumNarodenia = String.Empty, .priezvisko = String.Empty, .rodneCislo = String.Empty, .titul = String.Empty, .titulZa = String.Empty}
            dokumentNaXML.hlavicka.dedicZastupca.obchodneMeno = New rh2023.poType() With {.obchodneMeno = String.Empty, .pravnaForma = String.Empty}

            ' The dedicZastupca block is filled from the tax office's ZodpovednaOsoba; without one
            ' it keeps the empty strings set just above.
            zodpovednaOsoba = mojUrad.ZodpovednaOsoba
            If zodpovednaOsoba IsNot Nothing Then

                dokumentNaXML.hlavicka.dedicZastupca.priezvisko = zodpovednaOsoba.Priezvisko
                dokumentNaXML.hlavicka.dedicZastupca.meno = zodpovednaOsoba.Meno

                If zodpovednaOsoba.Titul IsNot Nothing Then dokumentNaXML.hlavicka.dedicZastupca.titul = zodpovednaOsoba.Titul.Titul

                If zodpovednaOsoba.TitulZa IsNot Nothing Then dokumentNaXML.hlavicka.dedicZastupca.titulZa = zodpovednaOsoba.TitulZa.TitulZa

                ' The personal number is trimmed of surrounding blanks, and the birth date is
                ' written as dd.MM.yyyy only when it is not the default date.
                If Not String.IsNullOrEmpty(zodpovednaOsoba.RodneCislo) Then dokumentNaXML.hlavicka.dedicZastupca.rodneCislo = zodpovednaOsoba.RodneCislo.Trim
                If zodpovednaOsoba.DatumNarodenia <> Nothing Then dokumentNaXML.hlavicka.dedicZastupca.datumNarodenia = zodpovednaOsoba.DatumNarodenia.Date.ToString("dd.MM.yyyy")

                If zodpovednaOsoba.PostovaAdresa IsNot Nothing Then
                    dokumentNaXML.hlavicka.dedicZastupca.ulica = zodpovednaOsoba.PostovaAdresa.Ulica
                    dokumentNaXML.hlavicka.dedicZastupca.cislo = zodpovednaOsoba.PostovaAdresa.SupisnePlusOrientacne
                    If Not String.IsNullOrEmpty(zodpovednaOsoba.PostovaAdresa.PSC) Then dokumentNaXML.hlavicka.dedicZastupca.psc = zodpovednaOsoba.PostovaAdresa.PSC.Replace(" ", String.Empty)
                    dokumentNaXML.hlavicka.dedicZastupca.obec = zodpovednaOsoba.PostovaAdresa.Mesto
                    If zodpovednaOsoba.PostovaAdresa.Stat IsNot Nothing Then dokumentNaXML.hlavicka.dedicZastupca.stat = zodpovednaOsoba.PostovaAdresa.Stat.Stat
                End If

            End If

            ' Telefon takes precedence over Mobil, so the mobile number appears only when no
            ' landline record is linked; both use the CisloNormal form.
            If mojaOrganizacia.Telefon IsNot Nothing Then
                dokumentNaXML.hlavicka.tel = mojaOrganizacia.Telefon.CisloNormal
            ElseIf mojaOrganizacia.Mobil IsNot Nothing Then
                dokumentNaXML.hlavicka.tel = mojaOrganizacia.Mobil.CisloNormal
            End If
            If mojaOrganizacia.Mail IsNot Nothing Then
                dokumentNaXML.hlavicka.email = mojaOrganizacia.Mail.Cislo
            End If


            ' The array is replaced by the dialog's own, so its size there is what counts; it must
            ' reach index 28, which is read for r01a. Indexes 20 to 27 feed the header, 0 to 11
            ' and 28 feed part 1, and 14 to 19 feed part 3.
            Dim lTabulka(27) As Decimal
            lTabulka = CType(in_Class, TlacakHlasenieRZD).lTabulka


            ' Index 23 is also written as pocetZamC5 below; when it is 0 no settlement date is
            ' reported. Otherwise the latest DatumVykonaniaRZD among the year's tPamRocneZD
            ' records is taken.
            If lTabulka(23) = 0 Then
                dokumentNaXML.hlavicka.datumZuctovania = String.Empty
            Else
                Dim MaxDatum As Date = CDate(Me.uow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse($"Max({NameOf(tPamRocneZD.DatumVykonaniaRZD)})"), CriteriaOperator.Parse($"{NameOf(tPamRocneZD.Rok)}=?", rok)))

                ' If the aggregate comes back as Nothing, CDate yields the default date, whose
                ' year 1 differs from rok, so the date stays empty; any date found is written as
                ' dd.MM.yyyy.
                If MaxDatum.Year <> rok AndAlso MaxDatum = Nothing Then
                    dokumentNaXML.hlavicka.datumZuctovania = String.Empty
                Else
                    dokumentNaXML.hlavicka.datumZuctovania = MaxDatum.ToString("dd.MM.yyyy")
                End If
            End If

            ' The special records block is always written with uvadzam 0 and empty text;
            ' vypracoval carries today's date and, when PouzivatelPam is set, the user's name as
            ' Meno Priezvisko and a non-empty phone.
            dokumentNaXML.hlavicka.osobitneZaznamy = New rh2023.osobitneZaznamyType() With {.uvadzam = 0, .zaznam = String.Empty}
            dokumentNaXML.hlavicka.vypracoval = New rh2023.vypracovalType() With {.tel = String.Empty, .dna = String.Empty, .kto = String.Empty}
            dokumentNaXML.hlavicka.vypracoval.dna = Today.ToString("dd.MM.yyyy")
            If PouzivatelPam IsNot Nothing Then dokumentNaXML.hlavicka.vypracoval.kto = String.Format("{0} {1}", PouzivatelPam.Meno, PouzivatelPam.Priezvisko)

            If Not String.IsNullOrEmpty(PouzivatelPam?.Telefon) Then dokumentNaXML.hlavicka.vypracoval.tel = PouzivatelPam.Telefon

            '---------------------


            dokumentNaXML.hlavicka.pocetStranC4 = lTabulka(20).ToString
            ' Page and employee counts for parts 4 and 5 come from indexes 20 to 23 of the
            ' dialog's table and are not recounted from the pages built below.
            dokumentNaXML.hlavicka.pocetStranC5 = lTabulka(22).ToString
            dokumentNaXML.hlavicka.pocetZamC4 = lTabulka(21).ToString
            dokumentNaXML.hlavicka.pocetZamC5 = lTabulka(23).ToString
            dokumentNaXML.hlavicka.pocetZamBonus33a = lTabulka(24).ToString
            ' The amount format has no group separator, so the only comma ToString can emit is a
            ' culture decimal comma, which Replace turns into a dot: under a comma-decimal culture
            ' 1234.5 becomes 1234,50 and then 1234.50. Counts use plain ToString.
            dokumentNaXML.hlavicka.suma33a = lTabulka(25).ToString("#############0.00").Replace(",", ".")
            dokumentNaXML.hlavicka.pocetZamRekreacia = lTabulka(26).ToString
            dokumentNaXML.hlavicka.sumaRekreacia = lTabulka(27).ToString("#############0.00").Replace(",", ".")
            ' The declaration date is always the day the file is generated.
            dokumentNaXML.hlavicka.datumVyhlasenia = Today.ToString("dd.MM.yyyy")
            '---------------------

            dokumentNaXML.telo = New rh2023.teloType

            ' Part 1 lines come from table indexes 0 to 11 in order, except r01a, which reads
            ' index 28; each uses the same two-decimal, dot-separated format as the header sums.
            dokumentNaXML.telo.cast1 = New rh2023.cast1Type() With {.r00 = lTabulka(0).ToString("#############0.00").Replace(",", "."), 'Uhrnom hrubé zdaniteľné príjmy zo zdroja na území SR
                                                                    .r01 = lTabulka(1).ToString("#############0.00").Replace(",", "."), 'prac.vzt.
                                                                    .r01a = lTabulka(28).ToString("#############0.00").Replace(",", "."), 'Hrubý príjem uvedený v ods. 5 písm.i) zákona č.595/2003 Z.z.
                                                                    .r02 = lTabulka(2).ToString("#############0.00").Replace(",", "."), 'jednočin.
                                                                    .r03 = lTabulka(3).ToString("#############0.00").Replace(",", "."), 'z ost.rpn
                                                                    .r04 = lTabulka(4).ToString("#############0.00").Replace(",", "."), 'z uchov.bud.
                                                                    .r05 = lTabulka(5).ToString("#############0.00").Replace(",", "."), 'nezdanený príjem
                                                                    .r06 = lTabulka(6).ToString("#############0.00").Replace(",", "."), 'vrátane nezdaneného príjmu
                                                                    .r07 = lTabulka(7).ToString("#############0.00").Replace(",", "."), 'super hrubá
                                                                    .r08 = lTabulka(8).ToString("#############0.00").Replace(",", "."), 'super hrubá vrátanej NCP
                                                                    .r09 = lTabulka(9).ToString("#############0.00").Replace(",", "."), 'super hrubá vrátanej NCP (nezdanene príjmy bez NCP)
                                                                    .r10 = lTabulka(10).ToString("#############0.00").Replace(",", "."), 'daň
                                                                    .r11 = lTabulka(11).ToString("#############0.00").Replace(",", ".") 'daň nezdanené príjmy vrátane NCP
                                                                        }
            ' Lines r12 and r13 come from two calculator editors rather than the table and stay
            ' empty when the value is 0; CDec of an empty editor value is 0, so an untouched
            ' editor also leaves them empty.
            dokumentNaXML.telo.cast2 = New rh2023.cast2Type() With {.r12 = String.Empty,
                                                                    .r13 = String.Empty}
            Dim NCPv As Decimal = CDec(CType(in_Class, TlacakHlasenieRZD).BCalcEditHlasenieDRiadok12.EditValue)
            If NCPv <> 0 Then dokumentNaXML.telo.cast2.r12 = NCPv.ToString("#############0.00").Replace(",", ".")
            Dim NCPd As Decimal = CDec(CType(in_Class, TlacakHlasenieRZD).BCalcEditHlasenieDRiadok13.EditValue)
            If NCPd <> 0 Then dokumentNaXML.telo.cast2.r13 = NCPd.ToString("#############0.00").Replace(",", ".")

            ' Part 3 lines rA to rF map to table indexes 14 to 19 in the same number format.
            dokumentNaXML.telo.cast3 = New rh2023.cast3Type() With {.rA = lTabulka(14).ToString("#############0.00").Replace(",", "."),
                                                                    .rB = lTabulka(15).ToString("#############0.00").Replace(",", "."),
                                                                    .rC = lTabulka(16).ToString("#############0.00").Replace(",", "."),
                                                                    .rD = lTabulka(17).ToString("#############0.00").Replace(",", "."),
                                                                    .rE = lTabulka(18).ToString("#############0.00").Replace(",", "."),
                                                                    .rF = lTabulka(19).ToString("#############0.00").Replace(",", ".")}

            'Vytvorim prazdne rh2023.cast4Type data a pridam strany s prazdnymi udajmi 
            Dim sSort As New SortProperty("RocneZD.Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)
            ' Part 4 lists the year's income records flagged MojaOrganizacia whose linked
            ' settlement has VykonatRZD False, sorted by the employee's surname reached through
            ' the RocneZD link.
            Dim PoR_Prijmy_c4 As New XPCollectionSun(Of tPamRocneZDPrijmy)(Me.uow, CriteriaOperator.Parse($"{NameOf(tPamRocneZDPrijmy.RocneZD)}.{NameOf(tPamRocneZD.VykonatRZD)}=? And {NameOf(tPamRocneZDPrijmy.MojaOrganizacia)} =? And {NameOf(tPamRocneZDPrijmy.Rok)} =?", False, True, rok), sSort)

            If PoR_Prijmy_c4.Count > 0 Then
                Dim PocZamListok As Integer = CType(PoR_Prijmy_c4.Count, Integer)
                ' Each page holds two employees, so the page count is the record count halved and
                ' rounded up; the / operator gives a Double, so 5 records give 2.5, which Ceiling
                ' makes 3.
                Dim PocStrzPoz As Integer = CInt(Math.Ceiling(PoR_Prijmy_c4.Count / 2))
                Dim castI As Integer = 0


                ' castI walks the records across pages. stlpec1 takes the next record, and when
                ' that was the last one (castI equals PocZamListok) the half-filled page is added
                ' and the loop ends. With 5 records, pages 1 and 2 take indexes 0-1 and 2-3, and
                ' page 3 holds index 4 alone; with 4 records the loop ends after page 2 with both
                ' columns filled.
                For i As Integer = 1 To PocStrzPoz
                    Dim cast4 As New rh2023.cast4Type() With {.strana = New rh2023.stranaType() With {.aktualna = i.ToString, .celkovo = PocStrzPoz.ToString}}
                    cast4.stlpec1 = DajHodnotyStlpcaCast4(PoR_Prijmy_c4(castI))
                    castI += 1
                    If castI = PocZamListok Then
                        dokumentNaXML.telo.cast4.Add(cast4)
                        Exit For
                    End If
                    cast4.stlpec2 = DajHodnotyStlpcaCast4(PoR_Prijmy_c4(castI))
                    dokumentNaXML.telo.cast4.Add(cast4)
                    castI += 1
                Next
            Else
                ' With no records a single page 1 of 1 is still added, its first column built from
                ' Nothing, so this part always has at least one page.
                Dim cast4 As New rh2023.cast4Type() With {.strana = New rh2023.stranaType() With {.aktualna = "1", .celkovo = "1"}}
                cast4.stlpec1 = DajHodnotyStlpcaCast4(Nothing)
                dokumentNaXML.telo.cast4.Add(cast4)

            End If


            Dim sSort2 As New SortProperty("Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)
            ' Part 5 repeats the two-per-page layout over the year's tPamRocneZD records with
            ' VykonatRZD True, sorted by employee surname, using the c5 page and column members
            ' and DajHodnotyStlpcaCast5.
            Dim PoR_Prijmy As New XPCollectionSun(Of tPamRocneZD)(Me.uow, CriteriaOperator.Parse("VykonatRZD = ? And Rok = ?", True, rok), sSort2)

            If PoR_Prijmy.Count > 0 Then
                Dim PocZamListok As Integer = CType(PoR_Prijmy.Count, Integer)
                Dim PocStrzPoz As Integer = CInt(Math.Ceiling(PoR_Prijmy.Count / 2))
                Dim castI As Integer = 0


                For i As Integer = 1 To PocStrzPoz
                    Dim cast5 As New rh2023.cast5Type() With {.c5strana = New rh2023.c5stranaType() With {.c5aktualna = i.ToString, .c5celkovo = PocStrzPoz.ToString}}
                    cast5.c5stlpec1 = DajHodnotyStlpcaCast5(PoR_Prijmy(castI))
                    castI += 1
                    If castI = PocZamListok Then
                        dokumentNaXML.telo.cast5.Add(cast5)
                        Exit For
                    End If
                    cast5.c5stlpec2 = DajHodnotyStlpcaCast5(PoR_Prijmy(castI))
                    dokumentNaXML.telo.cast5.Add(cast5)
                    castI += 1
                Next
            Else
                ' As in part 4, an empty result still yields one page 1 of 1 with its first column
                ' built from Nothing.
                Dim cast5 As New rh2023.cast5Type() With {.c5strana = New rh2023.c5stranaType() With {.c5aktualna = "1", .c5celkovo = "1"}}
                cast5.c5stlpec1 = DajHodnotyStlpcaCast5(Nothing)
                dokumentNaXML.telo.cast5.Add(cast5)
            End If

            'vrateniePreplatku
            dokumentNaXML.telo.ziadostVrateniePreplatku = New rh2023.castVrateniePoplatku

            ' When a refund is requested, radio index 1 selects payment to an account, with ucet 1
            ' and an IBAN; any other index selects poukazka 1 with an empty IBAN. The request date
            ' is read only in this branch; otherwise every flag is 0 and the IBAN and date are
            ' empty.
            If CType(in_Class, TlacakHlasenieRZD).BCheckEditZiadamVratit.Checked Then
                dokumentNaXML.telo.ziadostVrateniePreplatku.ziadam = 1
                If CType(in_Class, TlacakHlasenieRZD).BRadioGroupAkoVratit.SelectedIndex = 1 Then
                    dokumentNaXML.telo.ziadostVrateniePreplatku.poukazka = 0
                    dokumentNaXML.telo.ziadostVrateniePreplatku.ucet = 1
                    ' An empty IBAN editor yields String.Empty; otherwise the editor text loses
                    ' all spaces, so AB12 3456 becomes AB123456.
                    dokumentNaXML.telo.ziadostVrateniePreplatku.iban = IIf(String.IsNullOrEmpty(Convert.ToString(CType(in_Class, TlacakHlasenieRZD).BTextEditIban.EditValue)), String.Empty, CType(in_Class, TlacakHlasenieRZD).BTextEditIban.EditValue).ToString.Replace(" ", "")
                Else
                    dokumentNaXML.telo.ziadostVrateniePreplatku.poukazka = 1
                    dokumentNaXML.telo.ziadostVrateniePreplatku.ucet = 0
                    dokumentNaXML.telo.ziadostVrateniePreplatku.iban = String.Empty
                End If

                dokumentNaXML.telo.ziadostVrateniePreplatku.datum = CDate(CType(in_Class, TlacakHlasenieRZD).BDateEditDatum.EditValue).Date.ToString("dd.MM.yyyy")
            Else
                dokumentNaXML.telo.ziadostVrateniePreplatku.ziadam = 0
                dokumentNaXML.telo.ziadostVrateniePreplatku.poukazka = 0
                dokumentNaXML.telo.ziadostVrateniePreplatku.ucet = 0
                dokumentNaXML.telo.ziadostVrateniePreplatku.iban = String.Empty
                dokumentNaXML.telo.ziadostVrateniePreplatku.datum = String.Empty
            End If

            ' Each child of each employee entry becomes one detiZoznam item carrying that
            ' employee's RodneCislo and IdentUdaj; entries whose Dieta list is Nothing or empty
            ' add nothing.
            If CType(in_Class, TlacakHlasenieRZD).DetiHlaseniaNaDu IsNot Nothing AndAlso CType(in_Class, TlacakHlasenieRZD).DetiHlaseniaNaDu.Count > 0 Then
                For Each poloz As PrilohaDetiNaHlaseni In CType(in_Class, TlacakHlasenieRZD).DetiHlaseniaNaDu
                    If poloz.Dieta Is Nothing Then Continue For
                    If poloz.Dieta.Count = 0 Then Continue For
                    For Each polozka_ As DietaPrilohy In poloz.Dieta
                        Dim lZapisDieta As New rh2023.dietaUdajeType() With {.zamRodneCislo = poloz.RodneCislo,
                                                                             .zamIc = poloz.IdentUdaj}

                        lZapisDieta.dietaRodneCislo = polozka_.RodneCislo
                        lZapisDieta.dietaMenoPriezv = polozka_.PriezviskoMeno
                        ' Mesiace is a month string: empty gives -1 and leaves every box 0, a
                        ' leading 1 sets only box00, and any other first character reads boxes 01
                        ' to 12 from characters 1 to 12.
                        Dim JedenMesiac As Integer
                        If String.IsNullOrEmpty(polozka_.Mesiace) Then
                            JedenMesiac = -1
                        ElseIf polozka_.Mesiace.Substring(0, 1) = "1" Then
                            JedenMesiac = 1
                        Else
                            JedenMesiac = 0
                        End If

                        ' If() evaluates only the chosen branch, so Substring runs only in the
                        ' month-by-month case, which needs at least 13 characters with characters
                        ' 1 to 12 convertible by CDec. For 0110000000000, box01 and box02 are 1
                        ' and the rest are 0.
                        lZapisDieta.dietaMesiace = New rh2023.r4Type() With
                        {
                            .box00 = IIf(JedenMesiac = 1, 1, 0),
                            .box01 = If(JedenMesiac = 0, CDec(polozka_.Mesiace.Substring(1, 1)), 0D),
                            .box02 = If(JedenMesiac = 0, CDec(polozka_.Mesiace.Substring(2, 1)), 0D),
                            .box03 = If(JedenMesiac = 0, CDec(polozka_.Mesiace.Substring(3, 1)), 0D),
                            .box04 = If(JedenMesiac = 0, CDec(polozka_.Mesiace.Substring(4, 1)), 0D),
                            .box05 = If(JedenMesiac = 0, CDec(polozka_.Mesiace.Substring(5, 1)), 0D),
                            .box06 = If(JedenMesiac = 0, CDec(polozka_.Mesiace.Substring(6, 1)), 0D),
                            .box07 = If(JedenMesiac = 0, CDec(polozka_.Mesiace.Substring(7, 1)), 0D),
                            .box08 = If(JedenMesiac = 0, CDec(polozka_.Mesiace.Substring(8, 1)), 0D),
                            .box09 = If(JedenMesiac = 0, CDec(polozka_.Mesiace.Substring(9, 1)), 0D),
                            .box10 = If(JedenMesiac = 0, CDec(polozka_.Mesiace.Substring(10, 1)), 0D),
                            .box11 = If(JedenMesiac = 0, CDec(polozka_.Mesiace.Substring(11, 1)), 0D),
                            .box12 = If(JedenMesiac = 0, CDec(polozka_.Mesiace.Substring(12, 1)), 0D)
                        }
                        dokumentNaXML.telo.detiZoznam.Add(lZapisDieta)
                    Next
                Next
            End If

            '------------------------------------

            Dim Writer As XmlWriterSettings = New XmlWriterSettings() With {
            .Indent = True,
            .Encoding = System.Text.Encoding.UTF8
            }
            ' FileMode.Create replaces any existing file at lCielovyXMLsubor. The XmlWriter is
            ' closed before the stream so its buffered, indented UTF-8 output reaches the file
            ' first.
            Dim fs As FileStream = New FileStream(lCielovyXMLsubor, FileMode.Create)
            Dim xmlZapis As XmlWriter = XmlWriter.Create(fs, Writer)
            ser.Serialize(xmlZapis, dokumentNaXML)
            xmlZapis.Close()
            fs.Close()
        End Sub

    End Class
End Namespace
