' Fills a print collection for the FIFO report from tPomFifoF records. It reads the date range and
' minimum net price from the form's editors and narrows the query step by step, with extra filters
' chosen by the edited object's JKPOV option and report type. The matching records are loaded
' once, mapped into tTlacakFifoWelbenex rows bound to the same Uow, and appended to the caller's
' collection.
Option Compare Text
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Eco
Imports ObneDor.EcoSun.Data.Storno
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Pu
Imports DevExpress.Data
Imports ObneDor.EcoSun.Data.Pu.Entity
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.EcoSun.Data.Fenrevel.Entity
Imports DevExpress.XtraGrid.Card
Imports System.ComponentModel.DataAnnotations
Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakFifoWelbenex
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    Private Sub TlacakFifoF(col As ObneDor.Fw.Data.XPCollectionSunDisplay)
        Dim DatumOd As Date
        Dim DatumDo As Date
        Dim DatumPrepočty As Date
        Dim NadNakupnouCenou As Decimal
        DatumOd = BDateEditOdDatumu.EditValue
        DatumDo = BDateEditPoDatum.EditValue
        DatumPrepočty = BDateEditPrepocetKdatumu.EditValue
        NadNakupnouCenou = BCalcEditNadNakupnuCenu.EditValue

        Dim kriteria As String
        kriteria = ""
        ' Both sides are cut to whole days, so the range includes both end days: from the 1st to
        ' the 3rd also keeps a record dated the 3rd at 23:59.
        Dim PFifoFQuery As IQueryable(Of tPomFifoF) = From x In Uow.Query(Of tPomFifoF)() Where
                                               x.Datum.Date >= DatumOd.Date And x.Datum.Date <= DatumDo.Date
        ' The price condition is inclusive: with a threshold of 0, every record with a
        ' non-negative CenaBez passes.
        PFifoFQuery = From x In PFifoFQuery Where
               x.Datum.Date >= DatumOd.Date And x.Datum.Date <= DatumDo.Date And x.CenaBez >= NadNakupnouCenou

        ' The Nevyplnene option adds no filter; any other value keeps only rows whose Jkpov is not
        ' empty.
        If (Me.VlastnyEditObject.TlacitJKPOV = eFifoJkpov.Nevyplnene) Then
            kriteria = "Všetky"
        Else
            PFifoFQuery = From x In PFifoFQuery Where
             x.Jkpov <> String.Empty
            kriteria = "Vyplnené"
        End If
        ' For the three receipt report types, records whose Dat_vrat date equals Date.MinValue are
        ' dropped.
        If (Me.VlastnyEditObject.TypZostavy = eFifoZostava.Fifo_prijem3_pol Or Me.VlastnyEditObject.TypZostavy = eFifoZostava.Fifo_prijem3_fifoteb21 Or Me.VlastnyEditObject.TypZostavy = eFifoZostava.Fifo_prijem4_fifoteb212) Then
            PFifoFQuery = From x In PFifoFQuery Where
               x.Dat_vrat.Date <> Date.MinValue
        End If

        ' ToList runs the combined query once, so the projection below works in memory.
        Dim PFifoFColl As IList(Of tPomFifoF) = PFifoFQuery.ToList()

        ' Each row keeps its source record in PFifoF. CenaBez fills both NCenaInt and CenaJedn,
        ' and Hmotnost_Sum fills both Hmotnost and HmotnInt.
        Dim FifoTCol As IList(Of tTlacakFifoWelbenex) = ((From x In PFifoFColl Select New tTlacakFifoWelbenex(Uow) With {.IDPohybu = x.IDPohybu, .Datum = x.Datum, .Druh = x.Druh, .IDKlienta = x.IDKlienta, .Klient = x.Klient, .IčoDic = x.IčoDic, .PFifoF = x, .NCenaInt = x.CenaBez, .CenaJednPo = x.CenaDph, .CenaJedn = x.CenaBez, .Hmotnost = x.Hmotnost_Sum, .HmotnInt = x.Hmotnost_Sum, .CPF = x.CPF})).ToList()

        ' The rows are appended, so anything already in col stays.
        col.AddRange(FifoTCol)

    End Sub

End Class

End Namespace
