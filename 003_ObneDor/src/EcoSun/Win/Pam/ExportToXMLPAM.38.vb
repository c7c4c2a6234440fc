' Builds a statistical wage-survey XML report for a chosen period and writes it to
' in_CielovySubor. The own organization and the global payroll settings fill a respondent header.
' Each employment relationship active in the period is then turned into one employee record, using
' monthly payroll results and their items that are loaded once into in-memory lists before the
' loop. The finished object tree of iscp2026 types is serialized with XmlSerializer, and the user
' may then copy the file into a folder picked in a dialog. Missing settings only raise warnings
' and leave their fields unset, while a missing own organization ends the export before any file
' is written.
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.iscp2026
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
    Partial Public Class ExportToXMLPam

#Region "Trexima 2026"

        ''' <summary> Export Trexima : Vo format Trexima ISCP</summary>
        Public Shared Sub TreximaXml2026(in_Uow As UnitOfWorkEcoSun,
                                         in_ObdobieOd As Date,
                                         in_ObdobieDo As Date,
                                         in_CielovySubor As String,
                                         in_Tlacak As TlacakVyberOdDo)

            ' The cast requires AplikaciaData to be an AplikaciaDataEcosun; any other runtime type
            ' makes CType throw InvalidCastException. GlobalPam supplies ownership, sector, union,
            ' collective-agreement and market settings for the respondent.
            Dim nastavenia = CType(in_Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
            ' Only month numbers and years are kept. The payroll filters below compare months as
            ' plain numbers, so the period is expected to lie within one calendar year. For
            ' example, November to February would give mesiacOd 11 and mesiacDo 2, and no month
            ' satisfies both bounds.
            Dim mesiacOd = in_ObdobieOd.Month
            Dim mesiacDo = in_ObdobieDo.Month

            Dim rokOd = in_ObdobieOd.Year
            Dim rokDo = in_ObdobieDo.Year
            ' These working variables are declared once and reassigned for each employee inside
            ' the loop.
            Dim postihnutie As String = String.Empty
            Dim pracomer As Decimal = 0
            Dim pocet_pracz As String
            Dim pocet_pracpr As Integer

            Dim pocetMesiacov As Integer
            Dim bydlisko As String = String.Empty
            Dim odborVzdelania As String = String.Empty

            ' Without the own organization no respondent can be described, so the export returns
            ' silently with no file and no message.
            Dim vlastnaOrganizacia = CType(in_Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            If vlastnaOrganizacia Is Nothing Then
                Exit Sub
            End If
            ' The header gives the period as MMyyyy, so March 2026 becomes "032026". The software
            ' vendor and product names come from the assembly info of the running application.
            Dim xIscp = New iscp2026.iscp With {
                .subor = New iscp2026.t_subor With {
                    .zistovanie = t_suborZistovanie.ISCPMPSVRSR104,
                    .obdobie_od = in_ObdobieOd.ToString("MMyyyy"),
                    .obdobie_do = in_ObdobieDo.ToString("MMyyyy"),
                    .sw_firma = My.Application.Info.CompanyName,
                    .program = My.Application.Info.ProductName,
                    .verzia = AplikaciaData.Verzia.Projekt
                },
                .respondent = New iscp2026.t_respondent With {
                    .ico = vlastnaOrganizacia.ICO,
                    .nazov = vlastnaOrganizacia.Nazov
                }
            }

            ' obec is reused later to look up each employee's residence district.
            Dim obec As tObce
            If vlastnaOrganizacia.PostovaAdresa IsNot Nothing Then
                ' The street field joins street, descriptive number and orientation number as
                ' "Street 1234/5". Empty parts still leave the space and the slash in place.
                xIscp.respondent.ul_cis = vlastnaOrganizacia.PostovaAdresa.Ulica & " " & vlastnaOrganizacia.PostovaAdresa.Supisne & "/" & vlastnaOrganizacia.PostovaAdresa.Orientacne
                xIscp.respondent.obec = vlastnaOrganizacia.PostovaAdresa.Mesto
                Dim psc = vlastnaOrganizacia.PostovaAdresa.PSC
                If Not String.IsNullOrEmpty(psc) Then
                    ' Postal codes are stored without any spaces, so " 811 01 " becomes "81101".
                    xIscp.respondent.psc = psc.Trim.Replace(" ", String.Empty)
                End If
                ' The municipality is found by an exact name match against the city of the postal
                ' address. Its district code becomes uzemie, which is left empty when no
                ' municipality matches or it has no district.
                obec = in_Uow.FindObject(Of tObce)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tObce.NazovObce)), vlastnaOrganizacia.PostovaAdresa.Mesto))
                If obec IsNot Nothing Then
                    If Not String.IsNullOrEmpty(obec.OkresObce) Then
                        xIscp.respondent.uzemie = obec.OkresObce
                    Else
                        xIscp.respondent.uzemie = String.Empty
                    End If
                Else
                    xIscp.respondent.uzemie = String.Empty
                End If
            End If
            ' Without a legal form, p_forma stays unset rather than empty.
            If vlastnaOrganizacia.PravnaForma IsNot Nothing Then
                xIscp.respondent.p_forma = vlastnaOrganizacia.PravnaForma.PravnaFormaKod
            End If

            If nastavenia.DruhVlastnictva IsNot Nothing Then
                xIscp.respondent.vlastnic = CInt(nastavenia.DruhVlastnictva.DruhVlastnictvaKod)
            Else
                ' Vystraha only warns the user; the export continues and vlastnic stays unset.
                Info.Vystraha({"Nie sú nastavené globálne parametre PAM - Druh vlastníctva !"})
            End If
            If nastavenia.Odvetvie IsNot Nothing Then
                xIscp.respondent.odvetvie = nastavenia.Odvetvie.Kod
            Else
                Info.Vystraha({"Nie sú nastavené globálne parametre PAM - Odvetvie !"})
            End If

            ' The configured union is fetched again by Oid inside this unit of work. Whether the
            ' setting is missing or the row is not found, odb_zvaz becomes 0.
            If nastavenia.OdborZvaz IsNot Nothing Then
                Dim odborZvaz As tOdborovyZvaz = in_Uow.FindObject(Of tOdborovyZvaz)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tOdborovyZvaz.Oid)), nastavenia.OdborZvaz.Oid))
                If odborZvaz IsNot Nothing Then
                    xIscp.respondent.odb_zvaz = CInt(odborZvaz.OzKod)
                Else
                    xIscp.respondent.odb_zvaz = 0
                End If
            Else
                xIscp.respondent.odb_zvaz = 0
            End If

            ' DataSpolFun.MaHodnotu decides whether the collective-agreement setting counts as
            ' filled; if it does not, only a warning is shown.
            If DataSpolFun.MaHodnotu(nastavenia.KolektivnaZmluva) Then
                xIscp.respondent.kol_zml = nastavenia.KolektivnaZmluva
            Else
                Info.Vystraha({"Nie sú nastavené globálne parametre PAM - Kolektívna zmluva !"})
            End If

            ' Parameters bind in order, so this counts relationships that started no later than
            ' in_ObdobieOd and had not ended before in_ObdobieDo. That is the set active over the
            ' whole period. The count object is turned into a string with CStr.
            pocet_pracz = CStr(in_Uow.Evaluate(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Count()"),
                                               CriteriaOperator.Parse("Zaciatok<=? And (Koniec IS NULL OR Koniec >= ?)", in_ObdobieOd, in_ObdobieDo)))

            ' Each relationship contributes its contracted hours divided by full-time hours,
            ' giving a full-time equivalent. For example, 40/40 + 20/40 + 30/40 = 2.25, which CInt
            ' rounds to 2; CInt uses banker's rounding, so 2.5 would also give 2.
            pocet_pracpr = CInt(in_Uow.Evaluate(GetType(tPamPracovnyPomer), CriteriaOperator.Parse(String.Format("Sum({0}.{1}/{2}.{3})", "Parametre", "UvazokHodin", "Parametre", "UvazokHodinZP")),
                                                CriteriaOperator.Parse("Zaciatok<=? And (Koniec IS NULL OR Koniec >= ?)", in_ObdobieOd, in_ObdobieDo)))

            ' The header counts are filled only when the count came back as a non-empty string.
            ' The same rounded equivalent goes into both poc_praczp and poc_pracp.
            If Not String.IsNullOrEmpty(pocet_pracz) Then
                xIscp.respondent.poc_pracz = pocet_pracz
                xIscp.respondent.poc_praczp = pocet_pracpr.ToString
                xIscp.respondent.poc_pracp = pocet_pracpr.ToString
            End If

            ' The products-market setting follows the same pattern as the collective agreement: a
            ' filled value is copied, otherwise the user gets a warning.
            If DataSpolFun.MaHodnotu(nastavenia.TrhVyrobkov) Then
                xIscp.respondent.trh_vyr = nastavenia.TrhVyrobkov
            Else
                Info.Vystraha({"Nie sú nastavené globálne parametre PAM - Trh výrobkov !"})
            End If

            ' These XPO queries are not run until ToList is called. Each ToList below sends one
            ' database query, so the per-employee sums later work on in-memory lists and not on a
            ' query per employee.
            Dim vzorec_mvy_data = New XPQuery(Of tPamMzdyVypocet)(in_Uow)
            Dim vzorec_mvp_datap = New XPQuery(Of tPamMzdyVypocetPolozky)(in_Uow)
            Dim mzdyOktober As List(Of tPamMzdyVypocet)
            Dim polozkyOktober As List(Of tPamMzdyVypocetPolozky)

            pocetMesiacov = mesiacDo - mesiacOd + 1

#Region "Predvýpočet"

            ' Monthly payroll results for the months of the period in year rokDo. The employee
            ' loop sums hours, gross wage, labour cost and income compensation from this list.
            Dim data = (From mv In vzorec_mvy_data
                        Where mv.Mesiac >= mesiacOd AndAlso mv.Mesiac <= mesiacDo AndAlso mv.Rok = rokDo
                        Select mv).ToList
            ' Payroll items for the same months and year. Every employee amount built from Ciastka
            ' comes from this list.
            Dim datap = (From mvp In vzorec_mvp_datap
                         Where mvp.Mesiac >= mesiacOd AndAlso mvp.Mesiac <= mesiacDo AndAlso mvp.Rok = rokDo
                         Select mvp).ToList

            ' Each row pairs a relationship Oid with its average for compensation and the month,
            ' ordered by month descending. The priemzda step takes the first row found for a
            ' relationship.
            Dim mesiaceKvartaly = (From mv In vzorec_mvy_data
                                   Where mv.Mesiac >= mesiacOd AndAlso mv.Mesiac <= mesiacDo AndAlso mv.Rok >= rokOd AndAlso mv.Rok >= rokDo
                                   Order By mv.Mesiac Descending
                                   Select mv.PracPomer.Oid, mv.PriemerNaNahradu, mv.Mesiac).Distinct.ToList

            ' October results and items are loaded whatever the period is. They are used only when
            ' the period's months include October.
            mzdyOktober = (From mvokt In vzorec_mvy_data
                           Where mvokt.Mesiac = 10 AndAlso mvokt.Rok >= rokOd AndAlso mvokt.Rok >= rokDo
                           Select mvokt).ToList

            polozkyOktober = (From mvpokt In vzorec_mvp_datap
                              Where mvpokt.Mesiac = 10 AndAlso mvpokt.Rok >= rokOd AndAlso mvpokt.Rok >= rokDo
                              Select mvpokt).ToList

#End Region

            ' The loop list uses the opposite parameter order from the count above. Here a
            ' relationship qualifies if it started no later than in_ObdobieDo and had not ended
            ' before in_ObdobieOd, that is, if it overlaps the period at all. Sorting by Cislo
            ' writes employees in number order.
            Dim zoznamZamPP = New XPCollectionSun(Of tPamPracovnyPomer)(in_Uow, CriteriaOperator.Parse("Zaciatok<=? And (Koniec IS NULL OR Koniec >= ?)",
                                                                                                       in_ObdobieDo, in_ObdobieOd), New SortProperty(NameOf(tPamPracovnyPomer.Cislo), DevExpress.Xpo.DB.SortingDirection.Ascending))
            ' The wait indicator stays on until the call at the end of the method turns it off
            ' after the copy dialog.
            Info.Cakaj(True, "Vytváram XML súbor ISCP.")
            Dim poc As Integer = 0

            ' The amount accumulators live outside the loop, so they are reset at the start of
            ' each iteration. Without that, values from the previous employee would carry into the
            ' next record.
            Dim zucMzda As Decimal = 0
            Dim zakMzda As Decimal = 0
            Dim priplad As Decimal = 0
            Dim pripladNadcas As Decimal = 0
            Dim pripladSobota As Decimal = 0
            Dim pripladNedela As Decimal = 0
            Dim pripladSviatky As Decimal = 0
            Dim pripladNocna As Decimal = 0
            Dim premOdm As Decimal = 0
            Dim mzdaPoh As Decimal = 0
            Dim nahrady As Decimal = 0
            Dim ostatne As Decimal = 0
            Dim letneVianocneOdmeny As Decimal = 0
            Dim mzdaNadcas As Decimal = 0
            Dim nahZaPoh As Decimal = 0
            Dim nahPn As Decimal = 0
            Dim plnZisk As Decimal = 0
            Dim casZaPoh As Decimal = 0

            For Each pPomer As tPamPracovnyPomer In zoznamZamPP

                ' A relationship without an ISCO-08 classification produces no employee record.
                If pPomer.StatisISCO08 Is Nothing Then
                    Continue For
                End If

                ' Only relationships whose employment-type code is exactly "000" are exported.
                If pPomer.DruhZamestnania.DruhZamestnania <> "000" Then
                    Continue For
                End If

                zucMzda = 0
                zakMzda = 0
                priplad = 0
                pripladNadcas = 0
                pripladSobota = 0
                pripladNedela = 0
                pripladSviatky = 0
                pripladNocna = 0
                premOdm = 0
                mzdaPoh = 0
                nahrady = 0
                ostatne = 0
                letneVianocneOdmeny = 0
                mzdaNadcas = 0
                nahZaPoh = 0
                nahPn = 0
                plnZisk = 0
                casZaPoh = 0

                ' Age comes from DateDiff by year, which counts calendar-year boundaries crossed,
                ' minus one. Born 1990-06-15 with a period ending 2026-03-31 gives 36 - 1 = 35.
                ' Born 1990-02-01 also gives 35, because the month and day are not compared.
                Dim zamestnanec = New iscp2026.t_zamestnanec With {.idec = pPomer.Cislo,
                                                                   .vek = DateDiff(Microsoft.VisualBasic.DateInterval.Year, pPomer.Zamestnanec.DatumNarodenia, in_ObdobieDo) - 1,
                                                                   .zamest = String.Empty,
                                                                   .skisco08 = pPomer.StatisISCO08.Kod}

                If pPomer.StatisNazovPracPozicie IsNot Nothing Then
                    zamestnanec.pracpozicia = pPomer.StatisNazovPracPozicie.Trim
                Else
                    zamestnanec.pracpozicia = String.Empty
                End If

                ' Any health-state value other than "1" or "2", including an empty or missing one,
                ' is reported as 3.
                postihnutie = pPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav
                If postihnutie <> "1" AndAlso postihnutie <> "2" Then
                    postihnutie = "3"
                End If
                zamestnanec.postihnutie = CInt(postihnutie)
                zamestnanec.pohlavie = pPomer.Zamestnanec.Pohlavie

                If pPomer.Zamestnanec.StatisNajvyssieVzdelanie IsNot Nothing Then
                    zamestnanec.vzdelanie = pPomer.Zamestnanec.StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod
                Else
                    zamestnanec.vzdelanie = String.Empty
                End If
                ' The education field is built from StatisRokUkonceniaVzdelania with its first two
                ' characters dropped, then the school code and the field code are appended with
                ' dots. For example, "2015" with codes A and B gives "15.A.B". A one-character
                ' value is kept whole. When the source is empty, neither code is appended and the
                ' field is empty.
                odborVzdelania = pPomer.Zamestnanec.StatisRokUkonceniaVzdelania
                If Not String.IsNullOrEmpty(odborVzdelania) Then
                    If odborVzdelania.Length >= 2 Then
                        odborVzdelania = pPomer.Zamestnanec.StatisRokUkonceniaVzdelania.Substring(2)
                    End If

                    If pPomer.Zamestnanec.StatisKodSkoly IsNot Nothing Then
                        odborVzdelania = odborVzdelania & "." & pPomer.Zamestnanec.StatisKodSkoly.Kod
                    End If
                    If pPomer.Zamestnanec.StatisKodOdbVzdelania IsNot Nothing Then
                        odborVzdelania = odborVzdelania & "." & pPomer.Zamestnanec.StatisKodOdbVzdelania.Kod
                    End If
                    zamestnanec.odborvzdelania = odborVzdelania
                Else
                    zamestnanec.odborvzdelania = String.Empty
                End If

                ' tartrieda and stupne are fixed constants, not taken from the employee's data.
                zamestnanec.tartrieda = "0"

                zamestnanec.stupne = 8

                ' pracuv is 0 when contracted weekly hours equal full-time hours and 1 otherwise,
                ' so 40 of 40 gives 0 and 30 of 40 gives 1.
                If pPomer.Parametre.UvazokHodin = pPomer.Parametre.UvazokHodinZP Then
                    zamestnanec.pracuv = 0
                Else
                    zamestnanec.pracuv = 1
                End If

                ' Contracted share in percent: 30 of 40 hours gives 75, written as "75.00". When
                ' full-time hours are zero, the code reports 100 instead of dividing.
                If (pPomer.Parametre.UvazokHodinZP <> 0) Then
                    pracomer = (pPomer.Parametre.UvazokHodin / pPomer.Parametre.UvazokHodinZP) * 100
                Else
                    pracomer = 100
                End If

                ' The format gives at least one integer digit, exactly two decimals and no group
                ' separators. Replace turns a comma decimal separator, as in a Slovak culture,
                ' into a dot, so 37.5 becomes "37,50" and then "37.50". The same pattern is used
                ' for every amount and hour field below.
                zamestnanec.percento = Math.Round(pracomer, 2).ToString("#############0.00").Replace(",", ".")
                zamestnanec.typzmluvy = CInt(pPomer.PracPomerNaDobu)
                ' Weekly working-time fund is the full-time hours of the relationship, rounded to
                ' two decimals.
                zamestnanec.tyzdfond = Math.Round(pPomer.Parametre.UvazokHodinZP, 2).ToString("#############0.00").Replace(",", ".")

                Dim priemerNahradou As Decimal
                Dim sucetZloziek As Decimal
                Dim nezhodaSuctu As Integer

                ' The per-employee sums match rows to the relationship by reference with Is. That
                ' works because the relationships and the payroll rows are loaded through the same
                ' unit of work.
                If data IsNot Nothing AndAlso datap IsNot Nothing Then
                    ' Hours worked are the month rows' worked hours plus their overtime hours at
                    ' 25 percent, summed over the period; for example, 160 + 8 gives "168.00".
                    zamestnanec.odpracd = Math.Round(data.FindAll(Function(f) f.PracPomer Is pPomer).Sum(Function(f) f.OdpracovaneHodiny) + data.FindAll(Function(f) f.PracPomer Is pPomer).Sum(Function(f) f.PocetHodNadcas25Percent), 2).ToString("#############0.00").Replace(",", ".")
                    zamestnanec.nadcas = Math.Round(datap.FindAll(Function(f) f.PracPomer Is pPomer).Sum(Function(f) f.Ciastka), 2).ToString("#############0.00").Replace(",", ".")
                    zamestnanec.cassviatky = Math.Round(datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka), 2).ToString("#############0.00").Replace(",", ".")
                    ' Saturday and Sunday hours are written as constant "0"; only the combined
                    ' Saturday and Sunday figure is filled.
                    zamestnanec.cassobota = "0"
                    zamestnanec.casnedela = "0"
                    zamestnanec.cassobotanedela = Math.Round(datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka), 2).ToString("#############0.00").Replace(",", ".")
                    zamestnanec.casnocna = Math.Round(datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka), 2).ToString("#############0.00").Replace(",", ".")
                    zamestnanec.casstaz = "0"
                    ' Vacation hours and sickness, care and maternity hours come from the monthly
                    ' results, not from the items.
                    zamestnanec.dovolenka = Math.Round(data.FindAll(Function(f) f.PracPomer Is pPomer).Sum(Function(f) f.PocetHodinDovolenka), 2).ToString("#############0.00").Replace(",", ".")
                    zamestnanec.pn = Math.Round(data.FindAll(Function(f) f.PracPomer Is pPomer).Sum(Function(f) f.PnOsetrovMater), 2).ToString("#############0.00").Replace(",", ".")
                    zamestnanec.pvn = Math.Round(datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka), 2).ToString("#############0.00").Replace(",", ".")
                    zamestnanec.pv = Math.Round(datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka), 2).ToString("#############0.00").Replace(",", ".")
                    ' Labour cost is summed from the monthly results' CenaPrace.
                    zamestnanec.cenaprace = Math.Round(data.FindAll(Function(f) f.PracPomer Is pPomer).Sum(Function(f) f.CenaPrace), 2).ToString("#############0.00").Replace(",", ".")

                    ' The gross wage is kept unrounded in zucMzda as well as written out rounded.
                    zucMzda = data.FindAll(Function(f) f.PracPomer Is pPomer).Sum(Function(f) f.HrubaMzda)
                    zamestnanec.zucmzda = Math.Round(zucMzda, 2).ToString("#############0.00").Replace(",", ".")

                    zakMzda = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zakMzda = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.zakmzda += Math.Round(zakMzda, 2).ToString("#############0.00").Replace(",", ".")

                    priplad = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.priplad = Math.Round(priplad, 2).ToString("#############0.00").Replace(",", ".")

                    premOdm = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    premOdm += datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    premOdm += datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.premodm = Math.Round(premOdm, 2).ToString("#############0.00").Replace(",", ".")

                    pripladNadcas = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.pripladnadcas = Math.Round(pripladNadcas, 2).ToString("#############0.00").Replace(",", ".")

                    pripladSobota = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.pripladsobota = Math.Round(pripladSobota, 2).ToString("#############0.00").Replace(",", ".")

                    pripladNedela = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.pripladnedela = Math.Round(pripladNedela, 2).ToString("#############0.00").Replace(",", ".")
                    ' The combined Saturday and Sunday bonus is the sum of the two unrounded
                    ' values; the format string rounds it to two decimals.
                    zamestnanec.pripladsobotanedela = (pripladSobota + pripladNedela).ToString("#############0.00").Replace(",", ".")

                    pripladSviatky = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.pripladsviatky = Math.Round(pripladSviatky, 2).ToString("#############0.00").Replace(",", ".")

                    pripladNocna = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.pripladnocna = Math.Round(pripladNocna, 2).ToString("#############0.00").Replace(",", ".")
                    ' The bonus field pripladstaz and, further down, sporenie are always written
                    ' as "0.00".
                    zamestnanec.pripladstaz = "0.00"

                    mzdaPoh = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.mzdapoh = Math.Round(mzdaPoh, 2).ToString("#############0.00").Replace(",", ".")

                    nahrady = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.nahrady = Math.Round(nahrady, 2).ToString("#############0.00").Replace(",", ".")

                    ostatne = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    ostatne += datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.ostatne = Math.Round(ostatne, 2).ToString("#############0.00").Replace(",", ".")

                    letneVianocneOdmeny = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.letnevianocneodmeny = Math.Round(letneVianocneOdmeny, 2).ToString("#############0.00").Replace(",", ".")

                    mzdaNadcas = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.mzdanadcas = Math.Round(mzdaNadcas, 2).ToString("#############0.00").Replace(",", ".")
                    zamestnanec.sporenie = "0.00"

                    nahZaPoh = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.nahzapoh = Math.Round(nahZaPoh, 2).ToString("#############0.00").Replace(",", ".")

                    casZaPoh = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.caszapoh = Math.Round(casZaPoh, 2).ToString("#############0.00").Replace(",", ".")

                    ' Income compensation comes from the monthly results' NahradaPrijmu, not from
                    ' the items.
                    nahPn = data.FindAll(Function(f) f.PracPomer Is pPomer).Sum(Function(f) f.NahradaPrijmu)
                    zamestnanec.nahpn = Math.Round(nahPn, 2).ToString("#############0.00").Replace(",", ".")

                    plnZisk = datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka)
                    zamestnanec.plnzisk = Math.Round(plnZisk, 2).ToString("#############0.00").Replace(",", ".")

                    zamestnanec.cistmzda = Math.Round(datap.FindAll(Function(mvpsum) mvpsum.PracPomer Is pPomer).Sum(Function(mvpsum) mvpsum.Ciastka), 2).ToString("#############0.00").Replace(",", ".")

                    ' The average wage comes from the first matching row of mesiaceKvartaly. A
                    ' relationship with no payroll month in the period gets "0.00".
                    If mesiaceKvartaly.FindAll(Function(f) f.Oid = pPomer.Oid).Count > 0 Then
                        priemerNahradou = mesiaceKvartaly.FindAll(Function(f) f.Oid = pPomer.Oid)(0).PriemerNaNahradu
                        zamestnanec.priemzda = Math.Round(priemerNahradou, 2).ToString("#############0.00").Replace(",", ".")
                    Else
                        zamestnanec.priemzda = "0.00"
                    End If

                    If zucMzda <> zakMzda + priplad + pripladNadcas + pripladSobota + pripladNedela + pripladSviatky + pripladNocna + premOdm +
                        mzdaPoh + nahrady + ostatne + letneVianocneOdmeny + mzdaNadcas + nahZaPoh + nahPn + plnZisk Then
                        sucetZloziek = zakMzda + priplad + pripladNadcas + pripladSobota + pripladNedela + pripladSviatky + pripladNocna + premOdm +
                            mzdaPoh + nahrady + ostatne + letneVianocneOdmeny + mzdaNadcas + nahZaPoh + nahPn + plnZisk
                        nezhodaSuctu = 1
                    End If

                    ' The workplace is reported as the district code of the workplace
                    ' municipality; it is empty when either the municipality or its district is
                    ' missing.
                    If pPomer.StatisObecPracoviska IsNot Nothing AndAlso pPomer.StatisObecPracoviska.Okres IsNot Nothing Then
                        zamestnanec.pracovisko = pPomer.StatisObecPracoviska.Okres.OkresKod
                    Else
                        zamestnanec.pracovisko = String.Empty
                    End If

                    ' Residence is reset for each employee and looked up by city name in the same
                    ' way as the respondent's district. With no postal address, no matching
                    ' municipality or no district, it stays empty.
                    bydlisko = String.Empty
                    If pPomer.Zamestnanec.PostovaAdresa IsNot Nothing Then
                        obec = in_Uow.FindObject(Of tObce)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tObce.NazovObce)), pPomer.Zamestnanec.PostovaAdresa.Mesto))
                        If obec IsNot Nothing Then
                            If Not String.IsNullOrEmpty(obec.OkresObce) Then
                                bydlisko = obec.OkresObce
                            End If
                        Else
                            bydlisko = String.Empty
                        End If
                    End If
                    zamestnanec.bydlisko = bydlisko
                    ' The law under which the employment runs maps to a code. Every value other
                    ' than the two listed special laws, including the alliance Labour Code
                    ' variant, is reported as 1.
                    Select Case pPomer.PracovnyPomerPodlaZakona
                        Case EnumPracovnyPomerPodlaZakona.Podľa_zákonníka_práce
                            zamestnanec.zakon = "1"
                        Case EnumPracovnyPomerPodlaZakona.StZ_346_1990_Zb
                            zamestnanec.zakon = "2"
                        Case EnumPracovnyPomerPodlaZakona.Vojensky_zakonnik_prace
                            zamestnanec.zakon = "3"
                        Case EnumPracovnyPomerPodlaZakona.Zakonnik_prace_Aliancia_pre_rozvoj_Slovenska
                            zamestnanec.zakon = "1"
                        Case Else
                            zamestnanec.zakon = "1"
                    End Select

                    ' Citizenship is the country code of the employee's citizenship, or empty if
                    ' none is set.
                    If pPomer.Zamestnanec.StatObcianstvo IsNot Nothing Then
                        zamestnanec.stprisl = pPomer.Zamestnanec.StatObcianstvo.StatKod
                    Else
                        zamestnanec.stprisl = String.Empty
                    End If
                    zamestnanec.miesto = 7

                    ' Dates are written as dd.MM.yyyy. Date.MinValue is treated as no start date,
                    ' and a missing or MinValue end date gives an empty vystup.
                    If pPomer.Zaciatok <> Date.MinValue Then
                        zamestnanec.nastup = pPomer.Zaciatok.ToString("dd.MM.yyyy")
                    Else
                        zamestnanec.nastup = String.Empty
                    End If
                    If pPomer.Koniec IsNot Nothing AndAlso pPomer.Koniec <> Date.MinValue Then
                        zamestnanec.vystup = pPomer.Koniec.Value.ToString("dd.MM.yyyy")
                    Else
                        zamestnanec.vystup = String.Empty
                    End If
                    zamestnanec.dosmzdamm = "0.00"

                    ' An October object is always attached, so the element is present in every
                    ' record. When the period's month range includes 10, it is replaced by the
                    ' object returned from NaplnIbaPreOktober2026, which receives the preloaded
                    ' October lists; otherwise every October amount is "0.00".
                    zamestnanec.oktober = New iscp2026.t_oktober
                    If mesiacOd <= 10 AndAlso mesiacDo >= 10 Then
                        zamestnanec.oktober = NaplnIbaPreOktober2026(pPomer, mzdyOktober, polozkyOktober)
                    Else
                        zamestnanec.oktober.zucmzdao = "0.00"
                        zamestnanec.oktober.mzdnadcaso = "0.00"
                        zamestnanec.oktober.mzdzvyho = "0.00"
                        zamestnanec.oktober.psn = "0.00"
                        zamestnanec.oktober.plathodo = "0.00"
                        zamestnanec.oktober.osn = "0.00"
                        zamestnanec.oktober.nadcashodo = "0.00"
                    End If
                End If

                ' Every relationship that passed both filters adds exactly one record, in the
                ' Cislo order of the loop list.
                xIscp.zamestnanci.Add(zamestnanec)

                poc += 1
            Next


            ' The default namespace is the survey's schema namespace, and xsi is registered so
            ' that schema-instance attributes use that prefix.
            Dim xSer As New XmlSerializer(GetType(iscp2026.iscp))
            Dim xNs As XmlSerializerNamespaces
            xNs = New XmlSerializerNamespaces
            xNs.Add("", "http://www.trexima.sk/xsd/iscp/1")
            xNs.Add("xsi", "http://www.w3.org/2001/XMLSchema-instance")

            Dim xSettings As XmlWriterSettings
            xSettings = New XmlWriterSettings
            ' Output is indented UTF-8 with an XML declaration. WriteStartDocument(True) marks the
            ' document as standalone.
            xSettings.Indent = True
            xSettings.Encoding = System.Text.Encoding.UTF8
            xSettings.OmitXmlDeclaration = False
            ' FileMode.Create overwrites an existing file at in_CielovySubor, so a rerun replaces
            ' the previous export.
            Using fileStream As New System.IO.FileStream(in_CielovySubor, FileMode.Create)
                Using writer As XmlWriter = XmlWriter.Create(fileStream, xSettings)
                    writer.WriteStartDocument(True)
                    xSer.Serialize(writer, xIscp, xNs)
                    writer.WriteEndDocument()

                End Using
            End Using


            ' After writing, the user can pick a folder, and the file is copied there under the
            ' same name. Cancelling leaves only the file at in_CielovySubor. CopyTo without an
            ' overwrite flag throws IOException when a file of that name already exists in the
            ' chosen folder, including when that folder is the source folder.
            Dim fi As FileInfo
            fi = New FileInfo(in_CielovySubor)
            If fi IsNot Nothing Then
                If fi.Exists Then
                    Dim fdlg As FolderBrowserDialog
                    fdlg = New FolderBrowserDialog With {.Description = $"pre uloženie súboru: {fi.Name}."}
                    If fdlg.ShowDialog = DialogResult.OK Then
                        Dim pCielovySubor As String = Path.Combine(fdlg.SelectedPath, fi.Name)
                        fi.CopyTo(pCielovySubor)
                        Info.Oznam({"XML súbor ISCP je uložený:", pCielovySubor})
                    End If
                End If
            End If
            ' Turns off the wait indicator switched on before the employee loop.
            Info.Cakaj(False, "Pracujem")

        End Sub

#End Region


    End Class

End Namespace
