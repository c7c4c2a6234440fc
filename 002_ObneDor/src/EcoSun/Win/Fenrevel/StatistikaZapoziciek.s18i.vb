' s18i: written from its caller (FormStatistikaZapoziciek: one call per year of the chosen range, each row handed to
' the form's IPridajDoStatistiky, which keeps the rows per month or merges them per catalogue number).
' GenerujStatistikuZapoziciek reports for every catalogue item kept in a loan warehouse (tSklad.Zapozickovy) and
' every period of the year that overlaps the range one row: the quantity on loan (the loan warehouses' cards of the
' item at the period's end, DajStavObdobie), the value of the loans (quantity on loan x days x the daily loan price,
' the catalogue's price level chosen in the settings, ZapozicneDenZaCenu, as tPolFS.CenaNaZapozicke takes it), the
' potential value (the item's quantity in all warehouses, loaned ones included, x days x price) and the use in
' percent. A year other than the form's own is read through that year's unit of work.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
	Partial Friend Module StatistikaZapoziciek

		Friend Sub GenerujStatistikuZapoziciek(ByVal appData As Fw.Data.AplikaciaData, ByVal uow As UnitOfWorkEcoSun, ByVal odDatumu As Date, ByVal doDatumu As Date, ByVal pridajDoStatistiky As IPridajDoStatistiky)
			If odDatumu.Date > doDatumu.Date Then Return

			Dim rokUow As UnitOfWorkEcoSun = uow
			Dim vlastnyUow As Boolean = False
			If uow.AplikaciaData.ROT.AppRok.Rok <> CStr(odDatumu.Year) Then
				rokUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(appData, odDatumu.Year, Fw.Base.eAplikaciaTyp.Sklady)
				If rokUow Is Nothing Then Return
				vlastnyUow = True
			End If

			Try
				Dim appRok = rokUow.AplikaciaData.ROT.AppRok
				Dim urovenCeny As Integer = CInt(CType(rokUow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZapozicneDenZaCenu)
				' Any level other than the eight price levels counts as level 1, as in tPolFS.CenaNaZapozicke.
				If urovenCeny < 1 OrElse urovenCeny > 8 Then urovenCeny = 1

				' The statistic is by catalogue number: cards without a catalogue item are left out.
				Dim katalogyZapoziciek As New HashSet(Of Guid)(
					New XPQuery(Of tKarta)(rokUow).Where(Function(k) k.Sklad.Zapozickovy).ToList().
						Where(Function(k) k.Katalog IsNot Nothing).Select(Function(k) k.Katalog.Oid))
				If katalogyZapoziciek.Count = 0 Then Return
				Dim karty As List(Of tKarta) = New XPQuery(Of tKarta)(rokUow).ToList().
					Where(Function(k) k.Katalog IsNot Nothing AndAlso katalogyZapoziciek.Contains(k.Katalog.Oid)).ToList()

				For obdobie As Integer = 1 To appRok.PocetObdobi
					Dim odObdobia As Date = If(appRok.ZaciatokObdobia(obdobie).Date > odDatumu.Date, appRok.ZaciatokObdobia(obdobie).Date, odDatumu.Date)
					Dim doObdobia As Date = If(appRok.KoniecObdobia(obdobie).Date < doDatumu.Date, appRok.KoniecObdobia(obdobie).Date, doDatumu.Date)
					If odObdobia > doObdobia Then Continue For
					Dim pocetDni As Integer = (doObdobia - odObdobia).Days + 1

					For Each kartyKatalogu In karty.GroupBy(Function(k) k.Katalog.Oid)
						Dim katalog As tKatalog = kartyKatalogu.First().Katalog
						Dim zapozicane As Decimal = kartyKatalogu.Where(Function(k) k.Sklad IsNot Nothing AndAlso k.Sklad.Zapozickovy).
							Sum(Function(k) Math.Max(0D, k.DajStavObdobie(obdobie)))
						Dim vlastnene As Decimal = kartyKatalogu.Sum(Function(k) Math.Max(0D, k.DajStavObdobie(obdobie)))
						If zapozicane = 0 AndAlso vlastnene = 0 Then Continue For

						Dim cena As Decimal = CDec(If(katalog.GetMemberValue("CenaBezDph" & urovenCeny.ToString), 0D))
						Dim zapozicky As New Data(odObdobia, katalog.Oid, zapozicane * pocetDni, cena)

						Dim riadok As New tZapozickyVyuzitelnost(uow) With {
							.Mesiac = odObdobia.Month,
							.Rok = odObdobia.Year,
							.KatalogCislo = katalog.Cislo,
							.KatalogNazov = katalog.Nazov,
							.MJ = katalog.MJ?.Kod,
							.CenaBezDPH = zapozicky.Cena,
							.ZapozicaneMnozstvo = zapozicane,
							.HodnotaZapoziciek = zapozicky.VydajDni * zapozicky.Cena,
							.PotencialnaHodnota = vlastnene * pocetDni * zapozicky.Cena}
						riadok.Vyuzitelnost = If(riadok.PotencialnaHodnota = 0, 0, riadok.HodnotaZapoziciek / riadok.PotencialnaHodnota * 100)
						pridajDoStatistiky.Pridaj(riadok)
					Next
				Next
			Finally
				If vlastnyUow Then rokUow.Dispose()
			End Try
		End Sub

	End Module
End Namespace
