' Adds item-level commands to a document line grid panel: importing lines from material
' requirements, bulk individual and goods-offtake discounts, blocking discounts on selected lines,
' bulk quantity change, warehouse switch, responsible person change, batches and labels. Bar
' button handlers forward to private routines that open a dialog and then walk GridView row
' indices, changing the tPol objects behind them in the panel's Uow. Discount routines share
' oZlavyHelperWinOasis and do nothing when it is Nothing. Both bulk discounts refuse to run while
' the document carries a document-level discount, and both end by recalculating the parent
' tDoklad.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSpreadsheet.References
Imports DevExpress.XtraTreeList.Nodes
Imports Elcomm
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Metody
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
	Partial Public Class uPanelGridPol
		Inherits ObneDor.Fw.Win.uPanelGrid

#Region "Import položiek"

		''' <summary>
		''' Opens the material requirement list read-only in pick mode with checkbox multi-select.
		''' For each picked requirement it creates a tPolOPF on EditDoklad whose Prijem is the
		''' amount still to be ordered (TrebaObjednat).
		''' </summary>
		Private Sub BarButtonItemImportMatPotreba_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportMatPotreba.ItemClick
			Dim oVyroba As New Vyroba(oAplikaciaWin, Me)

			Dim oGridMatPotreba As New GridMaterialovaPotreba(oAplikaciaWin, oVyroba.MaterialovaPotreba(Nothing), True)
			oGridMatPotreba.RezimFormu = eFormRezim.Readonly
			oGridMatPotreba.UPanelGridVP.Rezim = ePanelRezim.Vyber
			oGridMatPotreba.UPanelGridVP.CheckBoxRowSelect = True
			oGridMatPotreba.UPanelGridVP.NerobSelectedRow = True
			If oGridMatPotreba.ShowDialogSun(Me) = DialogResult.OK Then
				For Each objItem As tVyrobaVydajMaterialu In oGridMatPotreba.UPanelGridVP.VybranyObjectMulti
					Dim oPolozka As New tPolOPF(Me.Uow)
					oPolozka.SetDokladFenrevel(EditDoklad)
					If oZlavyHelperWinOasis IsNot Nothing Then
						oPolozka.oZlavyHelperDataOasis = oZlavyHelperWinOasis.oZlavyHelperDataOasis
					End If

					' objItem.SkladKarta holds an Oid that is resolved to a tKarta in this panel's
					' Uow. The card's catalogue unit becomes the starting MJ before pricing.
					Dim oKarta As tKarta = Uow.GetObjectByOid(Of tKarta)(objItem.SkladKarta)
					oPolozka.SkladKarta = oKarta
					oPolozka.MJ = oKarta.Katalog.MJ
					oPolozka.Prijem = objItem.TrebaObjednat
					oPolozka.NastavCenuPodlaMJ()
					' After pricing by unit, an item with MJPV is switched to that unit and its
					' quantities are converted by PrepocetMJ(False). Otherwise only weight and
					' volume are recomputed.
					If oPolozka.MJPV IsNot Nothing Then
						oPolozka.MJ = oPolozka.MJPV.MJ
						oPolozka.PrepocetMJ(False)
					Else
						oPolozka.PrepocetHmotnostiObjemu()
					End If
					' The item is added to the document's collection before Prepocet, so the
					' recalculation runs with the item already inside the document.
					EditDoklad.PolozkyBase.Add(oPolozka)
					oPolozka.Prepocet()
				Next
			End If
		End Sub

#End Region

#Region "Zľavy"

		''' <summary>
		''' Applies one individual per-item discount value, asked once through a dialog, to the
		''' chosen rows. Items with BlokovanaCena are skipped and counted, and one summary message
		''' is shown at the end.
		''' </summary>
		Private Sub UrobHromadnuIndPolZlavu()

			If oZlavyHelperWinOasis Is Nothing Then
				Return
			End If

			Dim aIndexyPoloziek() As Integer = Nothing
			Dim prvaOznacenaPolozka As tPol = Nothing ' preto aby sme našli doklad na testovanie či už má aj inú zľavu

			' With a selection, the focused row is the sample item used to reach the document.
			' With no selection the first document item is used, and an empty document is refused
			' with a message.
			If Not GridView.SelectedRowsCount < 1 Then
				aIndexyPoloziek = GridView.GetSelectedRows
				prvaOznacenaPolozka = CType(GridView.GetFocusedRow, tPol)
			Else
				If CType(ParentObject, tDoklad).PolozkyBase.Count = 0 Then
					Info.Zakaz("Doklad nemá žiadne položky - nie je možné uplatniť hromadnú položkovú zľavu")
					Return
				End If
				prvaOznacenaPolozka = CType(ParentObject, tDoklad).PolozkyBase(0)
			End If

			' Both document-level discount totals must be zero; otherwise the routine warns and
			' stops before any item changes.
			If prvaOznacenaPolozka.DokladFenrevel.ZlavaDokladCelkom <> 0 OrElse prvaOznacenaPolozka.DokladFenrevel.CmZlavaDokladCelkom <> 0 Then
				Info.Vystraha(STR_Zusit_doklad_zlavy)
				Return
			End If

			' For a tDokladPE the helper's limit check is turned off; every other document type
			' keeps it on.
			If TypeOf ParentObject Is tDokladPE Then
				oZlavyHelperWinOasis.NekontrolovatHranice = True
			Else
				oZlavyHelperWinOasis.NekontrolovatHranice = False
			End If

			' IndividualnPolozkovaZlava(Nothing) supplies the dialog parameters, and DajZlavuOknom
			' returns the value the user entered, which is then used for every row.
			Dim oParamZlavy As tParamZlavy = oZlavyHelperWinOasis.oZlavyHelperDataOasis.IndividualnPolozkovaZlava(Nothing)

			Dim zlavaHodnota As Decimal = 0.0
			Dim zlavaZOknaSnovouPolozkou As Decimal = 0.0

			zlavaHodnota = oZlavyHelperWinOasis.DajZlavuOknom(oParamZlavy)
			zlavaZOknaSnovouPolozkou = zlavaHodnota

			Dim textZlavy As String = String.Empty
			Dim pocUplatnenychZliav As Integer = 0

			Dim textBlokacieZavy As String = ""
			Dim pocBlokPoloziek As Integer = 0
			Dim index As Integer
			' A single selected row or no selection is widened to all items, so only a multi-row
			' selection limits the discount.
			Dim indexy As Integer() = DajIndexyPoloziek(aIndexyPoloziek)
			For Each index In indexy
				If UplatniZlavuNaPolozku(zlavaZOknaSnovouPolozkou, index, textZlavy, textBlokacieZavy, pocBlokPoloziek, pocUplatnenychZliav) Then
				End If
			Next

			' The blocked-items text always comes first. It is followed by the helper's discount
			' text when at least one discount applied, or by a "none applied" note otherwise.
			If pocUplatnenychZliav > 0 Then
				oZlavyHelperWinOasis.OznamZlavu($"{textBlokacieZavy} {textZlavy}")
			Else
				oZlavyHelperWinOasis.OznamZlavu($"{textBlokacieZavy}Neboli uplatnené žiadne zľavy.")
			End If

			If ParentObject IsNot Nothing Then
				CType(ParentObject, tDoklad).Prepocet()
			End If

		End Sub


		''' <summary>
		''' Applies the goods-offtake discount through UrobZlavuTovarOdber to each chosen row. The
		''' per-row messages are collected into one notice, using the same selection and
		''' document-discount checks as the individual discount.
		''' </summary>
		Private Sub UrobHromadnuTOZlavu()

			If oZlavyHelperWinOasis Is Nothing Then
				Return
			End If

			Dim aIndexyPoloziek() As Integer = Nothing
			Dim prvaOznacenaPolozka As tPol = Nothing ' preto aby sme našli doklad na testovanie či už má aj inú zľavu

			If Not GridView.SelectedRowsCount < 1 Then
				aIndexyPoloziek = GridView.GetSelectedRows
				prvaOznacenaPolozka = CType(GridView.GetFocusedRow, tPol)
			Else
				If CType(ParentObject, tDoklad).PolozkyBase.Count = 0 Then
					Info.Zakaz("Doklad nemá žiadne položky - nie je možné uplatniť zľavu")
					Return
				End If
				prvaOznacenaPolozka = CType(ParentObject, tDoklad).PolozkyBase(0)
			End If

			If prvaOznacenaPolozka.DokladFenrevel.ZlavaDokladCelkom <> 0 OrElse prvaOznacenaPolozka.DokladFenrevel.CmZlavaDokladCelkom <> 0 Then
				Info.Vystraha(STR_Zusit_doklad_zlavy)
				Return
			End If

			Dim textZlavy As String = ""
			Dim oznamZlav As String = String.Empty
			Dim pocUplatnenychZliav As Integer = 0

			Dim oznamBlokacieZliav As String = ""
			Dim pocBlokPoloziek As Integer = 0

			Dim index As Integer
			Dim oPolozka As tPol

			Dim indexy As Integer() = DajIndexyPoloziek(aIndexyPoloziek)

			For Each index In indexy
				oPolozka = GridView.GetRow(index)

				oZlavyHelperWinOasis.UrobZlavuTovarOdber(oPolozka, oznamZlav, False)

				' oznamZlav is overwritten by each helper call, so each line holds that row's own
				' message, numbered from 1. For example, rows 0 and 2 give lines starting "1." and
				' "3.".
				oznamBlokacieZliav += $"{index + 1}. {oznamZlav}{vbCrLf}"

			Next

			oZlavyHelperWinOasis.OznamZlavu($"{oznamBlokacieZliav}")

			If ParentObject IsNot Nothing Then
				CType(ParentObject, tDoklad).Prepocet()
			End If

		End Sub


		''' <summary>
		''' Vráti indexy poloziek na uplatnenie hromdnenj zľavy.Ak sa nič neoznačilo vráti všetky položky
		''' </summary>
		''' <param name="oznacenePolozky"></param>
		''' <returns></returns>
		Private Function DajIndexyPoloziek(oznacenePolozky() As Integer) As Integer()
			' A Nothing array (no selection) and a one-element array both become all items; two or
			' more indices are returned unchanged. For example, {4} becomes all items, while {1,
			' 3} stays {1, 3}.
			If oznacenePolozky Is Nothing Then
				oznacenePolozky = vratVsetkyPolozky()
			Else
				If oznacenePolozky.Count = 1 Then
					oznacenePolozky = vratVsetkyPolozky()
				End If
			End If

			Return oznacenePolozky
		End Function


		''' <summary>
		''' Vráti indexy všetkých položiek
		''' </summary>
		''' <returns></returns>
		Private Function vratVsetkyPolozky() As Integer()
			Dim index As Integer()
			' Iterates positions 0 through the parent document's item count minus one, so three
			' items give 0, 1 and 2.
			For i As Integer = 0 To CType(ParentObject, tDoklad).PolozkyBase.Count - 1 Step 1
				index.Add(i)
			Next
			Return index
		End Function

		''' <summary>
		''' Uplatní zľavy na položku 
		''' </summary>
		''' <param name="lHodnota"></param>
		''' <param name="cisloPolozky">Položka grdu</param>
		''' <returns></returns>
		Private Function UplatniZlavuNaPolozku(lHodnota As Decimal, cisloPolozky As Integer,
												  ByRef textZlavy As String, ByRef textBlokacieZavy As String,
												  ByRef pocBlokPoloziek As Integer, Optional ByRef pocUplatnenychZliav As Integer = Integer.MinValue) As Boolean

			' cisloPolozky is used as a GridView row index, so it addresses rows as the grid
			' currently orders them.
			Dim oPolozka As tPol = GridView.GetRow(cisloPolozky)

			' For an unblocked item, the discount value is handed to the helper through
			' TempIndividZlava only for the duration of the call. It is then reset to 0 so the
			' value does not stay on the item.
			If Not oPolozka.BlokovanaCena Then
				Dim oznamVsetkyBlokacieZlav As Boolean = False
				oPolozka.TempIndividZlava = lHodnota
				oZlavyHelperWinOasis.UrobZlavuIndPolozkovu(oPolozka, textZlavy, oznamVsetkyBlokacieZlav, False, pocUplatnenychZliav)

				oPolozka.TempIndividZlava = 0
				Return True
			Else
				' Each blocked item raises the shared counter, and the message is rewritten with
				' the Slovak form for 1, 2–4 or 5 and more. For example, the third blocked item
				' yields "3 položky majú…".
				pocBlokPoloziek += 1
				If pocBlokPoloziek = 1 Then
					textBlokacieZavy = $"{pocBlokPoloziek} položka má blokovanú individuálnu zľavu. Zľava sa pre túto položku neuplatní. "
				ElseIf pocBlokPoloziek > 1 And pocBlokPoloziek <= 4 Then
					textBlokacieZavy = $"{pocBlokPoloziek} položky majú blokované individuálne zľavy. Zľavy sa pre tieto položky neuplatnia. "
					Return False
				ElseIf pocBlokPoloziek > 4 Then
					textBlokacieZavy = $"{pocBlokPoloziek} položiek má blokované individuálne zľavy. Zľavy sa pre tieto položky neuplatnia. "
				End If
				Return False
			End If
		End Function

