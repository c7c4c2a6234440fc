' Converts XPO documents and their items into plain serializable objects and writes them as an XML
' file, and reads such a file back into tDokladVE records. Export runs ExportDokladov, then
' DajExportZoznam, which calls NaplnDoklad for each document; NaplnDoklad calls NaplnPolozku for
' each item, and the smaller Napln helpers build the organization, address, catalog, warehouse and
' tariff parts. Export then serializes the DokladyFS root into a timestamped file in the folder
' given to the constructor. Import reads the file named by SuborVystup, finds or creates each
' document and item by Oid, resolves references through code lookups, and commits once per
' document.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.IO
Imports System.Xml.Serialization
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu.Intrastat

Namespace EcoSun.Win.Fenrevel

	''' <summary>
	''' Pozri EcosunXmlExportImportForm. Toto je len pre spätnú kompatibilitu. Časom odstrániť
	''' </summary>
	<Obsolete("Pozri EcosunXmlExportImportForm. Toto je len pre spätnú kompatibilitu. Časom odstrániť")>
	Public Class ExportToXmlEcoSun
		Dim tempUserDirectory As String
		Dim lDokladFS As ObneDor.EcoSun.Data.tDokladFS
		Dim poradoveCislo As Integer
		Dim pocetKodov As Integer
		Dim Subor As FileInfo
		Dim llake As Integer
		Dim DirS3 As String
		Dim Tpoh As eTpoh
		''' <summary>
		''' Only Import reads this path. Export builds its own file name under DirS3.
		''' </summary>
		Dim SuborVystup As String = "d:\temp\exportve.xml"
		''' <summary>
		''' Only Import uses this to open its unit of work. Export takes its session from the
		''' collection passed in.
		''' </summary>
		Private oAplikaciaData As AplikaciaData

		''' <summary>
		''' lDirMRP becomes DirS3, the folder that Export writes into.
		''' </summary>
		Public Sub New(lAplikaciaData As AplikaciaData, lDirMRP As String, pTpoh As eTpoh)
			oAplikaciaData = lAplikaciaData
			DirS3 = lDirMRP
			Tpoh = pTpoh

		End Sub

		''' <summary>
		''' One unit of work serves the whole file. Because CommitChanges runs after each document,
		''' an exception part way through leaves the earlier documents already saved. The method
		''' returns True whenever it finishes, and any failure surfaces as an exception.
		''' </summary>
		Public Function Import() As Boolean
			Using unit As New UnitOfWorkEcoSun(oAplikaciaData)

				Dim serializer As New XmlSerializer(GetType(DokladyFS))
				Using fileStream As New FileStream(SuborVystup, FileMode.Open, FileAccess.Read)
					Dim der As DokladyFS = DirectCast(serializer.Deserialize(fileStream), DokladyFS)
					For Each dok As DokladFS In der.Doklady
						' Matching on Oid means importing the same file again updates the existing
						' records instead of adding duplicates.
						Dim obj As ObneDor.EcoSun.Data.tDokladVE = unit.GetObjectByKey(Of ObneDor.EcoSun.Data.tDokladVE)(dok.Oid)
						If obj Is Nothing Then
							obj = New ObneDor.EcoSun.Data.tDokladVE(unit)
							obj.Oid = dok.Oid
						End If
						obj.Tpoh = dok.Tpoh
						obj.FA = dok.FA
						obj.DL = dok.DL
						obj.CisloFa = dok.CisloFa
						obj.Cislo = dok.Cislo
						obj.DatumV = dok.DatumV
						obj.Datum = dok.Datum
						obj.DatumDanPln = dok.DatumDanPln
						obj.DatumSplatnosti = dok.DatumSplatnosti
						' FindObject yields Nothing when no type has this code, so Typ is then
						' cleared.
						obj.Typ = unit.FindObject(Of ObneDor.EcoSun.Data.tDokladTyp)(CriteriaOperator.Parse("Kod=?", dok.TypDokladu))
						obj.Popis = dok.Popis
						' dok.Organizacia and dok.AdresaDorucenia are dereferenced directly, so
						' the XML must contain both elements. The exporter leaves them out when
						' the source document had none.
						obj.Organizacia = unit.GetObjectByKey(GetType(tOrganizacia), dok.Organizacia.Oid)
						obj.AdresaDorucenia = unit.GetObjectByKey(GetType(tAdresa), dok.AdresaDorucenia.Oid)
						obj.FormaUhrady = dok.FormaUhrady
						obj.HS = unit.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", dok.HS))
						obj.VS = dok.VS
						obj.BankovyUcet = unit.GetObjectByKey(GetType(tBankovyUcet), dok.BankovyUcet)
						obj.Dobropis = dok.Dobropis
						obj.PoznamkaText = dok.PoznamkaText
						obj.TextSpodnyText = dok.TextSpodnyText
						obj.TextVrchnyText = dok.TextVrchnyText
						obj.OznacX = "I"
						For Each pol As PolFS In dok.Polozky
							' Items are also matched or created by Oid. Items already stored for
							' the document but missing from the file stay untouched.
							Dim ppol As tPolFS = unit.GetObjectByKey(GetType(tPolFS), pol.Oid)
							If ppol Is Nothing Then
								ppol = New tPolFS(unit)
								ppol.Oid = pol.Oid
							End If
							ppol.Cislo = pol.Cislo
							ppol.Nazov = pol.Nazov
							ppol.MJ = unit.FindObject(Of tMJ)(CriteriaOperator.Parse("Kod=?", pol.MJ))
							ppol.Vydaj = pol.Vydaj
							ppol.Vydaj_mj = pol.Vydaj_mj
							ppol.Prijem = pol.Prijem
							ppol.Prijem_mj = pol.Prijem_mj
							ppol.CenaBezDph = pol.CenaBezDPH
							ppol.CenaDph = pol.CenaDPH
							' The exporter writes 0 when an item has no VAT rate, so such an item
							' is matched to a rate whose Percento is 0 if one exists.
							ppol.DphSadzba = unit.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", pol.PercentoDPH))
							ppol.DphPlnenie = unit.FindObject(Of ObneDor.EcoSun.Data.tDphPlnenie)(CriteriaOperator.Parse("Kod=?", pol.DphPlnenie))
							' The stock card is found by the pair of catalog Oid and warehouse
							' Oid, so both Katalog and Sklad must be present in the item's XML.
							' NaplnSklad writes no warehouse when the source item had no stock
							' card.
							ppol.SkladKarta = unit.FindObject(Of ObneDor.EcoSun.Data.tKarta)(CriteriaOperator.Parse("Katalog=? and Sklad=?", pol.Katalog.Oid, pol.Sklad.Oid))
							' This assignment links the item to the imported document. Without it
							' the item would be saved with no parent.
							ppol.DokladFS = obj
						Next
						unit.CommitChanges()

					Next
				End Using

			End Using
			Return True
		End Function

		''' <summary>
		''' A Nothing collection only shows a message and returns False. An empty collection still
		''' writes a file with an empty document list. Write errors propagate as exceptions.
		''' </summary>
		Public Function ExportDokladov(pDoklady As XPCollectionSun) As Boolean
			If pDoklady Is Nothing Then
				Info.Oznam("Žiadne doklady pre EcoSun export do XML")
				Return False
			End If
			Dim DokladyExtern As DokladyFS
			DokladyExtern = DajExportZoznam(pDoklady)
			Export(DokladyExtern)
			Return True

		End Function

		Private Function Export(doklady As DokladyFS) As Boolean
			Dim serializer As New XmlSerializer(GetType(DokladyFS))
			' The name follows EcosunDoklady_yyyyMMdd_hh_mm_ss.xml, where hh is the 12-hour clock.
			' For example, a morning export and an afternoon export at the same clock time on the
			' same day get the same name, and StreamWriter replaces an existing file.
			Using swriter As New StreamWriter(DirS3 & "\EcosunDoklady_" & DateTime.Now.ToString("yyyyMMdd_hh_mm_ss") & ".xml")
				serializer.Serialize(swriter, doklady)
			End Using
			Return True
		End Function


		''' <summary>
		''' The collection's Session must be a UnitOfWorkEcoSun, otherwise DirectCast throws
		''' InvalidCastException. Documents are added in the order the collection enumerates them.
		''' </summary>
		Private Function DajExportZoznam(oznacene As XPCollectionSun) As DokladyFS
			Dim ok As Boolean = True
			Dim pocet As Integer = 0
			Dim N As NastaveniaEcoSun = DirectCast(oznacene.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia
			Dim oAplikaciaEcoSun As ObneDor.EcoSun.Data.AplikaciaDataEcoSun = DirectCast(oznacene.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun
			Dim organizaciaFirmy As tOrganizacia = Nothing
			organizaciaFirmy = N.Global.VlastnaOrganizacia

			Dim sorting = New SortingCollection()
			sorting.Add(New SortProperty("CisloFA", DevExpress.Xpo.DB.SortingDirection.Descending))
			sorting.Add(New SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Descending))
			Dim result = New DokladyFS()
			' Only Rok is set on the root. RokOd and RokDo keep their default values.
			result.Rok = oAplikaciaEcoSun.Rok()
			For Each dok As tDokladFS In oznacene
				Dim ext As DokladFS = NaplnDoklad(dok)
				result.Doklady.Add(ext)
			Next

			Return result

		End Function

		''' <summary>
		''' References are flattened to codes or numbers with ?., so a missing type, HS or bank
		''' account becomes Nothing in the XML. Nested objects are built by the helper methods,
		''' which also return Nothing for missing input.
		''' </summary>
		Private Function NaplnDoklad(dok As tDokladFS) As DokladFS
			Dim doklad As New DokladFS()
			doklad.Oid = dok.Oid
			'Typ obcho. operacie
			doklad.Tpoh = dok.Tpoh
			'Faktura
			doklad.FA = dok.FA
			'Dodací list
			doklad.DL = dok.DL
			'Cislo faktury
			doklad.CisloFa = dok.CisloFa
			'Cislo
			doklad.Cislo = dok.Cislo
			'Datum vzniku
			doklad.DatumV = dok.DatumV
			'Datum vyhotovenia
			doklad.Datum = dok.Datum
			'Datum dan zdan. plnenia
			doklad.DatumDanPln = dok.DatumDanPln
			'Datum splatnosti
			doklad.DatumSplatnosti = dok.DatumSplatnosti
			'nazov dokladu...napr. FA
			doklad.TypDokladu = dok.Typ?.Kod
			'Popis
			doklad.Popis = dok.Popis
			doklad.Organizacia = NaplnOrganizaciu(dok.Organizacia)
			doklad.VlastnaOrganizacia = NaplnOrganizaciu(dok.VlastnaOrganizacia)

			doklad.AdresaDorucenia = NaplnAdresu(dok.AdresaDorucenia)
			'FormaUhrady
			doklad.FormaUhrady = dok.FormaUhrady
			'HS
			doklad.HS = dok.HS?.Cislo
			'Bankovy ucet v cudzej firme
			doklad.BankovyUcet = dok.BankovyUcet?.IBAN
			' Bankovy ucet vlastna organizacia
			doklad.BankovyUcetVlastny = dok.VlastnaOrganizacia.HlavnyUcet?.IBAN
			'Dobropis
			doklad.Dobropis = dok.Dobropis
			'Poznamka
			doklad.PoznamkaText = dok.PoznamkaText
			'Spodny text
			doklad.TextSpodnyText = dok.TextSpodnyText
			'Vrchny text
			doklad.TextVrchnyText = dok.TextVrchnyText
			'Suma celkom / vratane DPH v sk korunach
			doklad.Celkom = dok.Celkom
			doklad.CelkomZakladna = dok.CelkomZakladna
			doklad.CelkomZnizena = dok.CelkomZnizena
			doklad.CelkomKorekcia = dok.CelkomKorekcia
			'Zaklad dane v sk korunach
			doklad.Zaklad = dok.Zaklad
			doklad.ZakladZakladna = dok.ZakladZakladna
			doklad.ZakladZnizena = dok.ZakladZnizena
			doklad.ZakladNulova = dok.ZakladNulova
			doklad.ZakladKorekcia = dok.ZakladKorekcia
			'celkova sucet dane v sk korunach
			doklad.Dph = dok.Dph
			doklad.DphZakladna = dok.DphZakladna
			doklad.DphZnizena = dok.DphZnizena
			doklad.DphKorekcia = dok.DphKorekcia
			'Alternativne celkovom v cudzej mene
			doklad.CmCelkom = dok.CmCelkom
			doklad.CmCelkomZakladna = dok.CmCelkomZakladna
			doklad.CmCelkomZnizena = dok.CmCelkomZnizena
			doklad.CmCelkomKorekcia = dok.CmZaokruhlenie
			doklad.CmZaklad = dok.CmZaklad
			doklad.CmZakladZakladna = dok.CmZakladZakladna
			doklad.CmZakladZnizena = dok.CmZakladZnizena
			doklad.CmZakladNulova = dok.CmZakladNulova
			doklad.CmDph = dok.CmDph
			doklad.CmDphZakladna = dok.CmDphZakladna
			doklad.CmDphZnizena = dok.CmDphZnizena
			' A fresh list is assigned so the output holds exactly the items enumerated from
			' dok.Polozky.
			doklad.Polozky = New List(Of PolFS)

			For Each pol As tPolFS In dok.Polozky
				Dim polozka = NaplnPolozku(pol)
				doklad.Polozky.Add(polozka)
			Next
			Return doklad

		End Function

		''' <summary>
		''' Builds one serializable item. PercentoDPH falls back to 0 when the item has no VAT rate.
		''' Katalog comes from the item's own catalog, while Sklad comes from the warehouse of its
		''' stock card.
		''' </summary>
		Private Function NaplnPolozku(pol As tPolFS) As PolFS
			Dim polozka As New PolFS()
			polozka.Oid = pol.Oid
			polozka.Poradie = pol.PoradieRiadku
			polozka.Cislo = pol.Cislo
			polozka.Nazov = pol.Nazov
			polozka.MJ = pol.MJ?.Kod
			polozka.Vydaj = pol.Vydaj
			polozka.Vydaj_mj = pol.Vydaj_mj
			polozka.Prijem = pol.Prijem
			polozka.Prijem_mj = pol.Prijem_mj
			polozka.CenaBezDPH = pol.CenaBezDph
			polozka.CenaDPH = pol.CenaDph
			polozka.Cena_mj = pol.Cena_mj
			polozka.CmCenaBezDPH = pol.CmCenaBezDph
			polozka.CmCenaDPH = pol.CmCenaDph
			polozka.PercentoDPH = If(pol.DphSadzba?.Percento, 0D)
			polozka.DphPlnenie = pol.DphPlnenie?.Kod
			polozka.Katalog = NaplnKatalog(pol.Katalog)
			polozka.Sklad = NaplnSklad(pol.SkladKarta?.Sklad)
			polozka.TuzSamozdanenie = pol.TuzSamozdanenie
			polozka.PoznamkaText = pol.PoznamkaText
			Return polozka
		End Function

		''' <summary>
		''' Returns Nothing for a missing warehouse, so XmlSerializer omits the element rather than
		''' writing an empty one.
		''' </summary>
		Private Function NaplnSklad(sklad As tSklad) As Sklad
			If (sklad Is Nothing) Then
				Return Nothing
			Else
				Dim result As New Sklad()
				result.Oid = sklad.Oid
				result.Cislo = sklad.Cislo
				result.Nazov = sklad.Nazov
				Return result
			End If
		End Function

		''' <summary>
		''' Copies the tariff entry used by catalog items. A missing entry stays Nothing.
		''' </summary>
		Private Function NaplnColnySadzobnik(cs As tColnySadzobnik) As ColnySadzobnik
			If (cs Is Nothing) Then
				Return Nothing
			Else
				Dim result As New ColnySadzobnik()
				result.Oid = cs.Oid
				result.Kod = cs.Kod
				result.Komodita = cs.Komodita
				result.BRILETOR = cs.BRILETOR
				Return result
			End If
		End Function

		''' <summary>
		''' Besides names, units and group, this copies all eight numbered price levels, each with
		''' net and gross prices, S variants, validity, markup and price kind. Adding a level means
		''' adding both the source and target properties.
		''' </summary>
		Private Function NaplnKatalog(katalog As tKatalog) As Katalog
			If (katalog Is Nothing) Then
				Return Nothing
			Else
				Dim result As New Katalog()
				result.Oid = katalog.Oid
				result.Cislo = katalog.Cislo
				result.Nazov = katalog.Nazov
				result.Nazov2 = katalog.Nazov2
				result.Nazov3 = katalog.Nazov3
				result.KatalogoveCislo = katalog.KatalogoveCislo
				' A catalog item without a VAT rate is exported with DPH 0.
				result.DPH = If(katalog.DphSadzba?.Percento, 0D)
				result.MJ = katalog.MJ?.Kod
				result.Skupina = katalog.KartaSkupina?.Skupina
				result.Charakter = katalog.Charakter
				result.ColnySadzobnik = NaplnColnySadzobnik(katalog.ColnySadzobnik)
				result.HlavnyDodavatel = NaplnOrganizaciuRelaciu(katalog.HlavnyDodavatel)
				result.CenaBezDph1 = katalog.CenaBezDph1
				result.CenaDph1 = katalog.CenaDph1
				result.CenaBezDph1S = katalog.CenaBezDph1S
				result.CenaDph1S = katalog.CenaDph1S
				result.PlatnostCeny1 = katalog.PlatnostCeny1
				result.Prirazka1 = katalog.Prirazka1
				result.DruhCeny1 = katalog.DruhCeny1
				result.CenaBezDph2 = katalog.CenaBezDph2
				result.CenaDph2 = katalog.CenaDph2
				result.CenaBezDph2S = katalog.CenaBezDph2S
				result.CenaDph2S = katalog.CenaDph2S
				result.PlatnostCeny2 = katalog.PlatnostCeny2
				result.Prirazka2 = katalog.Prirazka2
				result.DruhCeny2 = katalog.DruhCeny2
				result.CenaBezDph3 = katalog.CenaBezDph3
				result.CenaDph3 = katalog.CenaDph3
				result.CenaBezDph3S = katalog.CenaBezDph3S
				result.CenaDph3S = katalog.CenaDph3S
				result.PlatnostCeny3 = katalog.PlatnostCeny3
				result.Prirazka3 = katalog.Prirazka3
				result.DruhCeny3 = katalog.DruhCeny3
				result.CenaBezDph4 = katalog.CenaBezDph4
				result.CenaDph4 = katalog.CenaDph4
				result.CenaBezDph4S = katalog.CenaBezDph4S
				result.CenaDph4S = katalog.CenaDph4S
				result.PlatnostCeny4 = katalog.PlatnostCeny4
				result.Prirazka4 = katalog.Prirazka4
				result.DruhCeny4 = katalog.DruhCeny4
				result.CenaBezDph5 = katalog.CenaBezDph5
				result.CenaDph5 = katalog.CenaDph5
				result.CenaBezDph5S = katalog.CenaBezDph5S
				result.CenaDph5S = katalog.CenaDph5S
				result.PlatnostCeny5 = katalog.PlatnostCeny5
				result.Prirazka5 = katalog.Prirazka5
				result.DruhCeny5 = katalog.DruhCeny5
				result.CenaBezDph6 = katalog.CenaBezDph6
				result.CenaDph6 = katalog.CenaDph6
				result.CenaBezDph6S = katalog.CenaBezDph6S
				result.CenaDph6S = katalog.CenaDph6S
				result.PlatnostCeny6 = katalog.PlatnostCeny6
				result.Prirazka6 = katalog.Prirazka6
				result.DruhCeny6 = katalog.DruhCeny6
				result.CenaBezDph7 = katalog.CenaBezDph7
				result.CenaDph7 = katalog.CenaDph7
				result.CenaBezDph7S = katalog.CenaBezDph7S
				result.CenaDph7S = katalog.CenaDph7S
				result.PlatnostCeny7 = katalog.PlatnostCeny7
				result.Prirazka7 = katalog.Prirazka7
				result.DruhCeny7 = katalog.DruhCeny7
				result.CenaBezDph8 = katalog.CenaBezDph8
				result.CenaDph8 = katalog.CenaDph8
				result.CenaBezDph8S = katalog.CenaBezDph8S
				result.CenaDph8S = katalog.CenaDph8S
				result.PlatnostCeny8 = katalog.PlatnostCeny8
				result.Prirazka8 = katalog.Prirazka8
				result.DruhCeny8 = katalog.DruhCeny8
				Return result
			End If
		End Function

		''' <summary>
		''' PravnySubjekt is written both as its value and as its ToString text. Telefon, Mobil and
		''' Mail each take Cislo from the related contact, so a missing contact gives Nothing.
		''' </summary>
		Private Function NaplnOrganizaciu(organizacia As tOrganizacia) As Organizacia
			If (organizacia Is Nothing) Then
				Return Nothing
			Else
				Dim result As New Organizacia()
				result.Oid = organizacia.Oid
				result.ICO = organizacia.ICO
				result.DIC = organizacia.DIC
				result.IdOrganizacie = organizacia.IdOrganizacie
				result.PravnySubjekt = organizacia.PravnySubjekt
				result.PravnySubjektString = organizacia.PravnySubjekt.ToString()
				result.Nazov = organizacia.Nazov
				result.ICDPH = organizacia.ICDPH
				result.Telefon = organizacia.Telefon?.Cislo
				result.Mobil = organizacia.Mobil?.Cislo
				result.Mail = organizacia.Mail?.Cislo
				result.FakturacnaAdresa = NaplnAdresu(organizacia.FakturacnaAdresa)
				result.PostovaAdresa = NaplnAdresu(organizacia.PostovaAdresa)
				Return result
			End If
		End Function

		''' <summary>
		''' The country is reduced to its StatKod, so only the code travels in the XML.
		''' </summary>
		Private Function NaplnAdresu(fakturacnaAdresa As tAdresa) As Adresa
			If (fakturacnaAdresa Is Nothing) Then
				Return Nothing
			Else
				Dim result As New Adresa()
				result.Oid = fakturacnaAdresa.Oid
				result.Ulica = fakturacnaAdresa.Ulica
				result.PSC = fakturacnaAdresa.PSC
				result.Mesto = fakturacnaAdresa.Mesto
				result.Stat = fakturacnaAdresa.Stat?.StatKod
				Return result
			End If
		End Function

		''' <summary>
		''' tOrgRel.Katalog is dereferenced without a check, so a supplier relation must have a
		''' catalog. The supplier organization itself may be Nothing.
		''' </summary>
		Private Function NaplnOrganizaciuRelaciu(tOrgRel As tOrganizaciaRelacia) As OrganizaciaRelacia
			Dim result As OrganizaciaRelacia = Nothing
			If (tOrgRel IsNot Nothing) Then
				result = New OrganizaciaRelacia()
				result.Organizacia = NaplnOrganizaciu(tOrgRel.Organizacia)
				result.KatalogoveCislo = tOrgRel.KatalogoveCislo
				result.KatalogCislo = tOrgRel.Katalog.Cislo
			End If
			Return result
		End Function

	End Class


	''' <summary>
	''' Base for the XML root, carrying the year fields that are shared by document lists.
	''' </summary>
	Public Class Doklady
		Public Property Rok As String
		Public Property RokOd As Date
		Public Property RokDo As Date
	End Class

	''' <summary>
	''' The constructor creates the list so DajExportZoznam can Add to it at once, and so a
	''' deserialized root always has a list even when the file contains no documents.
	''' </summary>
	Public Class DokladyFS
		Inherits Doklady
		Public Sub New()
			Doklady = New List(Of DokladFS)
		End Sub
		Public Property Doklady As List(Of DokladFS)
	End Class


End Namespace
