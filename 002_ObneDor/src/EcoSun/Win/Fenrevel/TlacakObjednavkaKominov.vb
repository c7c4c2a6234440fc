' Builds chimney print documents (orders, price quotes, invoices and delivery notes) from
' documents chosen in the panel's grid, and can e-mail one of them as a PDF. Tlac reloads the
' chosen documents in the panel's unit of work, turns each one into a tObjednavkaKominov header
' with PripravKolekciuNaTlac, and hands that collection to the report picked by the tree node's
' ParentIndex. Items are grouped under their main chimney product by vratHlavnyVyrobok and
' vratSuvisiacu, while PovodnaCena and DajPovodneMnozstvo compare assembly prices and quantities
' with what was actually issued. The button handler previews the document, writes the PDF through
' UlozPDF into the temp folder and opens the e-mail window with that file attached. Option Compare
' Text makes every string = comparison in this file case-insensitive.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.PU
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Collections
Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Item lookups in this class go through Uow, which the parameterized constructor takes from the
''' panel of the print parameters.
''' </summary>
Public Class TlacakObjednavkaKominov
    Inherits TlacakEcoSunZGridu

    Public Sub New()
        InitializeComponent()
    End Sub


    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        ' Null-conditional access leaves Uow as Nothing when there are no print parameters or no
        ' panel.
        Uow = oTlacakParametreEcoSun?.Panel?.Uow
        OdkialTlacim = eGroupNastavenieTlace.NaFormulari
    End Sub

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        ' The count check guards indexes 2 and 3, which exist only when the base radio group has
        ' four or more items.
        If BRadioGroupBase.Properties.Items.Count > 3 Then
            BRadioGroupBase.Properties.Items(2).Enabled = False
            BRadioGroupBase.Properties.Items(3).Enabled = False
        End If
    End Sub

    Private NuloveMnozstva As Boolean

    Overrides Function Tlac(odkial As eGroupNastavenieTlace, typTlace As eTypTlace) As Boolean
        ' This is True only when the parent parameters ask to generate a PDF. Missing parameters
        ' give False, so the export is opened after printing.
        Dim kopie As Boolean = If(parentTlacakParam?.oParamPreTlacak?.coRobit = eTypCoTlacak.GenerovatPDF, False)
        Dim repHelper = New ReportHelperEcoSun(Me, eIDTlacitka.cmdExcel)
        Dim parReportu = New ReportParObjEcoSun With {
            .RozlozenieReportu = oTlacakTree.NazovRepxVlastne,
            .idTlace = oTlacakTree.ParentIndex,
            .CestaPreGenerovaniePDF = parentTlacakParam?.oParamPreTlacak?.CestaPreGenerovaniePDF,
            .NeotvaratExportTlace = kopie
        }

        Dim aktualnyVyber As New List(Of tDoklad)
        Dim view = oTlacakParametreEcoSun?.Panel?.GridView

        If view IsNot Nothing Then
            ' Only the checked-records mode fills the selection. Any other mode leaves it empty,
            ' so the printed collection gets no headers.
            Select Case CoeAkeZaznamyGridu
                Case eAkeZaznamyGridu.Ake_se_Zaškrtnuté
                    If view.SelectedRowsCount > 0 Then
                        view.GetSelectedRows().ToList().ForEach(
                            Sub(i)
                                aktualnyVyber.Add(CType(view.GetRow(i), tDoklad))
                            End Sub
                            )
                    Else
                        ' With no checked rows, the focused row is printed on its own.
                        aktualnyVyber.Add(CType(view.GetRow(view.FocusedRowHandle), tDoklad))
                    End If
            End Select
        End If
        TypCollection = GetType(Data.tObjednavkaKominov)

        ''Nacitanie vyberu
        Dim docsToParse As New List(Of tDoklad)
        ' Each grid row is re-read by Oid through the panel's Uow as tDokladFS or tDokladOPF,
        ' depending on the panel's object type. Rows of a panel of neither type are dropped.
        For Each dokl In aktualnyVyber
            If oTlacakParametreEcoSun.Panel.ObjectType.IsSubclassOf(GetType(tDokladFS)) Then
                docsToParse.Add(New DevExpress.Xpo.XPQuery(Of tDokladFS)(Uow).Where(Function(dok) dok.Oid = dokl.Oid).FirstOrDefault)
            ElseIf oTlacakParametreEcoSun.Panel.ObjectType.IsSubclassOf(GetType(tDokladOPF)) Then
                docsToParse.Add(New DevExpress.Xpo.XPQuery(Of tDokladOPF)(Uow).Where(Function(dok) dok.Oid = dokl.Oid).FirstOrDefault)
            End If
        Next

        MainCollection = PripravKolekciuNaTlac(Uow, docsToParse)

        coTlacim = typTlace

        ' ParentIndex chooses the layout and title. 471 and 472 share the order layout and differ
        ' only in title and file name. A file name is set only for a single document, so a
        ' multi-document print keeps the default name.
        Select Case oTlacakTree.ParentIndex
            Case 471
                repHelper.NadpisReportu = "Objednávka komínov"
                If docsToParse.Count = 1 Then
                    parReportu.NazovSuboru = "Objednávka komínov " + CType(docsToParse(0), tDokladOPF).CisloOBJ.ToString
                End If
                PripravReport("rptObjednavkaKominov", oTlacakTree.NodeNazov, Nothing, Nothing, parReportu, repHelper, False)
            Case 472
                repHelper.NadpisReportu = "Cenová ponuka komínov"
                If docsToParse.Count = 1 Then
                    parReportu.NazovSuboru = "Cenová ponuka komínov " + CType(docsToParse(0), tDokladOPF).CisloOBJ.ToString
                End If
                PripravReport("rptObjednavkaKominov", oTlacakTree.NodeNazov, Nothing, Nothing, parReportu, repHelper, False)
            Case 481
                repHelper.NadpisReportu = "Faktúra komínov"
                If docsToParse.Count = 1 Then
                    parReportu.NazovSuboru = "Faktúra komínov " + CType(docsToParse(0), tDokladFS).CisloFa.ToString
                End If
                PripravReport("rptFakturaKominov", oTlacakTree.NodeNazov, Nothing, Nothing, parReportu, repHelper, False)
            Case 482
                repHelper.NadpisReportu = "Dodací list komíny"
                If docsToParse.Count = 1 Then
                    parReportu.NazovSuboru = "Dodací list komínov " + CType(docsToParse(0), tDokladFS).Cislo.ToString
                End If
                PripravReport("rptDodaciListKominov", oTlacakTree.NodeNazov, Nothing, Nothing, parReportu, repHelper, False)
        End Select

        oTlacakParametreEcoSun?.Panel?.RefreshGrid()
        Return True
    End Function

    ''' <summary>
    ''' Repoints the panel to tDokladVE with the uPanelGridVE substitute type. It then asks the
    ''' application to print node parentindex for doklad straight to a PDF named nazov in filePath,
    ''' using filtered records and merged copies. The e-mail handler relies on this file existing
    ''' before it attaches it.
    ''' </summary>
    Public Function UlozPDF(filePath As String, nazov As String, doklad As Data.tDoklad, parentindex As Integer) As Boolean
        Dim panel = oTlacakParametreEcoSun?.Panel
        panel.defVolbaTlacak = parentindex
        panel.PomObjectType = GetType(Data.tDokladVE)
        panel.NahradnyTypPreTlacak = "uPanelGridVE"
        panel.NahradnyTypPreTlacak = "uPanelGridVE"
        Dim param = New paramPreTlacak With {
            .coRobit = eTypCoTlacak.GenerovatPDF,
            .CoeAkeZaznamyGridu = eAkeZaznamyGridu.Ake_sú_vyfiltrované,
            .CestaPreGenerovaniePDF = filePath,
            .NazovSuboru = nazov,
            .ObjectKonkretnejTlace = doklad,
            .ZjednotitKopie = True
        }

        AplikaciaBase.DefaultDirExternal = filePath
        oAplikaciaWin.VolajTlacak(panel, parentindex, param, eAplikaciaTyp.PU)
    End Function

    ''' <summary>
    ''' Custom layouts are offered only for parameter-state nodes 471, 472, 481 and 491, all of them
    ''' built on the order layout.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.Parameter Then
            Select Case oTlacakTree.ParentIndex
                Case 471, 472, 481, 491
                    MyBase.PridajVlastne(oTlacakTree, "rptObjednavkaKominov")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Follows the item's SuvisiacaPol key to the related item, loaded as the same concrete type
    ''' (FS or OPF). It returns Nothing for an empty key, a missing object or one marked deleted.
    ''' </summary>
    Private Function vratSuvisiacu(polozka As tPol) As tPol
        Dim suvid = CType(polozka.GetMemberValue("SuvisiacaPol"), Guid)
        Dim ret As tPol = Nothing
        If suvid <> Guid.Empty Then
            If TypeOf polozka Is tPolFS Then
                ret = Uow.GetObjectByKey(Of tPolFS)(suvid)
            ElseIf TypeOf polozka Is tPolOPF Then
                ret = Uow.GetObjectByKey(Of tPolOPF)(suvid)
            End If
        End If
        If ret IsNot Nothing AndAlso Not ret.IsDeleted Then
            Return ret
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Finds the product row an item is grouped under. A non-empty VyrobokOid other than the item's
    ''' own Oid is loaded as the target; otherwise the item itself is used. A target flagged Komin
    ''' is returned directly; otherwise its related item is returned if it exists, else the target
    ''' itself.
    ''' </summary>
    Private Function vratHlavnyVyrobok(vyrobokoid As Guid, p As tPol) As tPol
        Dim ret As tPol
        Dim poz As tPol = Nothing
        If vyrobokoid <> p.Oid AndAlso vyrobokoid <> Guid.Empty Then
            If TypeOf p Is tPolFS Then
                poz = Uow.GetObjectByKey(Of tPolFS)(vyrobokoid)
            ElseIf TypeOf p Is tPolOPF Then
                poz = Uow.GetObjectByKey(Of tPolOPF)(vyrobokoid)
            End If
        Else
            poz = p
        End If
        Dim jekomin = CType(poz.GetMemberValue("Komin"), Boolean)
        If jekomin Then
            Return poz
        End If
        Dim suv = vratSuvisiacu(poz)
        If suv IsNot Nothing Then
            ret = suv
        Else
            ret = poz
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Reads the "typ" and "uhol" parameter values from the item's stock card. Both stay empty
    ''' strings when there is no card or it has no parameters. If the card has parameters but none
    ''' matches a name, that value becomes Nothing.
    ''' </summary>
    Private Function vratParametre(p As tPol) As ValueTuple(Of String, String)
        Dim ret As ValueTuple(Of String, String) = New ValueTuple(Of String, String)(String.Empty, String.Empty)
        If p.SkladKarta IsNot Nothing AndAlso p.SkladKarta.Parametre.Count > 0 Then
            ret.Item1 = (From y In p.SkladKarta.Parametre Where Not String.IsNullOrEmpty(y.Parameter.Parameter) AndAlso y.Parameter.Parameter.ToLower.Trim = "typ" Select y.Hodnota).FirstOrDefault
            ret.Item2 = (From y In p.SkladKarta.Parametre Where Not String.IsNullOrEmpty(y.Parameter.Parameter) AndAlso y.Parameter.Parameter.ToLower.Trim = "uhol" Select y.Hodnota).FirstOrDefault
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Returns (unit price, total) without VAT. For a component combination, the unit price is the
    ''' card's sum of Cena × Mnozstvo. Any related item's component cost is spread over the issued
    ''' quantity: components 2×10 + 1×5 = 25, a related sum of 8 with Mnozstvo 3 and Vydaj 2 give 25
    ''' + 8×3/2 = 37 per piece and a total of 74. Other items return their own price and total.
    ''' </summary>
    Private Function PovodnaCena(p As tPol) As ValueTuple(Of Decimal, Decimal)
        If p.CharakterPolozky = eCharakterPolozky.KombinaciaKomponentov Then
            Dim ret As Decimal

            ret = p.SkladKarta.Komponenty.Sum(Function(k) k.Cena * k.Mnozstvo)
            Dim suv = vratSuvisiacu(p)
            ' The Vydaj check keeps the division from running with a zero divisor, which then
            ' leaves the related cost out.
            If suv IsNot Nothing AndAlso p.Vydaj <> 0 Then
                ret += (suv.SkladKarta.Komponenty.Sum(Function(k) k.Cena * k.Mnozstvo) * suv.Mnozstvo / p.Vydaj)
            End If
            Return New ValueTuple(Of Decimal, Decimal)(ret, ret * p.Vydaj)
        Else
            Return New ValueTuple(Of Decimal, Decimal)(p.CenaBezDph, p.SpoluBezDPH)
        End If
    End Function

    ''' <summary>
    ''' Returns how much of component SkladKarta the assembly calls for, and 0 for items that are
    ''' not component combinations. A main card needing 2 pieces with Vydaj 3 gives 6. A related
    ''' card needing 1 piece with Mnozstvo 4 adds 4, giving 10.
    ''' </summary>
    Private Function DajPovodneMnozstvo(p As tPol, SkladKarta As Guid, cena As Decimal) As Decimal
        If p.CharakterPolozky = eCharakterPolozky.KombinaciaKomponentov Then
            Dim res As Decimal
            Dim dajpovodnyepocet = (From k In p.SkladKarta.Komponenty Where k.Komponent IsNot Nothing AndAlso k.Komponent.Oid = SkladKarta Select k.Mnozstvo).Sum
            res = dajpovodnyepocet * p.Vydaj
            Dim suv = vratSuvisiacu(p)
            If suv IsNot Nothing Then
                Dim pocet = (From k In suv.SkladKarta.Komponenty Where k.Komponent IsNot Nothing AndAlso k.Komponent.Oid = SkladKarta Select k.Mnozstvo).Sum
                res += (pocet * suv.Mnozstvo)
            End If
            Return res
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Builds one tObjednavkaKominov per document, with a list of tPolozkaKominov lines comparing
    ''' issued quantities against assembly quantities. The collection is created unloaded, so it
    ''' holds only the headers added here.
    ''' </summary>
    Private Function PripravKolekciuNaTlac(lUow As UnitOfWorkEcoSun, aktualnyVyber As List(Of tDoklad)) As XPCollectionSunDisplay
        Dim XPČoTlačím = New XPCollectionSunDisplay(lUow, GetType(Data.tObjednavkaKominov), False)
        ' When the checkbox is on, lines whose issued and assembly quantities are both zero are
        ' still printed.
        Dim tlacitbezmnozstva = CBool(BCheckEdit1.EditValue)

        For Each dokl In aktualnyVyber
            Dim polozky As IEnumerable(Of tPol) = Nothing
            ' Header fields fall back from the delivery address to the organization or billing
            ' address. The currency defaults to EUR when the document has none.
            Dim Kom As New Data.tObjednavkaKominov(lUow) With {
                .Datum = CType(dokl, tDokladFenrevelShop).Datum,
                .Mena = If(CType(dokl, tDokladFenrevelShop).Mena?.KodMeny, "EUR"),
                .Organizacia = If(dokl.AdresaDorucenia?.PrevadzkaPlusAdresa, CType(dokl, tDokladFenrevelShop).OrganizaciaNazov),
                .Doklad = dokl,
                .Adresa = If(dokl.AdresaDorucenia?.CelaAdresabezStatu, dokl.FakturacnaAdresa?.CelaAdresabezStatu),
                .Telefon = If(dokl.AdresaDorucenia?.Prevadzka?.Telefon?.Cislo, CType(dokl, tDokladFenrevelShop).Organizacia?.Telefon?.Cislo),
                .Zoznam = New List(Of Data.tPolozkaKominov)
            }
            With Kom
                ' Invoices (tDokladVE read as tDokladFS) also fill dates, VAT summaries and
                ' discounts. Orders (tDokladODPFV read as tDokladOPF) fill only the number and
                ' items. A document of neither type leaves polozky as Nothing.
                If TypeOf dokl Is tDokladVE Then
                    ' The printed number is CisloFa when the FA flag is set, otherwise Cislo.
                    ' Orders below do the same with PF, CisloPF and CisloOBJ.
                    .Cislo = "Faktúra: " + If(CType(CType(dokl, tDokladVE), tDokladFS).FA, CType(CType(dokl, tDokladVE), tDokladFS).CisloFa, CType(CType(dokl, tDokladVE), tDokladFS).Cislo).ToString
                    polozky = CType(CType(dokl, tDokladVE), tDokladFS).Polozky.Cast(Of tPolFS)
                    .DatumVyhotovenie = dokl.DatumV
                    .DatumDodanie = dokl.DatumDanPln
                    .DatumSplatnosti = CType(CType(dokl, tDokladVE), tDokladFS).DatumSplatnosti
                    .DphPolozkyPreTlac = CType(CType(dokl, tDokladVE), tDokladFS).DphPolozkyPreTlac.ToList()
                    .SumarPreTlac = dokl.SumarPreTlac.ToList
                    .CislaObjednavokPreTlac = CType(CType(dokl, tDokladVE), tDokladFS).CislaObjednavokPreTlac
                    .CisloDL = CType(CType(dokl, tDokladVE), tDokladFS).Cislo
                    .ZlavyPreTlac = CType(CType(dokl, tDokladVE), tDokladFS).ZlavyPreTlac.ToList()
                ElseIf TypeOf dokl Is tDokladODPFV Then
                    If oTlacakTree.ParentIndex = 472 Then
                        .Cislo = "Cenová ponuka: " + If(CType(CType(dokl, tDokladODPFV), tDokladOPF).PF, CType(CType(dokl, tDokladODPFV), tDokladOPF).CisloPF, CType(CType(dokl, tDokladODPFV), tDokladOPF).CisloOBJ).ToString
                    Else
                        .Cislo = "Objednávka: " + If(CType(CType(dokl, tDokladODPFV), tDokladOPF).PF, CType(CType(dokl, tDokladODPFV), tDokladOPF).CisloPF, CType(CType(dokl, tDokladODPFV), tDokladOPF).CisloOBJ).ToString
                    End If
                    polozky = CType(CType(dokl, tDokladODPFV), tDokladOPF).Polozky.Cast(Of tPolOPF)
                End If
            End With
            Dim skl = (From p In polozky Where p.SkladKarta IsNot Nothing).ToList()
            ' Loads the stock cards and their components in one batch, so the later component sums
            ' do not query the database item by item.
            lUow.PreFetch(Of tPol)(skl, String.Format("{0}.{1}", "SkladKarta", "Komponenty"))

            ' Pairs every item with its main product and groups by that product. Each group
            ' becomes one chimney with its parts.
            Dim rezBezSuv = From p In polozky Select New With {.p = p, .hlavnyVyrobok = vratHlavnyVyrobok(p.VyrobokOid, p)}
            Dim rezBezSuvg = rezBezSuv.GroupBy(Function(a) a.hlavnyVyrobok, Function(HlavnyVyrobok, a) New With {.hlavnyVyrobok = HlavnyVyrobok, .Group = a}).ToList()
            ' Totals with and without VAT of main products that have a negative quantity are moved
            ' onto the first group holding more than one item. This changes that product's CenaDph
            ' and CenaBezDph in the unit of work.
            Dim poleDph = rezBezSuvg.Where(Function(p) p.hlavnyVyrobok.Mnozstvo < 0).Sum(Function(p) p.hlavnyVyrobok.CelkomDph())
            Dim poleMnozstvo = rezBezSuvg.Where(Function(p) p.hlavnyVyrobok.Mnozstvo < 0).Sum(Function(p) p.hlavnyVyrobok.CelkomBezDph())
            Dim pole = (From p In rezBezSuvg Where p.Group.Count > 1).FirstOrDefault
            If pole IsNot Nothing Then
                pole.hlavnyVyrobok.CenaDph += poleDph
                pole.hlavnyVyrobok.CenaBezDph += poleMnozstvo
            End If
            For Each r In rezBezSuvg
                Dim parametre = vratParametre(r.hlavnyVyrobok)
                Dim povodnecenakusu = PovodnaCena(r.hlavnyVyrobok)
                ' This group row is not added to Zoznam itself. It reaches the report only as
                ' Neskladova of the detail lines added below.
                Dim poloz As New Data.tPolozkaKominov(lUow) With {
                        .Cislo = r.hlavnyVyrobok.SkladKarta?.Katalog?.Cislo,
                        .Nazov = r.hlavnyVyrobok.Nazov,
                        .Mnozstvo = r.hlavnyVyrobok.Vydaj,
                        .Vyska = CType(r.hlavnyVyrobok.GetMemberValue("Vyska"), Integer),
                        .Typ = parametre.Item1,
                        .Uhol = parametre.Item2,
                        .Cena = povodnecenakusu.Item1,
                        .Spolu = povodnecenakusu.Item2
                }
                poloz.Vaha = r.Group.Select(Function(p) p.p.Hmotnost).Sum
                poloz.PlusMinus = r.Group.Select(Function(p) p.p.SpoluBezDPH).Sum
                ' Unit prices are group totals divided by the main product's issued quantity. For
                ' example, 300 without VAT over Vydaj 2 gives 150.
                poloz.CenaBezDph = r.Group.Select(Function(p) p.p.SpoluBezDPH).Sum / r.hlavnyVyrobok.Vydaj
                poloz.CenaSDph = r.Group.Select(Function(p) p.p.SpoluDPH).Sum / r.hlavnyVyrobok.Vydaj
                poloz.DphSadzba = r.hlavnyVyrobok.DphSadzba.Percento
                poloz.CharakterPolozky = r.hlavnyVyrobok.CharakterPolozky
                poloz.Celkom = r.Group.Select(Function(p) p.p.SpoluDPH).Sum

                ' Adds one detail line comparing the issued quantity with the assembly quantity.
                ' Issued 10 against assembly 8 gives PlusMinus 2, with Spolu equal to 2 ×
                ' CenaBezDph. Issued 8 against 8 gives PlusMinus 0, so Cena and Spolu are 0.
                Dim PovodneManozstvo = Sub(CenaBezDph As Decimal, CenaDph As Decimal, DphSadzba As Decimal, CelkomDph As Decimal, cislo As String, nazov As String, mnozstvo As Decimal, mnozstvoZostava As Decimal)
                                           Dim tmp = New Data.tPolozkaKominov(lUow) With {.Oid = Guid.Empty}
                                           tmp.Cislo = cislo
                                           tmp.Nazov = nazov
                                           tmp.Mnozstvo = mnozstvo
                                           tmp.MnozstvoZoZostavy = mnozstvoZostava
                                           tmp.PlusMinus = mnozstvo - mnozstvoZostava
                                           tmp.Cena = If(tmp.PlusMinus <> 0, CenaBezDph, 0)
                                           tmp.CenaBezDph = CenaBezDph
                                           tmp.CenaSDph = CenaDph
                                           tmp.DphSadzba = DphSadzba
                                           tmp.Celkom = CelkomDph
                                           tmp.Spolu = tmp.PlusMinus * tmp.Cena
                                           tmp.Neskladova = poloz
                                           ' Lines with both quantities zero are skipped unless
                                           ' the checkbox asks to print them.
                                           If tlacitbezmnozstva OrElse tmp.Mnozstvo <> 0 OrElse tmp.MnozstvoZoZostavy <> 0 Then
                                               Kom.Zoznam.Add(tmp)
                                           End If
                                       End Sub

                ' Non-combination items of the group are merged by card, name, prices and VAT
                ' rate, so equal parts issued on several rows make one line. Assembly components
                ' with no matching item here produce no line.
                Dim response = (From p In r.Group
                                Where Not p.p.CharakterPolozky = eCharakterPolozky.KombinaciaKomponentov
                                Group By p.p.SkladKarta, p.p.Nazov, p.p.CenaBezDph, p.p.CenaDph, p.p.DphSadzba Into Group).ToList

                response.ForEach(
                    Sub(p)
                        PovodneManozstvo(p.CenaBezDph,
                                         p.CenaDph,
                                         p.DphSadzba.Percento,
                                         p.Group.Sum(Function(y) y.p.CelkomDph()),
                                         p.SkladKarta.Katalog.Cislo,
                                         p.Nazov,
                                         p.Group.Sum(Function(y) y.p.Vydaj),
                                         DajPovodneMnozstvo(r.hlavnyVyrobok, p.SkladKarta.Oid, p.CenaBezDph)
                                         )
                    End Sub
                )
            Next
            XPČoTlačím.Add(Kom)
        Next
        Return XPČoTlačím
    End Function

    ''' <summary>
    ''' Shown when there is nothing to print, for example when the chosen orders contain no
    ''' chimneys.
    ''' </summary>
    Public Overrides Sub OznamPrazdneData()
        Info.Vystraha({"Žiadne data pre tlač/ V objednávke nie sú žiadne komíny."})
    End Sub

    ''' <summary>
    ''' Previews the focused document, writes its PDF to the temp folder and opens the e-mail window
    ''' with the PDF attached. The PDF name is built per ParentIndex exactly as in Tlac.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim lParent = sender.parent
        Dim lTlacak As TlacakObjednavkaKominov = lParent
        Dim lUow = oTlacakParametreEcoSun?.Panel.Uow
        Dim oView = oTlacakParametreEcoSun?.Panel?.GridView
        If oView IsNot Nothing Then
            Dim lRiad As Data.tDoklad = oView.GetRow(oView.FocusedRowHandle)
            Dim lDokladOid As Guid = lRiad.Oid
            Dim lPrijemcaEmail As New List(Of String)
            ' The organization's mail address becomes the only recipient when it is set. Otherwise
            ' the list stays empty.
            If CType(lRiad, tDokladFenrevelShop).Organizacia?.Mail?.Cislo IsNot Nothing Then
                lPrijemcaEmail.Add(CType(lRiad, tDokladFenrevelShop).Organizacia?.Mail?.Cislo)
            End If
            Dim pdfName = ""
            Select Case lTlacak.oTlacakTree.ParentIndex
                Case 471
                    pdfName = "Objednávka komínov " + CType(lRiad, tDokladOPF).CisloOBJ.ToString
                Case 472
                    pdfName = "Cenová ponuka komínov " + CType(lRiad, tDokladOPF).CisloOBJ.ToString
                Case 481
                    pdfName = "Faktúra komínov " + CType(lRiad, tDokladFS).CisloFa.ToString
                Case 482
                    pdfName = "Dodací list komínov " + CType(lRiad, tDokladFS).Cislo.ToString
            End Select
            Dim fileToSend = oAplikaciaWin.AplikaciaDataEcoSun.Cesty.Temp
            ' Clicks the preview on the hosting print form before UlozPDF runs, so the report is
            ' prepared first.
            CType(CType(CType(sender, bSimpleButton).Parent, TlacakObjednavkaKominov).ParentForm, TlacakForm).cmdNahlad.PerformClick()

            UlozPDF(fileToSend, pdfName, lRiad, lTlacak.oTlacakTree.ParentIndex)

            Dim email = ""
            Dim predmet As String = ""
            Dim formatMail As eMailyFormatTela = eMailyFormatTela.HTML
            Dim collection As XPCollectionSun = New XPCollectionSun(lUow, lRiad.GetType, False)
            ' The focused row is read again after printing, and the template collection holds just
            ' that document.
            lRiad = oView.GetRow(oView.FocusedRowHandle)
            collection.Add(lRiad)

            Select Case lTlacak.oTlacakTree.ParentIndex
                Case 471
                    lRiad.DajTeloAPredmetSablony(collection, eUdalostZaznamuTyp.Objednavka_kominov_generovanie_na_tlac, email, predmet, False)
                Case 472
                    lRiad.DajTeloAPredmetSablony(collection, eUdalostZaznamuTyp.Ponuka_komínov_generovanie_na_tlac, email, predmet, False)
                Case 481
                    lRiad.DajTeloAPredmetSablony(collection, eUdalostZaznamuTyp.Faktúra__generovanie_na_tlac, email, predmet, False)
                Case 482
                    lRiad.DajTeloAPredmetSablony(collection, eUdalostZaznamuTyp.Dodací_list_generovanie_na_tlac, email, predmet, False)
            End Select
            ' Without a template body, a plain-text body is composed from the organization's name
            ' and billing address, and the format switches from HTML.
            If email.IsEmpty Then
                email = CType(lRiad, tDokladFenrevelShop).Organizacia?.Nazov &
                        vbCrLf &
                        CType(lRiad, tDokladFenrevelShop).Organizacia?.FakturacnaAdresa?.CelaAdresa &
                        vbCrLf & vbCrLf & "Správa generovaná programom EcoSun"
                formatMail = eMailyFormatTela.Obycajny
            End If
            ' The attachment path joins the same temp directory and name passed to UlozPDF, with
            ' the .pdf extension added.
            Dim lFilePath = IO.Path.Combine(fileToSend, pdfName & ".pdf")
            Dim lFileInfo As New IO.FileInfo(lFilePath)
            Dim lFiles As New List(Of IO.FileInfo)
            lFiles.Add(lFileInfo)
            Me.oTlacakParametreEcoSun?.Panel.oAplikaciaWin.SpolocneAppWin.posielanieEmailuCrmOknom(lRiad, pdfName, email, lPrijemcaEmail, lFiles, "", formatMail, "")
        End If
    End Sub
End Class
End Namespace