#End Region

#Region "Hromadná zmena Množstvo"

		Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonHromadZmenMnozstvo.ItemClick
			' Opens the bulk quantity change in Vydaj_Prijem mode for the parent document.
			HromadZmenaPol(eRezimHzPol.Vydaj_Prijem)
		End Sub


		Private Sub HromadZmenaPol(typ As eRezimHzPol)
			Try
				Dim oGridHromadZmena As New GridHromadZmenaMnozstvo(oAplikaciaWin, Uow, ParentObject, typ, Nothing)
				oGridHromadZmena.ShowDialog()
			Catch ex As Exception
				Info.Oznam(ex.Message)
			End Try
		End Sub

#End Region

		''' <summary>
		''' Opens the import dialog in "pol" mode for the parent document.
		''' </summary>
		Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
			' nastavenie položky importu item
			Dim oImport As New ImportIneJJ(oAplikaciaWin, "pol", ParentObject)
			oImport.ShowDialog()
		End Sub


#Region "Zmena skladu"

		Private Sub BarButtonItemZmenaSkladu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZmenaSkladu.ItemClick
			ZmenitSklad()
		End Sub


		''' <summary>
		''' Moves rows to the same catalogue item in another warehouse. Choosing the first range
		''' option (index 0) selects every row first; otherwise only the selected or focused rows
		''' are used.
		''' </summary>
		Private Sub ZmenitSklad()
			Dim oSklad As New ZadatSklad(Uow)

			If oSklad.ShowDialogSun(Me) = DialogResult.OK Then
				If oSklad.BComboBoxEditRozsah.SelectedIndex = 0 Then
					' všetky
					GridView.SelectAll()
				End If

				Dim rows As Integer() = GetSelectedOrFocusedRows()
				If rows Is Nothing Then
					Return
				End If

				For Each row As Integer In rows
					Dim oPolozka As tPol = Me.GridView.GetRow(row)
					Dim oskladkarta As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog=? and Sklad=?", oPolozka.Katalog, oSklad.Sklad))

					' A row whose catalogue item has no card in the chosen warehouse keeps its
					' current card.
					If oskladkarta IsNot Nothing Then
						' Application logic is off only while SkladKarta is assigned, so the card
						' is swapped without the item's normal reactions to that change.
						oPolozka.AplikacnaLogikaVypnuta = True
						oPolozka.SkladKarta = oskladkarta
						oPolozka.AplikacnaLogikaVypnuta = False
					End If
				Next
			End If
		End Sub

