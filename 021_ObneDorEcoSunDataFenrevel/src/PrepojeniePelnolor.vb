' Downloads a supplier's product feed as XML over HTTP and writes its prices and supplier stock
' levels into a chosen price list. StiahniProdukty reads the URL and organization OID from global
' settings and fetches the XML. It repairs price formatting, deserializes the XML into the nested
' PelnolorProduktShop classes, and matches each item by EAN to a catalog card through that
' organization's relations. Matched items update or create price list entries in one unit of work,
' which is committed once at the end. Progress goes to three optional caller-supplied delegates,
' and every milestone goes to a text log.
Imports System.IO
Imports System.Net.Http
Imports DevExpress.Data.Utils
Imports ObneDor.EcoSun.Dbf
Imports ObneDor.Fw.Base
Imports System.Text.RegularExpressions
Imports System.Xml.Serialization

Public Class PrepojeniePelnolor

	''' <summary>
	''' Progress callbacks for the host UI: Init receives a title and the total step count, Update
	''' receives a message and the current step, and Close takes no arguments. When CezGUI is True,
	''' all three must be assigned before StiahniProdukty runs, because they are invoked without a
	''' null check.
	''' </summary>
	Public FuncZobrazProgressbarZDatInit As Action(Of String, Integer) = Nothing
	Public FuncZobrazProgressbarZDatUpdate As Action(Of String, Integer) = Nothing
	Public FuncZobrazProgressbarZDatClose As Action = Nothing

	Private ReadOnly Property ADE As AplikaciaDataEcosun
	Private ReadOnly Property CezGUI As Boolean
	''' <summary>
	''' pCezGui decides whether the progress delegates are called at all; with False the import runs
	''' with logging only.
	''' </summary>
	Public Sub New(pADE As AplikaciaDataEcosun, pCezGui As Boolean)
		_ADE = pADE
		_CezGUI = pCezGui
	End Sub
	''' <summary>
	''' Returns (True, "") only when every feed item matched a catalog card. If some items did not
	''' match, the changes for the matched items are still committed, and the result is False with
	''' the list of unmatched EAN and offer pairs. Missing settings or any exception also return
	''' False with a message.
	''' </summary>
	Public Function StiahniProdukty(pCielovyCennikOid As Guid) As (jeOK As Boolean, sprava As String)

		log("Spustené sťahovanie produktov")

		Try

			Dim znacZobraz = New Action(Of String, Integer)(Sub(text, pocetCelkom)
																If CezGUI Then
																	FuncZobrazProgressbarZDatInit.Invoke(text, pocetCelkom)
																End If
															End Sub)

			Dim znacUpdate = New Action(Of String, Integer)(Sub(text, pocetTeraz)
																If CezGUI Then
																	FuncZobrazProgressbarZDatUpdate.Invoke(text, pocetTeraz)
																End If
															End Sub)
			' The step numbers 1 to 6 passed to znacUpdate below are counted against this total.
			Dim pocetKrokovCelkom = 6

			znacZobraz.Invoke("Sťahovanie produktov z Pelnolor", pocetKrokovCelkom)

			Dim xmlSprocesovat = String.Empty
			Dim jeLive = True
			If jeLive Then


				Dim pelnolor_urlDoNastaveni = ADE.Nastavenia.GlobalOasis.GetMemberValue("Pelnolor_urlPreImportKariet")?.ToString()
				Dim pelnolor_oidOrg_DoNastaveni = ADE.Nastavenia.GlobalOasis.GetMemberValue("Pelnolor_oidOrg_PreImportKariet")?.ToString()


				' These early returns sit inside the Try, so the Finally still closes the progress
				' bar that was opened at step 0.
				If pelnolor_urlDoNastaveni.IsEmpty Then
					Dim zprava = $"V nastaveniach nie je vyplnená URL odkiaľ stiahnuť dáta {vbNewLine}Systém -> Nastavenia -> OASIS -> Špeciálne -> časť ""Prepojenia"" -> Pelnolor URL pre import kariet"
					log(zprava)
					Return (False, zprava)
				End If
				If pelnolor_oidOrg_DoNastaveni.IsEmpty Then
					Dim zprava = $"V nastaveniach nie je vyplnené OID organizácie odkiaľ stiahnuť dáta {vbNewLine}Systém -> Nastavenia -> OASIS -> Špeciálne -> časť ""Prepojenia"" -> Pelnolor OID organizácie pre import kariet"
					log(zprava)
					Return (False, zprava)
				End If

				Dim httpKlient = New HttpClient()
				httpKlient.DefaultRequestHeaders.Accept.Clear()
				httpKlient.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/xml"))
				httpKlient.DefaultRequestHeaders.AcceptCharset.Clear()
				httpKlient.DefaultRequestHeaders.AcceptCharset.Add(New Headers.StringWithQualityHeaderValue("utf-8"))

				znacUpdate.Invoke($"{1}/{pocetKrokovCelkom} Navštevujem {pelnolor_urlDoNastaveni}", 1)
				' .Result blocks the calling thread until the request and the body read complete.
				Dim responseMessage As HttpResponseMessage = httpKlient.GetAsync(pelnolor_urlDoNastaveni).Result

				znacUpdate.Invoke($"{2}/{pocetKrokovCelkom} Sťahujem dáta z {pelnolor_urlDoNastaveni}", 2)
				xmlSprocesovat = responseMessage.Content.ReadAsStringAsync().Result


			Else
				xmlSprocesovat = File.ReadAllText("C:\Users\Fero\Desktop\pelnolor 1.xml", System.Text.Encoding.UTF8)
			End If

			znacUpdate.Invoke($"{3}/{pocetKrokovCelkom} Opravujem zle formátované dáta", 3)
			' Decimal deserialization rejects a thousands separator. This rewrites, for example,
			' "<PRICE_EUR>1,234.56</PRICE_EUR>" to "<PRICE_EUR>1234.56</PRICE_EUR>". It only
			' matches a single comma group followed by a decimal part, so "1,234,567.00" or
			' "1,234" are left unchanged.
			Dim regex = New Regex("<PRICE_EUR>(\d{1,3}),(\d{3}\.\d+)</PRICE_EUR>")
			xmlSprocesovat = regex.Replace(xmlSprocesovat, "<PRICE_EUR>$1$2</PRICE_EUR>")

			znacUpdate.Invoke($"{4}/{pocetKrokovCelkom} Spracúvam stiahnuté dáta", 4)

			Dim serializer = New XmlSerializer(GetType(PelnolorProduktShop))
			Dim pelnolorProdukty As PelnolorProduktShop
			Using reader As New StringReader(xmlSprocesovat)
				pelnolorProdukty = DirectCast(serializer.Deserialize(reader), PelnolorProduktShop)
			End Using


			Using uow = New UnitOfWorkEcoSun(ADE)

				Dim cielovyCennik As tCennik = (
			From c In New DevExpress.Xpo.XPQuery(Of tCennik)(uow)
			Where c.Oid = pCielovyCennikOid
			).FirstOrDefault

				Dim cielovyCennikMaximumVSkladoch As List(Of Guid)
				' Sklady holds comma-separated Guids; a malformed entry makes Guid.Parse throw,
				' which ends in the Catch.
				If cielovyCennik.Sklady.IsNotEmpty Then
					cielovyCennikMaximumVSkladoch = cielovyCennik.Sklady.Split(","c).Select(Function(s) Guid.Parse(s.Trim)).ToList
				Else
					cielovyCennikMaximumVSkladoch = (
				From s In New DevExpress.Xpo.XPQuery(Of tSklad)(uow)
				Select s.Oid
				).ToList()
				End If


				Dim poznamkovyBlok As New List(Of String)

				Dim pocetCelkom = pelnolorProdukty?.SHOPITEM?.Count
				Dim poradi = 0
				Dim pelnolorOrgOid = ADE.Nastavenia.GlobalOasis.GetMemberValue("Pelnolor_oidOrg_PreImportKariet").ToString

				' This query is deferred: it is not run here but once per product below, each time
				' narrowed by that product's EAN. The organization is matched by comparing its Oid
				' as a string to the setting.
				Dim katalogZiOfferIdTerajsiehoModulu = (
			From x As tOrganizaciaRelacia In New DevExpress.Xpo.XPQuery(Of tOrganizaciaRelacia)(uow)
			Where x.Organizacia.Oid.ToString = pelnolorOrgOid
			)

				For Each mekProdukt In pelnolorProdukty?.SHOPITEM

					Dim mekOfferId = mekProdukt.PRODUCT
					Dim mekprodKod = mekProdukt.SKU
					Dim mekprodEan = mekProdukt.EAN
					Dim mekKategoria = mekProdukt.CATEGORY
					Dim mekCenaBezDph = mekProdukt.PRICE_EUR
					Dim mekdostupneMnozstvo = mekProdukt.STOCK_LEVEL

					poradi += 1

					znacUpdate.Invoke($"{5}/{pocetKrokovCelkom} - Spracúvam produkt {poradi}/{pocetCelkom} - {mekprodEan} - {mekOfferId}", 5)

					Dim katalogProduktOid = (
				From x As tOrganizaciaRelacia In katalogZiOfferIdTerajsiehoModulu
				Where x.KatalogoveCislo = mekprodEan
				Select x.Katalog
				).FirstOrDefault

					' An EAN with no catalog relation is recorded for the final report and
					' otherwise skipped.
					If katalogProduktOid Is Nothing Then
						poznamkovyBlok.Add($"{mekprodEan} - {mekOfferId}")
						Continue For
					End If


					' This reuses the price list's existing entry for the catalog card if there is
					' one, otherwise creates and attaches a new one. A feed that lists the same
					' EAN twice therefore ends with the values of its last occurrence.
					Dim cennikPolozka = cielovyCennik.CennikPolozky.Cast(Of tCennikPolozka)().Where(Function(p) p.Katalog.Oid = katalogProduktOid.Oid).FirstOrDefault
					If cennikPolozka Is Nothing Then
						cennikPolozka = New tCennikPolozka(uow)
						cennikPolozka.Katalog = katalogProduktOid
						cennikPolozka.Cennik = cielovyCennik
						cielovyCennik.CennikPolozky.Add(cennikPolozka)
					End If
					cennikPolozka.CenaBezDph = mekCenaBezDph
					' This is set by member name, so the property must exist on the persistent
					' class at runtime.
					cennikPolozka.SetMemberValue("StavNaSkladeUDodavatela", mekdostupneMnozstvo)

				Next

				znacUpdate.Invoke($"{6}/{pocetKrokovCelkom} Ukladám zmenené položky cenníka", 6)
				' A single commit covers all entries; an exception before this point leaves
				' nothing saved.
				uow.CommitChanges()

				If poznamkovyBlok.Count > 0 Then
					Dim zprava = $"Import prebehol ale nasledujúce karty sa v Ecosune nenašli a teda nie sú ani v cenníku:{vbNewLine}{String.Join(vbNewLine, poznamkovyBlok)}"
					log(zprava)
					Return (False, zprava)
				End If

			End Using

		Catch ex As Exception
			log($"{ex.Message} - detail v error.txt")
			ObneDor.Fw.Data.GlobalDataError.WriteErrorLog(ex, ADE)
			Return (False, ex.Message)
		Finally
			If CezGUI Then
				FuncZobrazProgressbarZDatClose.Invoke()
			End If
		End Try

		log("Ukončené sťahovanie produktov")
		Return (True, String.Empty)

	End Function

	''' <summary>
	''' This opens and disposes a file logger on every call, so each message is written
	''' independently.
	''' </summary>
	Private Sub log(text As String)
		Using fileLogger = Logger.GetLogger(ADE, "Pelnolor prepojenie", False, False, True, "txt", "")
			fileLogger.ReportInfo(text)
		End Using
	End Sub

	''' <summary>
	''' Maps the feed's SHOP root. Each repeated SHOPITEM element becomes one list entry, and the
	''' other properties bind to child elements of the same name.
	''' </summary>
	<XmlRoot("SHOP")>
	Public Class PelnolorProduktShop

		Public Sub New()
			SHOPITEM = New List(Of SHOPITEM_Class)
		End Sub

		<XmlElement("SHOPITEM")>
		Public Property SHOPITEM As List(Of SHOPITEM_Class)

		Public Class SHOPITEM_Class

			''' <summary>
			''' The lists are created up front, so an item without those elements still has an empty
			''' list rather than Nothing.
			''' </summary>
			Public Sub New()
				STOCK_INFO = New List(Of STOCK_PACKAGE_Class)
				PARAMS = New List(Of PARAM_Class)
			End Sub

			Public Property PRODUCT As String
			Public Property SKU As String
			Public Property EAN As String
			Public Property MANUFACTURER As String
			Public Property PRICE_CZK As Decimal
			Public Property PRICE_EUR As Decimal
			Public Property PRICE_UNIT As String

			Public Property CATEGORY As String
			Public Property DESCRIPTION As String
			Public Property ANOTACE As String

			Public Property URL As String
			Public Property IMGURL As String

			Public Property STOCK_LEVEL As Integer

			Public Property STOCK_INFO As List(Of STOCK_PACKAGE_Class)
			Public Property PARAMS As List(Of PARAM_Class)

		End Class

		Public Class STOCK_PACKAGE_Class
			Public Property SKU_PACKAGE As String
			Public Property PACKAGE As Integer
			Public Property STOCK As Integer
		End Class

		Public Class PARAM_Class
			Public Property NAME As String
			Public Property VALUE As String
		End Class

	End Class

End Class
