' Adds two toolbar handlers to a grid panel of documents. The price correction gathers the marked
' documents that have linked FS documents, picks the FS lines that point to an OPF line but have a
' zero unit price, and asks before changing anything. It then sets their prices, saves,
' recalculates every affected stock card and saves again, all in one unit of work, and reports the
' counts in an alert. The export handler passes 1 to ExportTXTLIRA.
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraTreeList.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

Partial Class uPanelGridOVPFD
    Inherits ObneDor.Fw.Win.uPanelGrid

#Region " Opravy "

    Private Sub BarButtonItemOpravaPriemCien_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOpravaPriemCien.ItemClick

        Dim oApp As AplikaciaDataEcosun = oAplikaciaData
        Using oUow As New UnitOfWorkEcoSun(oApp)

            SpolFun.WaitForStartApp(True, "Oprava príjmových dokladov", "ČP", Nothing, Nothing, False)

            Dim objekty = DajOznacene("Opraviť ceny na DL z označených objednávok", "Opraviť", oUow,
                                     False, False, False, False, eTypVyberu.Nemenit)

            ' If nothing is returned, dklsOPF stays Nothing and the whole correction is skipped.
            ' Only documents with at least one linked FS document are kept.
            Dim dklsOPF = objekty?.Cast(Of tDokladOVPFD).Where(Function(x) x.DokladyFS.Count > 0)

            If dklsOPF IsNot Nothing Then

                ' Collects the Oids of OPF lines that have a related order set.
                Dim PolozkyOPF As List(Of Guid) = dklsOPF.SelectMany(Function(d) d.Polozky.Cast(Of tPolOPF)).
                    Where(Function(p) p.SuvisiacaOBJ IsNot Nothing).Select(Function(p) p.Oid)?.ToList
                Dim chybnePolozky As List(Of tPolFS) = dklsOPF.SelectMany(Function(d) d.DokladyFS.Cast(Of tDokladOPF2FS)).
                    SelectMany(Function(f) f.DokladFS.Polozky.Cast(Of tPolFS)).
                    Where(Function(p) p.PolozkaOPF <> Guid.Empty AndAlso p.Cena_mj = 0)?.ToList

                ' The group join with DefaultIfEmpty gives Guid.Empty for FS lines with no match,
                ' and the Where then drops them. An FS line pointing to OPF line A with an order
                ' is kept, while one pointing to line B without an order is dropped.
                Dim chybnePolozkyOPF As List(Of tPolFS) = (From polfs In chybnePolozky
                                                           Group Join polopf In PolozkyOPF On polfs.PolozkaOPF Equals polopf Into polozky = Group
                                                           From p In polozky.DefaultIfEmpty
                                                           Where p <> Guid.Empty
                                                           Select polfs)?.Distinct.ToList

                If Info.Yn($"Bolo nájdených {chybnePolozkyOPF?.Count} chybných položiek. Chcete ich opraviť a následne prepočítať priemernú cenu?") Then

                    For Each p As tPolFS In chybnePolozkyOPF
                        p.NastavCenuSDphOnChanged(p.CenaBezDph)
                        p.AplikacnaLogikaVypnuta = True
                    Next

                    ' Saves the corrected prices before the stock cards are recalculated. The
                    ' second commit saves the results of the recalculation.
                    oUow.CommitChanges()

                    ' Distinct makes sure a card shared by several lines is recalculated only
                    ' once.
                    Dim karty2 = (From p In chybnePolozkyOPF Where p.SkladKarta IsNot Nothing Select p.SkladKarta)?.Distinct

                    karty2?.ForEach(Sub(k) k.PrepocetJednejKomplet(False))

                    oUow.CommitChanges()

                    Dim sprava As New DevExpress.XtraBars.Alerter.AlertInfo("Oprava dokladov", $"Bolo opravených {chybnePolozkyOPF?.Count} položiek a {karty2?.Count} kariet.")

                    Dim MF As frmMDIEcoSunMain = AplikaciaWin.MainForm
                    ' Alert settings are switched to (False, False) only while this message is
                    ' shown, and the previous settings are restored afterwards.
                    Dim PovoleneAlerty = SpolFunES.ZmenNastavenieAlert(MF.AlertControl1, New Tuple(Of Boolean, Boolean)(False, False))
                    MF.AlertControl1.Show(AplikaciaWin.MainForm, sprava)
                    SpolFunES.ZmenNastavenieAlert(MF.AlertControl1, PovoleneAlerty)

                End If

            End If

            ' Closes the wait form and refreshes the grid, whether or not anything was corrected.
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

            RefreshGrid()
        End Using

    End Sub

#End Region   ' Opravy

#Region " Podklady pre Lira "

    Private Sub BarButtonItemExportOvLIRA_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportOvLIRA.ItemClick
        ExportTXTLIRA(1)
    End Sub

#End Region

End Class

End Namespace
