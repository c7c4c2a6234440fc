' Shows the price history of a catalog item or stock card in a grid with a line chart and two
' summary labels. Everything is driven by a ParamVyberuCeny passed to the constructor. In
' single-item mode, Load binds the grid and chart to one shared collection, and the grid panel's
' VybralNieco event rebuilds the chart series and labels. In whole-history mode (lCelaHistoria),
' Load binds the grid to all history rows through a dedicated unit of work. Each focused-row
' change then resolves that row's card or catalog, rebinds the chart to a filtered collection and
' calls the VybralNieco handler directly.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class GridHistoriaCeny
	Inherits ObneDor.Fw.Win.bXtraForm

	''' <summary>
	''' Caller-supplied selection settings; lNeviazany is also rewritten per focused row in
	''' whole-history mode.
	''' </summary>
	Public Class ParamVyberuCeny
		Public oEditObjectKarta As XpoEcoSun
		Public oEditObjectKatalog As XpoEcoSun
		''' <summary>
		''' When True, oEditObjectKarta is cast to tKatalog and becomes the object whose current
		''' prices are read.
		''' </summary>
		Public lSomKatalog As Boolean
		''' <summary>
		''' A value above zero preselects that price level in the grid panel's menu.
		''' </summary>
		Public leCenoveHladiny As ObneDor.EcoSun.Data.eCenoveHladiny
		''' <summary>
		''' Selects reading prices from the card instead of its catalog, and appends the "Neviazana"
		''' suffix to the price member names.
		''' </summary>
		Public lNeviazany As Boolean
		''' <summary>
		''' Supplies the sales rounding used for levels up to 8 outside whole-history mode.
		''' </summary>
		Public NastaveniaOasis As ObneDor.EcoSun.Data.tNastaveniaOasisGlobal
		Public lCelaHistoria As Boolean
	End Class

	Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = eAplikaciaTyp.Historia
	''' <summary>
	''' Set only by the constructor taking ParamVyberuCeny; Load, the event handlers and Closing all
	''' read it.
	''' </summary>
	Private oParamVyberuCeny As ParamVyberuCeny
	Private KlCol As ObneDor.Fw.Data.XPServerCollectionSourceSun
	''' <summary>
	''' Label text in the form "Nazov (Cislo)"; in whole-history mode an empty value suppresses the
	''' current-price line.
	''' </summary>
	Private AktualnaKarta As String
	Private lEditObjectKatalog As tKatalog = Nothing

	''' <summary>
	''' Object whose current price members are read by name in dajAktualnuCenu.
	''' </summary>
	Private lObjectZivy As Fw.Data.XPObjectObneDor = Nothing

	Private jeKarta As Boolean = False
	''' <summary>
	''' Created in Load for whole-history mode and shared by the grid collection, the per-row chart
	''' collections and the XPQuery lookups.
	''' </summary>
	Private UowCelaHistoria As UnitOfWorkEcoSun


#Region "PoctaRiadka"
	Private ReadOnly Property HistoriaCenyAktualnyRiadok() As tHistoriaCeny
		Get
			Return UPanelGridHistCeny.GridView.GetRow(UPanelGridHistCeny.GridView.FocusedRowHandle)
		End Get
	End Property
#End Region

	Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
		MyBase.New(lAplikaciaWin, lGridFormParametre)

		' This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
		MyBase.New(lAplikaciaWin)


		' This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	''' <summary>
	''' Parameters are stored and iniPanels runs only after InitializeComponent, because iniPanels
	''' uses UPanelGridHistCeny.
	''' </summary>
	Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lParamVyberuCeny As ParamVyberuCeny)
		MyBase.New(lAplikaciaWin)


		' This call is required by the Windows Form Designer.
		InitializeComponent()
		oParamVyberuCeny = lParamVyberuCeny
		iniPanels()
	End Sub

	Private Sub iniPanels()
		UPanelGridHistCeny.lParamVyberuCeny = oParamVyberuCeny
		If (oParamVyberuCeny.leCenoveHladiny) > 0 Then
			NastvamenaMenu(oParamVyberuCeny.leCenoveHladiny)

		End If
	End Sub

	Public Sub NastvamenaMenu(ByVal lmenaOid As Integer)
		UPanelGridHistCeny.NastavMenuZvonka(lmenaOid)
	End Sub

	''' <summary>
	''' Whole-history mode disables the date filter and level menu, because the focused row drives
	''' them, and leaves the chart unbound until a row is focused.
	''' </summary>
	Private Sub GridHistoriaCeny_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		If oParamVyberuCeny.lCelaHistoria Then
			Me.FormEditMod = Fw.Win.EditMod.editmodSystemovy
			UowCelaHistoria = New UnitOfWorkEcoSun(AplikaciaData)
			KlCol = New ObneDor.Fw.Data.XPServerCollectionSourceSun(UowCelaHistoria, GetType(tHistoriaCeny))
			UPanelGridHistCeny.BarEditItemRychlyFilterDatum.Enabled = False
			UPanelGridHistCeny.BarEditItemMENY.Enabled = False
			UPanelGridHistCeny.InitAsParent(KlCol, Nothing, AplikaciaWin, False, False)
		Else
			If Fw.Base.Systemove.IsDesignMode = False Then
				jeKarta = False

				' In catalog mode, the catalog supplies the label and the cast card object
				' supplies the prices.
				If (oParamVyberuCeny.lSomKatalog) Then
					lEditObjectKatalog = oParamVyberuCeny.oEditObjectKatalog
					lObjectZivy = DirectCast(oParamVyberuCeny.oEditObjectKarta, tKatalog)
				Else
					' For a bound card, the catalog serves both as the label source and as the
					' price source.
					If (oParamVyberuCeny.lNeviazany = False) Then
						lEditObjectKatalog = oParamVyberuCeny.oEditObjectKatalog
						lObjectZivy = lEditObjectKatalog
					Else
						' For an unbound card, the label comes from its catalog but prices come
						' from the card itself.
						lEditObjectKatalog = DirectCast(oParamVyberuCeny.oEditObjectKarta, tKarta).Katalog
						lObjectZivy = DirectCast(oParamVyberuCeny.oEditObjectKarta, tKarta)
						jeKarta = True
					End If
				End If

				AktualnaKarta = DajNazovKarty(lEditObjectKatalog)
				Dim lUow As UnitOfWorkEcoSun
				lUow = New UnitOfWorkEcoSun(AplikaciaData)
				' The grid and the chart are bound to the same collection source.
				KlCol = New ObneDor.Fw.Data.XPServerCollectionSourceSun(lUow, GetType(tHistoriaCeny))
				BChartControl1.DataSource = KlCol

				UPanelGridHistCeny.InitAsParent(KlCol, Nothing, AplikaciaWin, False, False)
			End If
		End If
	End Sub

	''' <summary>
	''' Chooses the plotted value by price character: retail plots CenaDph, wholesale plots
	''' CenaBezDph, and any other character plots the TypCeny code itself. Dates come from
	''' DatZmCeny.
	''' </summary>
	Private Sub InitializeChart(leCharakterCeny As eCharakterCeny)
		Dim series As New DevExpress.XtraCharts.Series("series1", DevExpress.XtraCharts.ViewType.Line)
		series.ArgumentDataMember = "DatZmCeny"
		Dim lDataMember As String = ""
		If (leCharakterCeny = eCharakterCeny.Maloobchodná) Then
			lDataMember = "CenaDph"
		ElseIf (leCharakterCeny = eCharakterCeny.Veľkoobchodná) Then
			lDataMember = "CenaBezDph"
		Else
			lDataMember = "TypCeny"
		End If
		series.ValueDataMembers.AddRange(New String() {lDataMember})
		series.ShowInLegend = False

		BChartControl1.InitChart(series)

	End Sub

	Private Sub UPanelGridKurListok_VybralNieco(ByVal lvybrMena As String, ByVal lvybranyDatum As String, ByVal leCharakterCeny As eCharakterCeny, lKodCeny As Integer) Handles UPanelGridHistCeny.VybralNieco
		' An empty level selection clears the chart and shows a prompt instead of prices.
		If String.IsNullOrEmpty(lvybrMena) Then
			BLabel1.Text = "Pre zobrazenie grafu vyberte cenu"
			BChartControl1.Series.Clear()
		Else
			BChartControl1.Series.Clear()
			InitializeChart(leCharakterCeny)
			Dim lLenDph As String = ""
			If (leCharakterCeny = eCharakterCeny.Maloobchodná) Then
				lLenDph = " s DPH"
			ElseIf (leCharakterCeny = eCharakterCeny.Veľkoobchodná) Then
				lLenDph = " bez DPH"
			Else
				lLenDph = " nepoužívaná"
			End If
			Dim lDatumInterval As String = ""
			' The interval spans the first and last chart points as delivered; it stays empty when
			' there are no points.
			If BChartControl1.Series(0).Points.Count > 0 Then
				lDatumInterval = BChartControl1.Series(0).Points(0).DateTimeArgument.ToShortDateString & " - " & BChartControl1.Series(0).Points(BChartControl1.Series(0).Points.Count - 1).DateTimeArgument.ToShortDateString
			End If
			' In whole-history mode the label uses the focused row's TypCeny instead of the menu
			' text and omits the interval.
			If (oParamVyberuCeny.lCelaHistoria) Then
				If (HistoriaCenyAktualnyRiadok IsNot Nothing) Then
					BLabel1.Text = HistoriaCenyAktualnyRiadok.TypCeny.ToString & " " & lLenDph & " " & lvybranyDatum
				Else
					BLabel1.Text = String.Empty
				End If

			Else
				BLabel1.Text = lvybrMena & lLenDph & " " & lvybranyDatum & " [" & lDatumInterval & "]"

			End If

			Dim lMamDataNaZaciatkuHistorie As Boolean = True
			' In whole-history mode the price code is recomputed from the focused row. This needs
			' TypCeny between 0 and Nákupná_cena and a resolved card name; otherwise the second
			' label is cleared. For example, Nákupná_cena becomes 9, which reads the purchase
			' prices.
			If oParamVyberuCeny.lCelaHistoria Then
				If HistoriaCenyAktualnyRiadok?.TypCeny IsNot Nothing AndAlso (HistoriaCenyAktualnyRiadok.TypCeny >= 0 AndAlso HistoriaCenyAktualnyRiadok.TypCeny <= eCenoveHladiny.Nákupná_cena) AndAlso AktualnaKarta <> String.Empty Then
					lKodCeny = HistoriaCenyAktualnyRiadok.TypCeny
					If lKodCeny = eCenoveHladiny.Nákupná_cena Then
						lKodCeny = eCenoveHladiny.OstatnaNakupna 'cislo 9
					End If
					If lKodCeny = eCenoveHladiny.Žiadna_cena Then
						lKodCeny = eCenoveHladiny.Cena_1 'cislo 1
					End If
				Else
					lMamDataNaZaciatkuHistorie = False
				End If
			End If
			Dim lAktualnaCena As String
			If lMamDataNaZaciatkuHistorie Then
				lAktualnaCena = dajAktualnuCenu(lKodCeny)
				BLabel2.Text = AktualnaKarta & "  ...  " & lAktualnaCena
			Else
				BLabel2.Text = ""
			End If

		End If
	End Sub

	''' <summary>
	''' Builds the current-price summary and also applies the computed price format to the grid's
	''' CenaDph and CenaBezDph columns.
	''' </summary>
	Private Function dajAktualnuCenu(lKodCeny As Integer) As String
		Dim hladina As String
		Dim lPopisk As String
		hladina = lKodCeny.ToString()
		Dim lMaskaFormily As String = ""
		Dim lZaokruhlenie As Fw.Data.eZaokruhlenie
		'ked matica, tak pouzijem globalne nastavenia
		If (CInt(hladina) <= 8) AndAlso oParamVyberuCeny.lCelaHistoria = False Then 'ked mam viac cenovych hladin, tak pouzivam rovnake nastavenie zaokruhlenia
			lZaokruhlenie = oParamVyberuCeny.NastaveniaOasis.ZaokruhleniePredajnychCien
		Else
			' Level 9, or any level in whole-history mode, uses the fixed eZaokruhlenie37
			' rounding.
			lZaokruhlenie = Fw.Data.eZaokruhlenie.eZaokruhlenie37
		End If
		lMaskaFormily = Fw.Data.DataSpolFun.NastavFormatCenyDajMasku(lZaokruhlenie, "")

		Dim lStlpec As DevExpress.XtraGrid.Columns.GridColumn
		lStlpec = UPanelGridHistCeny.GridView.Columns.Item("CenaDph")

		Dim lFormatControlu As String
		lFormatControlu = "c" & lMaskaFormily

		If Not lStlpec Is Nothing Then
			lStlpec.DisplayFormat.FormatString = lFormatControlu
		End If

		lStlpec = UPanelGridHistCeny.GridView.Columns.Item("CenaBezDph")

		If Not lStlpec Is Nothing Then
			lStlpec.DisplayFormat.FormatString = lFormatControlu
		End If

		Dim lMaxHodnotaGrafu As String
		Dim lMinHodnotaGrafu As String
		lMaxHodnotaGrafu = ""
		' Chart extremes are formatted with the same mask as the prices.
		If Not BChartControl1.maxPoint Is Nothing Then
			lMaxHodnotaGrafu = String.Format("   Max: {0:" & lFormatControlu & "}", BChartControl1.maxPoint.Values(0))
		End If
		lMinHodnotaGrafu = ""
		If Not BChartControl1.minPoint Is Nothing Then
			lMinHodnotaGrafu = String.Format(" Min: {0:" & lFormatControlu & "}", BChartControl1.minPoint.Values(0))
		End If

		lPopisk = ""
		Dim lCena As String = ""
		Dim lCenaBezDph As Decimal
		Dim lCenaSDph As Decimal
		' Member names are built from the code. For example, code 3 on an unbound card reads
		' "CenaBezDph3Neviazana" and "CenaDph3Neviazana", while code 9 reads "CenaNakupBezDph" and
		' "CenaNakupSDph".
		If (CInt(hladina) <= 8) Then
			lCena = "CenaBezDph" + hladina + IIf(oParamVyberuCeny.lNeviazany, "Neviazana", "")
		ElseIf (CInt(hladina) = 9) Then
			lCena = "CenaNakupBezDph" + IIf(oParamVyberuCeny.lNeviazany, "Neviazana", "")
		End If
		lCenaBezDph = lObjectZivy.GetMemberValue(lCena)

		If (CInt(hladina) <= 8) Then
			lCena = "CenaDph" + hladina + IIf(oParamVyberuCeny.lNeviazany, "Neviazana", "")
		ElseIf (CInt(hladina) = 9) Then
			lCena = "CenaNakupSDph" + IIf(oParamVyberuCeny.lNeviazany, "Neviazana", "")
			' hladina is replaced by display text only after its last CInt use; replacing it
			' earlier would make the conversion fail.
			hladina = " Nákupná"
		End If
		lCenaSDph = lObjectZivy.GetMemberValue(lCena)

		' Placeholder 4 shows the level, either the number or " Nákupná".
		lPopisk = String.Format("Aktuálna cena {4} bez DPH: {0:" & lFormatControlu & "}  s DPH: {1:" & lFormatControlu & "}  História: {2}   {3}", lCenaBezDph, lCenaSDph, lMaxHodnotaGrafu, lMinHodnotaGrafu, hladina)

		Return lPopisk
	End Function
	''' <summary>
	''' Only acts in whole-history mode. It resets the live object, name and unbound flag, then
	''' resolves them again from the focused row.
	''' </summary>
	Private Sub UPanelGrid1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles UPanelGridHistCeny.FocusedRowChanged
		If oParamVyberuCeny.lCelaHistoria Then
			Dim lEcoSunSettingsGlobal As tNastaveniaOasisGlobal = DirectCast(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis
			Dim leCenovaHladina As ObneDor.EcoSun.Data.eCenoveHladiny = Me.HistoriaCenyAktualnyRiadok.TypCeny
			Dim lKolekcia As New ObneDor.Fw.Data.XPServerCollectionSourceSun(UowCelaHistoria, GetType(tHistoriaCeny))
			lObjectZivy = Nothing
			AktualnaKarta = String.Empty
			oParamVyberuCeny.lNeviazany = False

			' A row tied to a stock card filters the chart to that card and level and takes the
			' unbound flag from the card's Sklad.
			If Me.HistoriaCenyAktualnyRiadok.SkladKarta <> Guid.Empty Then
				lKolekcia.iCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("SkladKarta = ? and TypCeny = ?", Me.HistoriaCenyAktualnyRiadok.SkladKarta, leCenovaHladina)
				Dim query = From f In New DevExpress.Xpo.XPQuery(Of tKarta) _
				(UowCelaHistoria) Where f.Oid = Me.HistoriaCenyAktualnyRiadok.SkladKarta
				Dim lKarta As tKarta = query.FirstOrDefault
				lObjectZivy = lKarta
				AktualnaKarta = DajNazovKarty(lKarta.Katalog)
				oParamVyberuCeny.lNeviazany = lKarta.Sklad.Neviazany
			End If

			' A catalog reference overrides the card unless the card turned out unbound, so bound
			' cards show catalog prices.
			If HistoriaCenyAktualnyRiadok.Katalog <> Guid.Empty AndAlso oParamVyberuCeny.lNeviazany = False Then
				lKolekcia.iCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Katalog = ? and TypCeny = ?", Me.HistoriaCenyAktualnyRiadok.Katalog, leCenovaHladina)
				Dim query = From f In New DevExpress.Xpo.XPQuery(Of tKatalog) _
				(UowCelaHistoria) Where f.Oid = Me.HistoriaCenyAktualnyRiadok.Katalog
				Dim lKartaKatalog As tKatalog = query.FirstOrDefault
				lObjectZivy = lKartaKatalog
				AktualnaKarta = DajNazovKarty(lKartaKatalog)
				oParamVyberuCeny.lNeviazany = False
			End If

			Dim lKodCeny As Integer = CInt(leCenovaHladina)
			If lKodCeny = eCenoveHladiny.Nákupná_cena Then
				lKodCeny = eCenoveHladiny.OstatnaNakupna 'cislo 9
			End If

			If lKodCeny < eCenoveHladiny.Cena_1 OrElse lKodCeny > eCenoveHladiny.OstatnaNakupna Then
				lKodCeny = eCenoveHladiny.Cena_1 'cislo 1
			End If
			' Setting the menu value gives the selection handler a non-empty level text, so it
			' draws instead of clearing.
			UPanelGridHistCeny.BarEditItemMENY.EditValue = leCenovaHladina.ToString()
			BChartControl1.Series.Clear()
			BChartControl1.DataSource = lKolekcia
			Dim leCharakterDef As eCharakterCeny
			' Levels 1 to 8 take their character from the matching global setting (level 4 reads
			' "CharakterCeny4"); other levels use CharakterCeny1.
			If leCenovaHladina >= 1 AndAlso leCenovaHladina <= 8 Then
				leCharakterDef = CInt(lEcoSunSettingsGlobal.GetMemberValue("CharakterCeny" & leCenovaHladina))
			Else
				leCharakterDef = lEcoSunSettingsGlobal.CharakterCeny1
			End If
			InitializeChart(leCharakterDef)

			' The handler is called directly because the disabled menu raises no selection of its
			' own here.
			UPanelGridKurListok_VybralNieco(UPanelGridHistCeny.BarEditItemMENY.EditValue?.ToString(),
											UPanelGridHistCeny.BarEditItemRychlyFilterDatum.EditValue?.ToString(),
											leCharakterDef, leCenovaHladina)
		End If
	End Sub

	''' <summary>
	''' Formats a catalog as name and number, for example Nazov "A" and Cislo "15" give "A (15)".
	''' </summary>
	Private Function DajNazovKarty(kat As tKatalog) As String
		Return kat.Nazov & " (" & kat.Cislo & ")"
	End Function

	''' <summary>
	''' In whole-history mode, the menu is reset to the first item of
	''' RepositoryItemLookUpEditZamestnanec on closing.
	''' </summary>
	Private Sub GridHistoriaCeny_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		If oParamVyberuCeny.lCelaHistoria Then
			UPanelGridHistCeny.BarEditItemMENY.EditValue = UPanelGridHistCeny.RepositoryItemLookUpEditZamestnanec.Items(0)
		End If
	End Sub
End Class
End Namespace