#End Region

		''' <summary>
		''' Opens the other import dialog in "pol" mode for the parent document.
		''' </summary>
		Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
			' nastavenie položky importu item
			Dim oImport As New ImportIneFenvaria(oAplikaciaWin, "pol", ParentObject)
			oImport.ShowDialog()
		End Sub

		''' <summary>
		''' Batches open only in Edit mode, when the "FenrevelModulySarze" visibility is on, and
		''' when the edited item's card has a catalogue with MaSarze set.
		''' </summary>
		Private Sub OtvorSarze()
			If Me.Rezim = ePanelRezim.Edit Then
				If Me.oAplikaciaData.DajViditelnost("FenrevelModulySarze") Then
					Dim editpol = Me.EditPolozka

					If editpol?.SkladKarta?.Katalog Is Nothing Then
						Info.Vystraha("Skladová karta nie je zadaná!")
						Return
					End If

					If Not Me.EditPolozka.SkladKarta.Katalog.MaSarze Then
						Info.Vystraha("Skladová karta nemá zapnuté sledovanie šarží/exspirácií!")
						Return
					End If

					Dim fSarze As New GridSarze(Me.oAplikaciaWin, Me.FindForm(), Me.EditPolozka)
					fSarze.UPanelGridZoznam.NerobCommitPriDelete = True
					fSarze.ShowDialogSun(Me)
				End If
			End If
		End Sub

		Private Sub BarButtonItemSarze_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSarze.ItemClick
			OtvorSarze()
		End Sub

		''' <summary>
		''' The parent Funkcie menu is opened before the submenu so that the submenu appears inside
		''' it.
		''' </summary>
		Private Sub OpenFunkcieSubMenu(subItem As BarSubItem)
			BarSubItemFunkcieBase.OpenMenu(subItem)
			subItem.OpenMenu(Nothing)
		End Sub

		''' <summary>
		''' F7 opens the item import submenu and F8 the price update submenu. Returning True
		''' consumes the key; all other keys go to the base panel.
		''' </summary>
		Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
			Select Case keyData
				Case Keys.F7
					OpenFunkcieSubMenu(BarSubItemImportPoloziek)
					Return True
				Case Keys.F8
					OpenFunkcieSubMenu(BarSubItemAktualizaciaCien)
					Return True
			End Select

			Return MyBase.ProcessCmdKey(msg, keyData)
		End Function

#Region "Zľava"

		''' <summary>
		''' Sets BlokovanaCena on the selected rows, which makes the bulk individual discount skip
		''' them. Rows without an object are ignored.
		''' </summary>
		Public Sub BlokujZlavuNaOznPolozkach()
			Dim aZlavy() As Integer = GridView.GetSelectedRows

			For Each index As Integer In aZlavy
				Dim oPolozka As tPol = GridView.GetRow(index)
				If oPolozka IsNot Nothing Then
					oPolozka.BlokovanaCena = True
				End If
			Next
		End Sub

		''' <summary>
		''' Clears BlokovanaCena on the selected rows, so they take part in later bulk individual
		''' discounts again.
		''' </summary>
		Public Sub OdblokujZlavuNaOznPolozkach()
			Dim aZlavy() As Integer = GridView.GetSelectedRows

			For Each index As Integer In aZlavy
				Dim oPolozka As tPol = GridView.GetRow(index)
				If oPolozka IsNot Nothing Then
					oPolozka.BlokovanaCena = False

				End If
			Next
		End Sub
		Private Sub BarButtonBlokovanieZlavyNaPol_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonBlokovanieZlavyNaPol.ItemClick
			BlokujZlavuNaOznPolozkach()
		End Sub
		Private Sub BarButtonOdblokovanieZlavy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonOdblokovanieZlavy.ItemClick
			OdblokujZlavuNaOznPolozkach()
		End Sub

#End Region

#Region "Zmena zodpovedného"
		Private Sub BarButtonItemZodpovedny_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZodpovedny.ItemClick
			ZmenitZodpovedneho()
		End Sub

		''' <summary>
		''' After the dialog is confirmed, each selected row is read as a tPolFS. Rows without a
		''' DokladFS are skipped, and only documents with Tpoh VyrobneDodavky get "Zodpovedný" set.
		''' </summary>
		Private Sub ZmenitZodpovedneho()
			' The responsible person can be changed only when the Welbenex flag is set.
			If Uow.AplikaciaData.SpolocneAppData.Welbenex Then

				Dim oZodpovedny As New ZadatZodpovedneho(Uow)
				If oZodpovedny.ShowDialogSun(Me) <> DialogResult.OK Then
					Return
				End If

				'Aby sme nemieňali hodnoty pri exp. poliach tak spíname logiku pokým opakujeme

				Dim rows() As Integer = GridView.GetSelectedRows

				Dim polozkaFS As tPolFS
				For Each row As Integer In rows
					polozkaFS = CType(GridView.GetRow(row), tPolFS)

					If polozkaFS?.DokladFS Is Nothing Then
						Continue For
					End If

					If polozkaFS.DokladFS.Tpoh = eTpoh.VyrobneDodavky Then
						polozkaFS.SetMemberValue("Zodpovedný", oZodpovedny.Zodpovedny)
						' Outside Edit mode the change is committed immediately with logic off. In
						' Edit mode it is left for the document's own save.
						If Me.Rezim <> ePanelRezim.Edit Then
							polozkaFS.AplikacnaLogikaVypnuta = True
							CType(polozkaFS, tPolFS).Uow.CommitChanges
							polozkaFS.AplikacnaLogikaVypnuta = False
						End If
					End If

				Next

				' The grid is refreshed so that the changed responsible person is shown on the
				' rows.
				RefreshGrid()

			End If
		End Sub

#End Region

		''' <summary>
		''' Opens labels for PrijemnaFaktura when the parent form is an EditPE, using that form's
		''' panel grid. For OdberProduktu it uses an EditOVPFD's grid, or else this panel when the
		''' focused row resolves to a tPolOPF. Other Tpoh values do nothing.
		''' </summary>
		Private Sub DoEtiketyItemClicked()
			If EditDoklad.Tpoh = eTpoh.PrijemnaFaktura Then
				Dim oEditPE As EditPE = TryCast(Me.ParentForm, EditPE)
				If oEditPE IsNot Nothing Then
					Dim oEtikety As New GridEtikety(oAplikaciaWin, oEditPE.EditParametre.PanelGrid)
					oEtikety.ShowDialog()
					oEtikety.Dispose()
				End If
			ElseIf EditDoklad.Tpoh = eTpoh.OdberProduktu Then
				' položkový odber produktu OVP > 450 ( volané pri dokumente OVP
				Dim oEditOVPFD As EditOVPFD = TryCast(Me.ParentForm, EditOVPFD)
				' The focused row object itself is passed as the parameter of the "Oid=?"
				' criterion.
				Dim polozkaOPF As tPolOPF = Uow.FindObject(Of tPolOPF)(CriteriaOperator.Parse("Oid=?", GridView.GetFocusedRow))

				If oEditOVPFD IsNot Nothing Then
					Dim oEtikety As New GridEtikety(oAplikaciaWin, oEditOVPFD.EditParametre.PanelGrid)
					oEtikety.ShowDialog()
					oEtikety.Dispose()
				ElseIf polozkaOPF IsNot Nothing Then
					'  do etikiet
					Dim oEtikety As New GridEtikety(oAplikaciaWin, Me)
					oEtikety.ShowDialog()
					oEtikety.Dispose()
				End If
			End If
		End Sub

		Private Sub OnEtiketyItemClicked(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEtikety.ItemClick
			DoEtiketyItemClicked()
		End Sub

	End Class
End Namespace
