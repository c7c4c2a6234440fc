' Builds an in-memory stock and average-price comparison report for a selected recalculation date
' and returns it by appending rows to a caller's display collection. The single routine loads
' pre-computed FIFO movement rows, turns each into a report row, and sums them per card. It then
' overwrites each card's stock and price from the card's monthly slot. Cards from the selected
' warehouses that had no movements but still hold stock are added next. Finally it hands over
' either the per-card rows or a list reduced to catalog number and name. Progress text goes to the
' shared wait box in eight numbered steps, and the last call closes it.
Option Compare Text

Imports System.Runtime.InteropServices
Imports DevExpress.Data.ExpressionEditor
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraExport.Xls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit.UI
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet.Formatting.Configurations
Imports DevExpress.XtraSpreadsheet.Layout
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.EcoSunExtensionMethods
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.GridView1

Namespace EcoSun.Win.Fenrevel

Partial Public Class TlacakFifoWelbenex
    Inherits TlacakEcoSun

#Region "Poromoná kalkulácia"
    ''' <summary>
    ''' The result goes only into col, which is never cleared here, so repeated calls append. When
    ''' rozdiely is False, col gets one row per card with summed quantities, stock, price and value.
    ''' When it is True, col gets one row per distinct catalog number and name pair, with an empty
    ''' Sklad and no quantities. All rows are created in Uow.
    ''' </summary>
    Private Sub TlacakFifoPorovnaniePC(col As XPCollectionSunDisplay, rozdiely As Boolean)


        Dim OdDatum As Date = BDateEditOdDatumu.EditValue
        Dim DoDatum As Date = BDateEditPoDatum.EditValue
        ' Prepocet drives both which monthly stock and price slot is read and the special year-end
        ' handling below; OdDatum and DoDatum are only copied onto the rows.
        Dim Prepocet As Date = BDateEditPrepocetKdatumu.EditValue

        ' When checked, step 4 leaves out cards whose catalog number ends in "R".
        Dim JeRezanie As Boolean = Me.CheckEditRezanie.Checked
        ' Slot index 1–12 is the recalculation month, and 0 selects the "00" slot. For example,
        ' 15.3.2023 gives 3, 15.3.2021 gives 0 (year before 2022), and 1.1.2024 gives 0 (first of
        ' January). No other value is possible, so the Select Case below covers every outcome.
        Dim EcoSunOkamzitySklad As Integer = Prepocet.Month
        If Prepocet.Year < 2022 Then
            EcoSunOkamzitySklad = 0
        End If
        If Prepocet.Day = 1 And Prepocet.Month = 1 Then
            EcoSunOkamzitySklad = 0
        End If

        ' Both conditions admit any date, so every tPomFifoP row is loaded into memory; all later
        ' grouping runs in LINQ to Objects.
        Dim polie_pom = (From x In Uow.Query(Of tPomFifoP)() Where x.Datum.Date >= Date.MinValue
                         Where x.Datum.Date >= Date.MinValue).ToList

        Obnedor.Fw.Win.Info.Cakaj(True, "1/8. Vyberám doklady")

        ' Quantities are copied one to one from the movement row, except that Kusy_VyPredaj fills
        ' three sale fields and Kusy_BonusVydaj fills two bonus fields. TZ_vo and KusyNokamstav
        ' start at 0. OkamStav here is only a fallback that step 3 overwrites for every card it
        ' finds.
        Dim polie_nove = (From line In polie_pom
                          Select New tTlacakFifoWelbenex(Uow) With {
                              .KartaOID = line.KartaOID,
                              .KartaCmat = line.Cmat,
                              .KartaNazov = line.Nazov,
                              .Sklad = line.Sklad,
                              .DatumK = Prepocet,
                              .DatumOD = OdDatum,
                              .DatumDO = DoDatum,
                              .Kus_Ang = line.Kusy_Ang,
                              .Kus_Pred = line.Kusy_Pred,
                              .ZaradPP = line.Kusy_PrijemPrevod,
                              .VyraPP = line.Kusy_VyPrevod,
                              .ZaradInv = line.Kusy_PrijemInv,
                              .VyraInv = line.Kusy_VyInv,
                              .VyraPreb = line.Kusy_Preb,
                              .ZaradMani = line.Kusy_PrijemMan,
                              .VyraMani = line.Kusy_VyMan,
                              .Pri_PN = line.Kusy_PrijemPN,
                              .Pri_PV = line.Kusy_PrijemPV,
                              .Vypre_VP = line.Kusy_VyPredaj,
                              .Vypre_Kusy_Por = line.Kusy_VyPredaj,
                              .Vypre_Kusy_VPother = line.Kusy_VyPredaj,
                              .Bonus_in = line.Kusy_BonusPrijem,
                              .Bonus_out = line.Kusy_BonusVydaj,
                              .Bonus_nespotreba = line.Kusy_BonusVydaj,
                              .TZ_vo = 0,
                              .OkamStav = line.Kusy_Ost,
                              .KusyNokamstav = 0
                              }).ToList

        Obnedor.Fw.Win.Info.Cakaj(True, "2/8. Sumujem doklady")


        ' Rows of the same card are collapsed so each KartaOID/KartaCmat pair appears once with
        ' every quantity summed. Name and Sklad come from the first row of the group, and
        ' CenaPriem is left unset until step 3.
        Dim polie_group = (From line In polie_nove
                           Group By line.KartaOID, line.KartaCmat
                                    Into Group
                           Select New tTlacakFifoWelbenex(Uow) With {
                               .KartaOID = KartaOID,
                               .KartaCmat = KartaCmat,
                               .KartaNazov = Group.First().KartaNazov,
                               .DatumK = Prepocet,
                               .DatumOD = OdDatum,
                               .DatumDO = DoDatum,
                               .Sklad = Group.First().Sklad,
                               .Kus_Ang = Group.Sum(Function(line) line.Kus_Ang),
                                .Kus_Pred = Group.Sum(Function(line) line.Kus_Pred),
                                .ZaradPP = Group.Sum(Function(line) line.ZaradPP),
                                .VyraPP = Group.Sum(Function(line) line.VyraPP),
                                .ZaradInv = Group.Sum(Function(line) line.ZaradInv),
                                .VyraInv = Group.Sum(Function(line) line.VyraInv),
                                .VyraPreb = Group.Sum(Function(line) line.VyraPreb),
                                .ZaradMani = Group.Sum(Function(line) line.ZaradMani),
                                .VyraMani = Group.Sum(Function(line) line.VyraMani),
                                .Pri_PN = Group.Sum(Function(line) line.Pri_PN),
                                .Pri_PV = Group.Sum(Function(line) line.Pri_PV),
                                .Vypre_VP = Group.Sum(Function(line) line.Vypre_VP),
                                .Vypre_Kusy_Por = Group.Sum(Function(line) line.Vypre_Kusy_Por),
                                .Vypre_Kusy_VPother = Group.Sum(Function(line) line.Vypre_Kusy_VPother),
                                .Bonus_in = Group.Sum(Function(line) line.Bonus_in),
                                .Bonus_out = Group.Sum(Function(line) line.Bonus_out),
                                .Bonus_nespotreba = Group.Sum(Function(line) line.Bonus_nespotreba),
                                .TZ_vo = Group.Sum(Function(line) line.TZ_vo),
                                .OkamStav = Group.Sum(Function(line) line.OkamStav),
                                .KusyNokamstav = 0
                            }).ToList

        Obnedor.Fw.Win.Info.Cakaj(True, "3/8. Doplním okamžitý stav a priemerné ceny")

        Dim karta As tKarta
        Dim poporovnaniecount As Integer = 0
        Dim i = 0
        poporovnaniecount = polie_group.Count
        i = 0
        Dim TextNaBox As String = "3/8. Doplním okamžitý stav a priemerné ceny"
        For Each line In polie_group
            ' A line whose card is not found keeps its summed Kusy_Ost stock, no average price and
            ' no Kusy_xmj2 value.
            karta = Uow.FindObjectByOid(Of tKarta)(line.KartaOID, False)
            If Not (karta Is Nothing) Then

                ' i counts only found cards, so the shown progress can end below
                ' poporovnaniecount.
                i = i + 1
                ' True exactly when i is a multiple of 100. For example, i=200 gives 2-2=0, while
                ' i=150 gives 1.5-CInt(1.5)=1.5-2, which is not 0. The wait box is therefore
                ' refreshed every hundred cards.
                If i / 100 - CInt(i / 100) = 0 Then
                    TextNaBox = "3/8. Doplním okamžitý stav a priemerné ceny : " + i.ToString + "/" + poporovnaniecount.ToString
                    Obnedor.Fw.Win.Info.Cakaj(True, TextNaBox)
                End If

                ' Overwritten by the Select Case below in every case, because the slot index is
                ' always 0–12.
                line.OkamStav = karta.Stav

                ' Stock and average price are taken from the same numbered slot, so quantity and
                ' price refer to the same period.
                Select Case EcoSunOkamzitySklad
                    Case 1
                        line.CenaPriem = karta.Katalog.CenaPriem01
                        line.OkamStav = karta.Stav01
                    Case 2
                        line.CenaPriem = karta.Katalog.CenaPriem02
                        line.OkamStav = karta.Stav02
                    Case 3
                        line.CenaPriem = karta.Katalog.CenaPriem03
                        line.OkamStav = karta.Stav03
                    Case 4
                        line.CenaPriem = karta.Katalog.CenaPriem04
                        line.OkamStav = karta.Stav04
                    Case 5
                        line.CenaPriem = karta.Katalog.CenaPriem05
                        line.OkamStav = karta.Stav05
                    Case 6
                        line.CenaPriem = karta.Katalog.CenaPriem06
                        line.OkamStav = karta.Stav06
                    Case 7
                        line.CenaPriem = karta.Katalog.CenaPriem07
                        line.OkamStav = karta.Stav07
                    Case 8
                        line.CenaPriem = karta.Katalog.CenaPriem08
                        line.OkamStav = karta.Stav08
                    Case 9
                        line.CenaPriem = karta.Katalog.CenaPriem09
                        line.OkamStav = karta.Stav09
                    Case 10
                        line.CenaPriem = karta.Katalog.CenaPriem10
                        line.OkamStav = karta.Stav10
                    Case 11
                        line.CenaPriem = karta.Katalog.CenaPriem11
                        line.OkamStav = karta.Stav11
                    Case 12
                        line.CenaPriem = karta.Katalog.CenaPriem12
                        line.OkamStav = karta.Stav12
                    Case Else
                        line.CenaPriem = karta.Katalog.CenaPriem00
                        line.OkamStav = karta.Stav00
                End Select


                ' For 31.12.2021 the slot index is 0, since the year is before 2022. Price
                ' therefore stays CenaPriem00, but stock is switched to the December slot Stav12.
                If Prepocet.Year = 2021 And Prepocet.Month = 12 And Prepocet.Day = 31 Then
                    line.OkamStav = karta.Stav12
                End If

                ' The catalog name replaces the name taken from the first movement row.
                line.KartaNazov = karta.Katalog.Nazov

                ' Stock value is quantity times average price, for example 12 pcs × 2.50 = 30.00.
                ' It is computed after any year-end override so that the overridden stock is used.
                line.Kusy_xmj2 = line.OkamStav * line.CenaPriem
                line.DatumK = Prepocet
                line.DatumOD = OdDatum
                line.DatumDO = DoDatum

            End If

        Next

        Obnedor.Fw.Win.Info.Cakaj(True, "4/8. Vyberám karty do skladov 01,11,03,13,21,23")
        Dim zoznam_kariet_oid As List(Of Guid)

        If JeRezanie = False Then
            ' The warehouse filter is a substring test against the combo's EditValue text, so any
            ' Sklad.Cislo contained anywhere in that text matches. Only cards of Typ 0 or 1 are
            ' taken, ordered by Oid.
            Dim KartaVyber = (From kar As tKarta In New XPQuery(Of tKarta)(Uow) Where (Me.BCheckedComboBoxVyberSkladovPriemer.EditValue.ToString.Contains(kar.Sklad.Cislo)) And (kar.Typ = 1 Or kar.Typ = 0) Order By kar.Oid Select kar.Oid).ToList
            zoznam_kariet_oid = KartaVyber
        Else
            ' Same selection without ordering, also dropping cards whose catalog number's last
            ' character is "R".
            Dim KartaVyber = (From kar As tKarta In New XPQuery(Of tKarta)(Uow) Where (Me.BCheckedComboBoxVyberSkladovPriemer.EditValue.ToString.Contains(kar.Sklad.Cislo)) And (kar.Typ = 1 Or kar.Typ = 0) And (kar.Katalog.Cislo.Substring(kar.Katalog.Cislo.Length - 1, 1) <> "R") Select kar.Oid).ToList
            zoznam_kariet_oid = KartaVyber
        End If

        poporovnaniecount = zoznam_kariet_oid.Count
        i = 0
        Obnedor.Fw.Win.Info.Cakaj(True, "5/8. Pridávam karty")
        ' Adds cards that had no movements in the FIFO data, so stock that did not move still
        ' appears in the report.
        For Each ka In zoznam_kariet_oid
            ' spravime karty
            Dim Pridat As Boolean = False
            ' Linear scan of polie_group for each candidate, so the cost grows with candidates ×
            ' report rows.
            Dim PridatKartasPolozkami = (From line In polie_group Where line.KartaOID = ka).Any
            If PridatKartasPolozkami = False Then
                karta = Uow.FindObjectByOid(Of tKarta)(ka, False)
                Pridat = True
                ' Counts every card missing from the report, including ones later skipped for zero
                ' stock.
                i = i + 1
                If i / 100 - CInt(i / 100) = 0 Then
                    TextNaBox = "5/8. Pridávam karty : " + i.ToString + "/" + poporovnaniecount.ToString
                    Obnedor.Fw.Win.Info.Cakaj(True, TextNaBox)
                End If
                ' Filled with the same slot and year-end rules as step 3, but movement quantities
                ' stay at their defaults because the card had no movement rows.
                Dim prenos = New tTlacakFifoWelbenex(Uow)


                prenos.KartaOID = karta.Oid
                prenos.KartaCmat = karta.Katalog.Cislo
                prenos.KartaNazov = karta.Katalog.Nazov
                prenos.OkamStav = karta.Stav
                Select Case EcoSunOkamzitySklad
                    Case 1
                        prenos.CenaPriem = karta.Katalog.CenaPriem01
                        prenos.OkamStav = karta.Stav01
                    Case 2
                        prenos.CenaPriem = karta.Katalog.CenaPriem02
                        prenos.OkamStav = karta.Stav02
                    Case 3
                        prenos.CenaPriem = karta.Katalog.CenaPriem03
                        prenos.OkamStav = karta.Stav03
                    Case 4
                        prenos.CenaPriem = karta.Katalog.CenaPriem04
                        prenos.OkamStav = karta.Stav04
                    Case 5
                        prenos.CenaPriem = karta.Katalog.CenaPriem05
                        prenos.OkamStav = karta.Stav05
                    Case 6
                        prenos.CenaPriem = karta.Katalog.CenaPriem06
                        prenos.OkamStav = karta.Stav06
                    Case 7
                        prenos.CenaPriem = karta.Katalog.CenaPriem07
                        prenos.OkamStav = karta.Stav07
                    Case 8
                        prenos.CenaPriem = karta.Katalog.CenaPriem08
                        prenos.OkamStav = karta.Stav08
                    Case 9
                        prenos.CenaPriem = karta.Katalog.CenaPriem09
                        prenos.OkamStav = karta.Stav09
                    Case 10
                        prenos.CenaPriem = karta.Katalog.CenaPriem10
                        prenos.OkamStav = karta.Stav10
                    Case 11
                        prenos.CenaPriem = karta.Katalog.CenaPriem11
                        prenos.OkamStav = karta.Stav11
                    Case 12
                        prenos.CenaPriem = karta.Katalog.CenaPriem12
                        prenos.OkamStav = karta.Stav12
                    Case Else
                        prenos.CenaPriem = karta.Katalog.CenaPriem00
                        prenos.OkamStav = karta.Stav00
                End Select
                If Prepocet.Year = 2021 And Prepocet.Month = 12 And Prepocet.Day = 31 Then
                    prenos.OkamStav = karta.Stav12
                End If
                ' Unlike step 3, Sklad comes from the card itself, not from a movement row.
                prenos.Sklad = karta.Sklad.Cislo

                prenos.Kusy_xmj2 = prenos.OkamStav * prenos.CenaPriem
                prenos.DatumK = Prepocet
                prenos.DatumOD = OdDatum
                prenos.DatumDO = DoDatum
                ' A card without movements is added only when it holds stock in the selected slot;
                ' zero-stock cards are skipped.
                If prenos.OkamStav = 0 Then
                    Pridat = False
                End If

                If Pridat Then
                    polie_group.Add(prenos)
                End If
            End If
        Next

        Obnedor.Fw.Win.Info.Cakaj(True, "6/8. Pripojím karty")

        ' Grouped rows, plus any added cards, go to col unchanged.
        If rozdiely = False Then
            col.AddRange(polie_group)
        End If

        If rozdiely Then
            Obnedor.Fw.Win.Info.Cakaj(True, "7/8. Suctujem karty")


            ' Collapses the rows by catalog number and name, so cards with the same catalog number
            ' in different warehouses yield one row. The new rows carry only KartaCmat, KartaNazov
            ' and an empty Sklad; sums, stock, price and dates are not copied.
            Dim polie_group2 = (From line In polie_group
                                Group By line.KartaCmat,
                                        line.KartaNazov
                                    Into Group
                                Select New tTlacakFifoWelbenex(Uow) With {
                                         .KartaCmat = KartaCmat,
                                        .KartaNazov = KartaNazov,
                                        .Sklad = ""
                                    }).ToList


            col.AddRange(polie_group2)
        End If


        ' Passing False ends the wait display opened by the earlier calls.
        Obnedor.Fw.Win.Info.Cakaj(False, "8/8. Koniec.")
    End Sub
#End Region

End Class
End Namespace
