' Assembles the data behind a monthly excise-tax statement from stock cards. The function reads
' the chosen month, year, statement type and two numeric VAT-member settings from the form, and
' writes the report heading and parameter. It then queries the card groups of that type and,
' within each group, the cards whose catalog belongs to it. For each card it fills five movement
' blocks (opening stock, receipt, sale outside the EU, sale into the EU, closing stock) through
' helper methods of this class. It then merges cards with identical catalog attributes into summed
' rows. Every object it creates is bound to the form's unit of work.
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Spreadsheet
Imports System.Runtime.InteropServices
Imports Elcomm
Imports ObneDor.Fw.Base.Helper
Imports DevExpress.XtraTreeList
Imports DevExpress.Export
Imports ObneDor.EcoSun.Data.Constants
Imports ObneDor.EcoSun.Data.Fenrevel.Constants
Imports ObneDor.EcoSun.Data.Fenrevel.Helpers
Imports ObneDor.EcoSun.Data.Fenrevel.MobileBase

Namespace EcoSun.Win.Fenrevel

Partial Public Class TlacakKarta
    Inherits Win.TlacakEcoSun

    ''' <summary>
    ''' Returns one statement object per requested type, each holding its card groups with their
    ''' merged card rows.
    ''' </summary>
    Private Function PoskladajKolekciuPreVykazSD() As List(Of tMesacnyVykazKSpotrebnejDani)
        Dim mesiac As Integer = DajZvoleneObdobie()
        Dim rok As Integer = DajZvolenyRok()
        Dim typPreVykazSd As eTypPreVykazSD = DajZvolenyTypPreVykazSD()
        ' CInt rounds the editor values to whole numbers using banker's rounding, so 2.5 becomes
        ' 2. They are later passed to the outside-EU and into-EU sales lookups respectively.
        Dim dphClenkyEu As Integer = CInt(BCalcEditDphEu.Value)
        Dim dphClenkyMimoEu As Integer = CInt(BCalcEditDphMimoEu.Value)

        ' Month and year are inserted as plain integers, so the heading shows no zero padding on
        ' the month.
        Me.parentTlacakParam.objtParametreReport.NadpisHlavny = $"Mesačný výkaz k spotrebnej dani za obdobie: {mesiac}/{rok}"
        Me.parentTlacakParam.objtParametreReport.Parameter1 = typPreVykazSd.ToString()

        Dim kolekciaRiadkovVykazuSd As New List(Of tMesacnyVykazKSpotrebnejDani)

        ' The list holds only the selected type, so the loop below runs exactly once.
        Dim typyVykazuSdS = New List(Of eTypPreVykazSD)({typPreVykazSd})

        For Each emk As eTypPreVykazSD In typyVykazuSdS
            Dim vykazSd = New tMesacnyVykazKSpotrebnejDani(Me.Uow)
            vykazSd.TypSD = emk
            vykazSd.Skupiny = New List(Of tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupina)

            Dim xpq = New XPQuery(Of tKartaSkupina)(Me.Uow)
            ' Only card groups tagged with the current statement type take part; a type with no
            ' groups yields a statement with an empty group list.
            Dim qs = From t In xpq Where t.TypPreVykazSD = emk

            For Each skupina As tKartaSkupina In qs
                Dim vSS = New tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupina(Me.Uow)

                vSS.KartaSkupinaNazov = skupina.Nazov
                vSS.ZaciatocnyStavText = $"Začiatočný stav k {mesiac}/{rok}"
                vSS.PrijemText = $"Príjem {mesiac}/{rok}"
                vSS.VydajMimoEuText = $"Predaj mimo EÚ {mesiac}/{rok}"
                vSS.VydajDoEuText = $"Predaj do EÚ {mesiac}/{rok}"
                vSS.KonecnyStavText = $"Konečný stav k {mesiac}/{rok}"
                vSS.Karty = New List(Of tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKarta)

                Dim xpq1 = New XPQuery(Of tKarta)(Me.Uow)
                ' Cards are matched by reference to the group object through their catalog.
                Dim karty = From k In xpq1 Where k.Katalog.KartaSkupina Is skupina
                For Each karta As tKarta In karty
                    Dim kartaZoznam = New tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKarta(Me.Uow)
                    kartaZoznam.Nazov = karta.Katalog.Nazov
                    kartaZoznam.ObsahLiehu = karta.Katalog.PercentoLiehu
                    ' Quantity and grams per piece must be set before the detail blocks, because
                    ' the carton, hectolitre and gram calculations below read them from this row.
                    kartaZoznam.Mnozstvo = DajMnozstvo(emk, karta)
                    kartaZoznam.GramKus = DajGramKus(emk, karta)

                    kartaZoznam.ZaciatocnyStav = New tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail(Me.Uow)
                    ' The opening stock is the card's stock for period mesiac - 1, so January
                    ' passes 0.
                    kartaZoznam.ZaciatocnyStav.PocetKs = karta.DajStavObdobie(mesiac - 1)
                    ' Each block stores its piece count first; the carton and hectolitre values
                    ' are derived from that count, so the assignment order within a block matters.
                    kartaZoznam.ZaciatocnyStav.PocetKartonov = VypocitajPocetKartonov(emk, kartaZoznam, kartaZoznam.ZaciatocnyStav.PocetKs)
                    kartaZoznam.ZaciatocnyStav.MnozstvoVHl = Vypocitaj100PercentnuHladinuAlkoholu(emk, kartaZoznam.ZaciatocnyStav.PocetKs, kartaZoznam.Mnozstvo, kartaZoznam.ObsahLiehu)

                    kartaZoznam.Prijem = New tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail(Me.Uow)
                    kartaZoznam.Prijem.PocetKs = DajPrijemZaObdobie(karta, mesiac)
                    kartaZoznam.Prijem.PocetKartonov = VypocitajPocetKartonov(emk, kartaZoznam, kartaZoznam.Prijem.PocetKs)
                    kartaZoznam.Prijem.MnozstvoVHl = Vypocitaj100PercentnuHladinuAlkoholu(emk, kartaZoznam.Prijem.PocetKs, kartaZoznam.Mnozstvo, kartaZoznam.ObsahLiehu)

                    kartaZoznam.VydajMimoEU = New tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail(Me.Uow)
                    ' The final False/True argument selects outside-EU or into-EU sales, each
                    ' paired with its own VAT-member setting.
                    kartaZoznam.VydajMimoEU.PocetKs = DajVydajZaObdobie(karta, mesiac, dphClenkyMimoEu, False)
                    kartaZoznam.VydajMimoEU.PocetKartonov = VypocitajPocetKartonov(emk, kartaZoznam, kartaZoznam.VydajMimoEU.PocetKs)
                    kartaZoznam.VydajMimoEU.MnozstvoVHl = Vypocitaj100PercentnuHladinuAlkoholu(emk, kartaZoznam.VydajMimoEU.PocetKs, kartaZoznam.Mnozstvo, kartaZoznam.ObsahLiehu)
                    ' Gram figures are computed only for the two sales blocks; opening, receipt
                    ' and closing leave GramVydaj unset.
                    kartaZoznam.VydajMimoEU.GramVydaj = VypocitajGramVydaj(emk, kartaZoznam, kartaZoznam.VydajMimoEU.PocetKs)

                    kartaZoznam.VydajDoEU = New tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail(Me.Uow)
                    kartaZoznam.VydajDoEU.PocetKs = DajVydajZaObdobie(karta, mesiac, dphClenkyEu, True)
                    kartaZoznam.VydajDoEU.PocetKartonov = VypocitajPocetKartonov(emk, kartaZoznam, kartaZoznam.VydajDoEU.PocetKs)
                    kartaZoznam.VydajDoEU.MnozstvoVHl = Vypocitaj100PercentnuHladinuAlkoholu(emk, kartaZoznam.VydajDoEU.PocetKs, kartaZoznam.Mnozstvo, kartaZoznam.ObsahLiehu)
                    kartaZoznam.VydajDoEU.GramVydaj = VypocitajGramVydaj(emk, kartaZoznam, kartaZoznam.VydajDoEU.PocetKs)

                    kartaZoznam.KonecnyStav = New tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail(Me.Uow)
                    ' Closing stock is a balance, not a lookup. Example: opening 120 + receipt 50
                    ' - outside EU 30 - into EU 20 = 120 pieces.
                    kartaZoznam.KonecnyStav.PocetKs = kartaZoznam.ZaciatocnyStav.PocetKs + kartaZoznam.Prijem.PocetKs - kartaZoznam.VydajMimoEU.PocetKs - kartaZoznam.VydajDoEU.PocetKs
                    kartaZoznam.KonecnyStav.PocetKartonov = VypocitajPocetKartonov(emk, kartaZoznam, kartaZoznam.KonecnyStav.PocetKs)
                    kartaZoznam.KonecnyStav.MnozstvoVHl = Vypocitaj100PercentnuHladinuAlkoholu(emk, kartaZoznam.KonecnyStav.PocetKs, kartaZoznam.Mnozstvo, kartaZoznam.ObsahLiehu)

                    ' Runs only after all five blocks are filled, so it sees the complete row
                    ' before the row is added and grouped.
                    UpravKartonyVsKusy(emk, kartaZoznam)
                    vSS.Karty.Add(kartaZoznam)
                Next

                'GROUP BY 
                Dim kartyGData = (From a In vSS.Karty Group By a.Nazov, a.ObsahLiehu, a.Mnozstvo, a.GramKus
                    Into g = Group
                    Select New tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKarta(Me.Uow) With {.Nazov = g.First.Nazov, .ObsahLiehu = g.First.ObsahLiehu, .Mnozstvo = g.First.Mnozstvo, .GramKus = g.First.GramKus,
                    .ZaciatocnyStav = New tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail(Me.Uow) With {.PocetKs = g.Sum(Function(s) s.ZaciatocnyStav.PocetKs), .PocetKartonov = g.Sum(Function(s) s.ZaciatocnyStav.PocetKartonov), .MnozstvoVHl = g.Sum(Function(s) s.ZaciatocnyStav.MnozstvoVHl)},
                    .Prijem = New tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail(Me.Uow) With {.PocetKs = g.Sum(Function(s) s.Prijem.PocetKs), .PocetKartonov = g.Sum(Function(s) s.Prijem.PocetKartonov), .MnozstvoVHl = g.Sum(Function(s) s.Prijem.MnozstvoVHl)},
                    .VydajMimoEU = New tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail(Me.Uow) With {.PocetKs = g.Sum(Function(s) s.VydajMimoEU.PocetKs), .PocetKartonov = g.Sum(Function(s) s.VydajMimoEU.PocetKartonov), .MnozstvoVHl = g.Sum(Function(s) s.VydajMimoEU.MnozstvoVHl), .GramVydaj = g.Sum(Function(s) s.VydajMimoEU.GramVydaj)},
                    .VydajDoEU = New tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail(Me.Uow) With {.PocetKs = g.Sum(Function(s) s.VydajDoEU.PocetKs), .PocetKartonov = g.Sum(Function(s) s.VydajDoEU.PocetKartonov), .MnozstvoVHl = g.Sum(Function(s) s.VydajDoEU.MnozstvoVHl), .GramVydaj = g.Sum(Function(s) s.VydajDoEU.GramVydaj)},
                    .KonecnyStav = New tMesacnyVykazKSpotrebnejDani.tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail(Me.Uow) With {.PocetKs = g.Sum(Function(s) s.KonecnyStav.PocetKs), .PocetKartonov = g.Sum(Function(s) s.KonecnyStav.PocetKartonov), .MnozstvoVHl = g.Sum(Function(s) s.KonecnyStav.MnozstvoVHl)}}).ToList()

                ' The grouped list replaces the per-card list. Cards that agree on name, alcohol
                ' content, quantity and grams per piece collapse into one row whose blocks are
                ' sums. Example: two such cards with opening stock 10 and 15 become one row with
                ' 25. Closing cartons are summed from the per-card values rather than recalculated
                ' from the summed pieces.
                vSS.Karty = kartyGData

                ' A group is added even when no cards matched it, giving an empty row list.
                vykazSd.Skupiny.Add(vSS)
            Next
            ' The statement is added after all of its groups have been built.
            kolekciaRiadkovVykazuSd.Add(vykazSd)
        Next

        ' With the single-type list above, the result always contains exactly one statement.
        Return kolekciaRiadkovVykazuSd
    End Function
 End Class

End Namespace
