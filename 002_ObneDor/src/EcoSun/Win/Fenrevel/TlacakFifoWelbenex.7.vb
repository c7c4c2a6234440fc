' Recalculates FIFO stock valuation into the helper tables tPomFifoV, tPomFifoP and tPomFifoF when
' the FIFO button is clicked. The handler reads the target date and options from the form and
' checks the date against the configured accounting year. It clears earlier results but keeps rows
' marked importFOX, then walks each accounting year from 2022 up to the target date. For each year
' it loads that year's warehouse document lines once and hands subsets, the decimal count and the
' year's unit of work to the Prepocet methods in a fixed sequence ending with PrepocetFifoF.
' Option Compare Text makes VB string comparisons in the file case-insensitive.
Option Compare Text

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakFifoWelbenex
        Inherits TlacakEcoSun

        Private Sub BSimpleButtonFIFO_Click(sender As Object, e As EventArgs) Handles BSimpleButtonFIFO.Click
            '8.6.2023 Zoptimalizovane aby nacitavalo len tie roky od ktorych sa robi prepocet.

            Dim FilterRozsirenySkladTextVI As DevExpress.XtraEditors.Controls.CheckedListBoxItemCollection = BCheckedComboBoxVyberSkladovFifo.Properties.Items
            Dim FilterRozsirenySkladTextPrijem As DevExpress.XtraEditors.Controls.CheckedListBoxItemCollection = BCheckedComboBoxVyberSkladovPriemer.Properties.Items
            Dim FilterRozsirenySkladText2VI As DevExpress.XtraEditors.Controls.CheckedListBoxItemCollection = BCheckedComboBoxDokladyVI.Properties.Items
            Dim FilterRozsirenySkladText2PI As DevExpress.XtraEditors.Controls.CheckedListBoxItemCollection = BCheckedComboBoxDokladyPI.Properties.Items
            ' Target date CÚ; every document date below is bounded by its day.
            Dim CÚ As DateTime = CDate(BDateEditPrepocetKdatumu.EditValue)
            Dim bRezanie As Boolean = CheckEditRezanie.Checked
            Dim bDesatiny As Boolean = CheckEditDesatiny.Checked

            ' Precision passed to every recalculation step: 2 normally, 5 when the decimals option
            ' is checked.
            Dim iDesatiny As Integer = 2
            If bDesatiny Then
                iDesatiny = 5
            End If

            Dim e1 As DevExpress.XtraEditors.Controls.CheckedListBoxItem = BCheckedComboBoxDokladyPI.Properties.Items(0)

            BCheckedComboBoxDokladyPI.GetCheckedValues(True, False, False)

            ' Dates before 2022 are not recalculated. Instead the tables are reset to their
            ' imported state: rows of any processing year other than importFOX are deleted, and
            ' Kusy_f is restored from Kusy_fo.
            If CÚ.Year < 2022 Then
                Vystraha("Prepočty až od roku 2022. Koniec.", "Návrat k 31.12.2021.")
                Cakaj(True, "Mažeme údaje z ECOSUNu.")
                Uow.Delete(Of tPomFifoV)(CriteriaOperator.Parse("RokSpracovania<>? ", "importFOX"))
                Uow.Delete(Of tPomFifoP)(CriteriaOperator.Parse("RokSpracovania<>? ", "importFOX"))
                Uow.Delete(Of tPomFifoF)(CriteriaOperator.Parse("RokSpracovania<>? ", "importFOX"))
                Uow.ExecuteNonQuery("Update tPomFifop set Kusy_f = Kusy_fo")
                Cakaj(False, "Koniec mazania.")
                Exit Sub
            End If

            ' For a calendar year only the year numbers are compared. For example, CÚ 15.03.2023
            ' with a year starting 01.01.2023 passes, but 2024 would stop. Other years rely on
            ' ObsahujeDatum.
            If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                If CÚ.Year <> Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Year Then
                    Vystraha("Rok prepočtu " & CÚ.Date.ToString("dd.MM.yyyy") & " a nastavený rok " & Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Year.ToString & " sa nezhodujú.", "Nepočítam ....")
                    Exit Sub
                End If
            Else
                If Not Uow.AplikaciaData.ROT.AppRok.ObsahujeDatum(CÚ) Then
                    Vystraha("Dátum prepočtu " & CÚ.Date.ToString("dd.MM.yyyy") & " nepatrí do nastaveného účtovného roka " & Uow.AplikaciaData.ROT.AppRok.Rok & ".", "Nepočítam ....")
                    Exit Sub
                End If
            End If

            Dim lVarovanie As String = ""

            Dim oUoRoka As ObneDor.Fw.Data.UnitOfWorkSun
            Dim lPreOnError As Boolean
            Dim lError As Boolean = False

            ' A DateTime equal to Nothing is its default value, so this treats an unset date as
            ' missing.
            If CÚ = Nothing Then
                lVarovanie = lVarovanie & "K dátumu. "
                lError = True
            End If
            Dim lPreventivneZrusilDoklad As Boolean = False
            Dim lGranulovane As Boolean
            If lError Then
                Vystraha("Nevyplnene:" & lVarovanie & " Koniec.")
            Else
                'tu sa maze table tPomFifoV
                Cakaj(True, "Mažeme údaje z ECOSUNu")
                ' Same reset as the pre-2022 branch, so each run starts from the imported rows
                ' only instead of adding to the previous run's results.
                Uow.Delete(Of tPomFifoV)(CriteriaOperator.Parse("RokSpracovania<>? ", "importFOX"))
                Uow.Delete(Of tPomFifoP)(CriteriaOperator.Parse("RokSpracovania<>? ", "importFOX"))
                Uow.Delete(Of tPomFifoF)(CriteriaOperator.Parse("RokSpracovania<>? ", "importFOX"))
                Uow.ExecuteNonQuery("Update tPomFifop set Kusy_f = Kusy_fo")
                ' Picks the years whose start year lies between 2022 and the target year, ordered
                ' by name. For a CÚ in 2023 that gives the 2022 and 2023 years. Each one is
                ' processed with its own unit of work from DajUowRoka.
                Dim oRoky As List(Of String) = New XPQuery(Of tUctovnyRok)(Uow).Where(Function(Roky) Roky.Zaciatok.Year >= 2022 And Roky.Zaciatok.Year <= CÚ.Year).Select(Function(Roky) Roky.Nazov).OrderBy(Function(Nazov) Nazov).ToList
                For Each RounderKeep As String In oRoky

                    oUoRoka = DatoveFunkcieEcosun.DajUowRoka(RounderKeep, Uow, False, "1")
                    Cakaj(True, "Vyberáme údaje z roku " & RounderKeep)
                    ' Keeps only delivery-note documents (DL) dated up to the target day whose
                    ' warehouse card has a warehouse and type 0, 1 or 2.
                    Dim oCoSkladom As IQueryable(Of tPolFS) = oUoRoka.Query(Of tPolFS)().Where(Function(x) x.DokladFS.Datum.Date <= CÚ.Date And x.DokladFS.DL = True _
                                                    And x.SkladKarta.Sklad IsNot Nothing _
                                                    And (x.SkladKarta.Typ = 0 Or x.SkladKarta.Typ = 1 Or x.SkladKarta.Typ = 2))
                    oCoSkladom = oCoSkladom.Where(Function(x) x.DokladFS.Datum.Date <= CÚ.Date And x.DokladFS.DL = True _
                                                    And x.SkladKarta.Sklad IsNot Nothing _
                                                    And (x.SkladKarta.Typ = 0 Or x.SkladKarta.Typ = 1 Or x.SkladKarta.Typ = 2))

                    ' With the cutting option on, items whose catalog number ends in R are
                    ' excluded.
                    If bRezanie Then
                        oCoSkladom = oCoSkladom.Where(Function(x) x.Katalog.Cislo.Substring(x.Katalog.Cislo.Length - 1, 1) <> "R")
                    Else
                        'nic nenastane
                    End If
                    ' Restricts the lines to the warehouses checked in the FIFO selector whenever
                    ' that list has any items.
                    If FilterRozsirenySkladTextVI.Count > 0 Then
                        oCoSkladom = oCoSkladom.Where(Function(x) FilterRozsirenySkladTextVI.GetCheckedValues().Contains(x.SkladKarta.Sklad.Cislo))
                    End If

                    ' Materialized once, so every step filters the same in-memory list without
                    ' querying again.
                    Dim oCoSkladom2 As List(Of tPolFS) = oCoSkladom.ToList()

                    Cakaj(True, "1/8. Začiatok prepočtu." & RounderKeep)
                    Cakaj(True, "2/8. VE faktury " & RounderKeep)
                    ' Tpoh 200 lines are split by Dobropis: invoices go here and credit notes go
                    ' to the next call. Both casts assume the document is of those types.
                    PrepocetFifoVEfakt(oCoSkladom2.Where(Function(a) a.DokladFS IsNot Nothing And DirectCast(a.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Tpoh = 200 And DirectCast(a.DokladFS, ObneDor.EcoSun.Data.tDoklad).Dobropis = False).ToList, iDesatiny, RounderKeep, oUoRoka)
                    Cakaj(True, "3/8. VE dobropisy " & RounderKeep)
                    PrepocetFifoVEdobr(oCoSkladom2.Where(Function(a) a.DokladFS IsNot Nothing And DirectCast(a.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Tpoh = 200 And DirectCast(a.DokladFS, ObneDor.EcoSun.Data.tDoklad).Dobropis = True).ToList, iDesatiny, RounderKeep, oUoRoka)

                    Cakaj(True, "4/8. VI " & RounderKeep)
                    ' The VI and PI subsets are chosen by the predicates DoklFiltraPredajnyFifo
                    ' and DoklFiltraPrijmovySklad rather than by inline conditions.
                    PrepocetFifoVI(oCoSkladom2.Where(Function(a) DoklFiltraPredajnyFifo.Invoke(a)).ToList, iDesatiny, RounderKeep, oUoRoka)
                    Cakaj(True, "5/8. PE " & RounderKeep)
                    PrepocetFifoPE(oCoSkladom2.Where(Function(a) a.DokladFS IsNot Nothing And DirectCast(a.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Tpoh = eTpoh.PE).ToList, iDesatiny, RounderKeep, oUoRoka)
                    Cakaj(True, "6/8. PI " & RounderKeep)
                    PrepocetFifoPI(oCoSkladom2.Where(Function(a) DoklFiltraPrijmovySklad.Invoke(a)).ToList, iDesatiny, RounderKeep, oUoRoka)
                    Cakaj(True, "7/8. FifoF " & RounderKeep)
                    ' Receives no line list. It works from the year's unit of work after the other
                    ' five steps for that year have run.
                    PrepocetFifoF(iDesatiny, RounderKeep, oUoRoka)

                Next

                ' Closes the wait message only after every year has been processed.
                Cakaj(False, "8/8. Koniec prepočtu. ")
            End If

        End Sub
    End Class
End Namespace
