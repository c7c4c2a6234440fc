' On the bar button click, rebuilds the odometer and tank chain for all trips of each selected
' row's vehicle. For each selected trip that has a vehicle, it loads every trip of that vehicle
' through the vehicle's own unit of work, sorted ascending by SCOdchod. It then walks them in
' order. The first trip is seeded from the vehicle record, and each later trip starts at the
' previous trip's end reading. Each trip is saved and committed in turn while a wait indicator
' shows.
Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
Public Class uPanelGridKnihaJazdy

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick

        ' Rows are handled one by one, so two selected trips of the same vehicle rebuild the same
        ' chain twice.
        For i = 0 To GridView.SelectedRowsCount - 1

            Dim sc = CType(GridView.GetRow(GridView.GetSelectedRows()(i)), ObneDor.EcoSun.Data.tSluzobnaCesta)

            Dim vozidlo As ObneDor.EcoSun.Data.tMotoroveVozidlo = sc.SCVozidlo

            If vozidlo IsNot Nothing Then

                Dim UOW As ObneDor.EcoSun.Data.UnitOfWorkEcoSun = DirectCast(vozidlo.Session, ObneDor.EcoSun.Data.UnitOfWorkEcoSun)

                ' The ascending SCOdchod order is what defines "previous trip" in the loop below.
                Dim xpc As New ObneDor.Fw.Data.XPCollectionSun(UOW, GetType(ObneDor.EcoSun.Data.tSluzobnaCesta),
                                                             DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                             String.Format("{0}.{1}=?", "SCVozidlo", "Oid"), vozidlo.Oid),
                                                             New DevExpress.Xpo.SortProperty(String.Format("{0}", "SCOdchod"),
                                                                                             DevExpress.Xpo.DB.SortingDirection.Ascending))

                If xpc IsNot Nothing Then
                    If xpc.Count > 0 Then
                        Fw.Win.Info.Cakaj(True, "Aktualizácia knihy jázd")
                        Dim sc1 As ObneDor.EcoSun.Data.tSluzobnaCesta = Nothing
                        Dim sc0 As ObneDor.EcoSun.Data.tSluzobnaCesta = Nothing
                        Dim Nadrz0 As Decimal = 0
                        Dim Tach1 As Decimal = 0
                        For j = 0 To xpc.Count - 1
                            ' Example: VozidloStavTachometer 1000 and trips of 50 and 30 km give
                            ' 1000–1050, then 1050–1080.
                            If j = 0 Then
                                sc1 = DirectCast(xpc.Object(j), ObneDor.EcoSun.Data.tSluzobnaCesta)
                                Nadrz0 = sc1.SCVozidlo.VozidloTachometerPhl
                                sc1.TachometerZaciatok = sc1.SCVozidlo.VozidloStavTachometer
                                sc1.TachometerKoniec = sc1.SCVozidlo.VozidloStavTachometer + sc1.SCPocetKM
                                Tach1 = sc1.TachometerKoniec
                            Else
                                sc0 = DirectCast(xpc.Object(j - 1), ObneDor.EcoSun.Data.tSluzobnaCesta)
                                ' The tank value carries over from the prior trip's StavNadrze;
                                ' sc0 stays Nothing for the first trip.
                                Nadrz0 = sc0.StavNadrze
                                sc1 = DirectCast(xpc.Object(j), ObneDor.EcoSun.Data.tSluzobnaCesta)
                                sc1.TachometerZaciatok = Tach1
                                sc1.TachometerKoniec = Tach1 + sc1.SCPocetKM
                                Tach1 = sc1.TachometerKoniec
                            End If
                            ObneDor.EcoSun.Win.SpolocneFunkcieEsc.NaplnAktualnyStavNadrze(sc1, sc0, Nadrz0)
                            ' Committing per trip means a failure partway leaves earlier trips
                            ' already saved.
                            sc1.SaveAndCommit()
                        Next

                        GridView.RefreshData()
                        ' This closes the indicator opened above; both calls run only when trips
                        ' were found.
                        Fw.Win.Info.Cakaj(False, "Pracujem")
                    End If
                End If
            End If

        Next

    End Sub
End Class
End Namespace
