' s14g021e: SpracujObjednavku, the Shoptet order-file import WebObchodShoptet.SpracujObjednavky calls; no part holds it.
' Written from the pieces 021 has for it: ImportXMLWebObjShoptet reads a Shoptet order file and writes each order as a
' file of the Obrirex web-order format (VytvorObjVoFormateObrirexImportDoXML), and ImportXMLWebObjObrirex imports such a
' file in its Shoptet mode (the constructor's Optional shoptet switch). The return shape is Dravaren's SpracujObjednavku.
Imports System.IO

Imports DevExpress.Data.Filtering

Partial Public Class WebObchodShoptet

	''' <summary>
	''' Imports one Shoptet order file. Returns the number of orders in the file and the orders that this run imported,
	''' read back through the shop's unit of work; the caller stores the filed source file on each and commits it. An
	''' order whose number (VS_OBJ) was already there is counted but not returned, as the Obrirex import skips it.
	''' </summary>
	Private Function SpracujObjednavku(ByRef pChyba As String, pSubor As FileInfo) As (Integer, List(Of OrderDocument))
		Dim zoznamObj As New List(Of OrderDocument)
		Dim objShoptet As ImportXMLWebObjShoptet.ObjednavkaShoptet
		Try
			objShoptet = DajObjZoShoptetXML(pSubor)
		Catch ex As Exception
			pChyba = $"Súbor ""{pSubor?.Name}"": {ex.Message}"
			Return (0, zoznamObj)
		End Try
		If objShoptet?.ORDERS Is Nothing OrElse objShoptet.ORDERS.Length = 0 Then
			pChyba = $"Súbor ""{pSubor?.Name}"" neobsahuje objednávky."
			Return (0, zoznamObj)
		End If

		' The converted files go to a temp folder, not to the processing folder, so the next run does not read them as
		' Shoptet files. The Obrirex import files each of them into its own backup folder (SunXmlImp under temp).
		Dim priecinok As String = Path.Combine(ADE.Cesty.Temp, "ShoptetObjednavky")
		Subory.AdresarKontrolaVytvor(priecinok, True)
		LogZapis(VytvorObjVoFormateObrirexImportDoXML(objShoptet, priecinok, ADE))

		For Each order In objShoptet.ORDERS
			Dim kriterium As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(OrderDocument.VS_OBJ)} = ?", order.CODE)
			Dim subor As New FileInfo(Path.Combine(priecinok, $"objednavkaShoptetUzFormatovana{order.CODE}.xml"))
			If Not subor.Exists Then
				pChyba &= $"Objednávka {order.CODE}: súbor na import sa nevytvoril. "
				Continue For
			End If
			Dim uzExistovala As Boolean
			Using uowKontrola As New UnitOfWorkEcoSun(ADE)
				uzExistovala = uowKontrola.FindObject(Of OrderDocument)(kriterium) IsNot Nothing
			End Using
			Try
				Dim import As New ImportXMLWebObjObrirex(ADE, subor, String.Empty, True)
				import.ParsujXml()
			Catch ex As Exception
				pChyba &= $"Objednávka {order.CODE}: {ex.Message} "
				Continue For
			End Try
			If uzExistovala Then
				pChyba &= $"Objednávka {order.CODE} už existuje. "
				Continue For
			End If
			Dim obj As OrderDocument = Uow.FindObject(Of OrderDocument)(kriterium)
			If obj Is Nothing Then
				pChyba &= $"Objednávka {order.CODE} sa nenaimportovala. "
			Else
				zoznamObj.Add(obj)
			End If
		Next

		Return (objShoptet.ORDERS.Length, zoznamObj)
	End Function

End Class
