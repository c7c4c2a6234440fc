Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
	Public Class ShopObjednavky

		''' <summary>
		''' Vytvorenie objednávky z MNP paragonu prijatého z PU
		''' </summary>
		''' <param name="aplikaciaData"></param>
		''' <param name="paragonOid"></param>
		''' <param name="vratenie">True, ak ide o vrátenie tovaru (MNP paragon s negatívnym množstvom)</param>
		Public Shared Sub VytvoritObjednavkuMNP(aplikaciaData As AplikaciaDataSelnerix, paragonOid As Guid, vratenie As Boolean, Optional UIDPovParagon As String = Nothing)
			' Any failure below, including the commit, ends in the message at the catch and is
			' never passed to the caller.
			Try
				Using uow As New UnitOfWorkSelneRix(aplikaciaData)
					'Načítam paragon
					Dim paragon = uow.FindObjectByOid(Of tParagon)(paragonOid, False)
					'Kontrola existencie paragonu
					If paragon Is Nothing OrElse paragon.Stav <> "U"c Then Return
					'Kontrola existencie zákazníckej karty so zadanou organizáciou
					If paragon.ZakaznickaKarta Is Nothing Then Return
					If paragon.ZakaznickaKarta.Organizacia Is Nothing Then
						Info.Vystraha("Objednávka nebola vytvorená. Zákaznícka karta nemá priradenú organizáciu.")
						Return
					End If
					'Kontrola existencie položiek na paragone
					If paragon.Polozky.Count = 0 Then Return
					'Načítanie typu dokladu
					Dim dokladTyp = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", "400-00"))
					'Kontrola existencie typu dokladu
					If dokladTyp Is Nothing Then
						Info.Vystraha("Objednávka nebola vytvorená. Typ dokladu 400-00 neexistuje.")
						Return
					End If
					'Vytvorenie objednávky
					Try
						' Started inside the inner Try so that the Finally always closes the wait
						' indicator, even when building or saving fails.
						AplikaciaWin.WaitKolieskoAKratkyTextStart("Generovanie objednávky", "Čakajte prosím...", Form.ActiveForm)
						Dim org = paragon.ZakaznickaKarta.Organizacia
						' Cash wins when the receipt lists both cash and card. VS_OBJ takes the
						' receipt Uid, which ties the order back to its receipt.
						Dim obj = New tDokladODPFV(uow) With {.Typ = dokladTyp, .OBJ = True, .PF = False, .Organizacia = org, .FakturacnaAdresa = org.FakturacnaAdresa, .AdresaDorucenia = If(org.PostovaAdresa, org.FakturacnaAdresa), .Datum = paragon.DatumUzatvorenia, .DatumDanPln = paragon.DatumUzatvorenia, .DphVypocet = If(paragon.ZadavanieCenaBezDPH, eDphVypocet.Zdola, eDphVypocet.Zhora),
							.StavOBJ = tDokladOPF.eStavObjednavky.Vybavena, .FormaUhrady = If(paragon.Platidla.Contains("Hotovost"), eFormaUhrady.HOT, If(paragon.Platidla.Contains("PlatobnaKarta"), eFormaUhrady.PlatobnaKarta, eFormaUhrady.Iná)), .VS_OBJ = paragon.Uid}
						' A return is saved as a cancelled credit note, with the originating
						' receipt's UID kept in the note as RTF.
						If vratenie Then
							obj.Dobropis = True
							obj.StavOBJ = tDokladOPF.eStavObjednavky.Storno
							obj.Poznamka = Retazce.Text2Rtf(UIDPovParagon)
						End If
						'Naplnenie cien vrátane DPH na zákazníckej karte
						obj.NastavCenyNaKarte()

						' Warehouse relation and delivery are taken from the first line's store
						' only. Stores other than "11" and "03" leave them unset.
						Dim prva As Boolean = True
						'Pre každý riadok paragonu vytvorím riadok objednávky
						For Each p As tParagonPol In paragon.Polozky
							Dim pol As New tPolOPF(uow) With {.DokladOPF = obj}
							pol.ImportPropertyFromPol(p, False)
							pol.PoradieRiadku = p.PoradieRiadku
							If prva Then
								'Naplním vo výpise objednávky skladový vzťah a dopravu
								Dim hsDK = uow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo = ?", "01"))
								Dim hsLM = uow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo = ?", "02"))
								Dim dorDK = uow.FindObject(Of tDoprava)(CriteriaOperator.Parse("Nazov = ?", "Nákup v predajni – DK"))
								Dim dorLM = uow.FindObject(Of tDoprava)(CriteriaOperator.Parse("Nazov = ?", "Nákup v predajni – LM"))
								If pol.SkladKarta.Sklad.Cislo = "11" Then 'DK
									obj.HS = hsDK
									obj.Doprava = dorDK
								ElseIf pol.SkladKarta.Sklad.Cislo = "03" Then 'LM
									obj.HS = hsLM
									obj.Doprava = dorLM
								End If
								prva = False
							End If
						Next
						' Totals are recalculated once, after every line has been added and before
						' the commit.
						obj.AktualizujDPHaSumar()
						'Uloženie objednávky
						uow.CommitChanges()
					Finally
						AplikaciaWin.WaitKolieskoAKratkyTextEnd()
					End Try
				End Using
			Catch ex As Exception
				Info.ZobrazitText("Objednávku 400-00 sa nepodarilo vytvoriť.", ex.Message, True, True)
			End Try
		End Sub

	End Class
End Namespace
