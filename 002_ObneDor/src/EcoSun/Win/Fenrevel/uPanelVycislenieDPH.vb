' Shows a document's VAT breakdown: base, VAT and total for the standard, reduced and zero rates,
' their sums, total discounts and, when Tpoh is 400, an advance. Nabinduj binds the edits to
' either the home-currency properties or the Cm-prefixed ones; InitAsEditPanel and
' ConnectPanelDataSource pick the set from ZadavatVCudzejMene, and the caption button swaps it
' later. Naformatuj runs after binding to set masks and read-only state, and NastavTlacitko fills
' the caption and currency label. Option Compare Text makes the caption comparisons in nastavMenu
' case-insensitive.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel

Public Class uPanelVycislenieDPH
	Inherits bPanelData

	''' <summary>
	''' Current document. Nabinduj sets it, and NastavTlacitko, nastavMenu and the Validating
	''' handler read it.
	''' </summary>
	Public EditObject As XPObjectObneDor
	''' <summary>
	''' Home currency code. NastavTlacitko fills it only when the global settings hold a home
	''' currency, so it can stay "" and leave the caption as the bare prefix.
	''' </summary>
	Dim lDomacaMena As String = ""
	''' <summary>
	''' Foreign currency code. NastavTlacitko resets it to " " on every call, and nastavMenu
	''' compares captions built from it, so both must come from the same call.
	''' </summary>
	Dim lCudziaMena As String = " "
	''' <summary>
	''' Caption prefix. The caption is this plus a currency code, and nastavMenu reads that caption
	''' back as the current display state.
	''' </summary>
	Const STR_Prepni As String = "Zobraziť v "
	''' <summary>
	''' Only the two-argument InitAsEditPanel sets this. It gates editability in lZobraz and
	''' recalculation in Validating, so the grid-child path stays read-only.
	''' </summary>
	Dim PovolZapis As Boolean = False
	''' <summary>
	''' Optional discount panels. They are rebound whenever the currency view is toggled and are
	''' skipped when Nothing.
	''' </summary>
	Public PanelZlavy As uPanelZlavy = Nothing
	Public PanelZlavyCelkomP As uPanelZlavyCelkomP = Nothing
	''' <summary>
	''' The same object as EditObject, typed as tDoklad for the property reads below.
	''' </summary>
	Dim lDoklad As tDoklad


	''' <summary>
	''' Can be called again on every currency toggle and every grid focus change, so existing
	''' bindings are cleared before rebinding. True binds the home-currency properties, False binds
	''' the Cm-prefixed ones. The document must be a tDokladFenrevelShop, or the CType casts throw.
	''' </summary>
	Public Sub Nabinduj(lEditObject As XPObjectObneDor, DomacaMena As Boolean)
		' Empty prefix prepended to every bound property name.
		Dim IDko$ = ""
		EditObject = lEditObject
		lDoklad = EditObject
		ZrusBinding(BCalcEditZakladZakladna)
		ZrusBinding(BCalcEditZakladZnizena)
		ZrusBinding(BCalcEditZakladNulova)
		ZrusBinding(BCalcEditZaklad)
		ZrusBinding(BCalcEditZaklad)
		ZrusBinding(BCalcEditDPHZakladana)
		ZrusBinding(BCalcEditDPHZnizena)
		ZrusBinding(BCalcEditDph)
		ZrusBinding(BCalcEditCelkomZakladna)
		ZrusBinding(BCalcEditCelkomZnizena)
		ZrusBinding(BCalcEditCelkom)
		ZrusBinding(BCalcEditSpoluZlavy)
		' The advance labels are shown only when Tpoh is 400, and only then are the advance edits
		' unbound before rebinding.
		If CType(lDoklad, tDokladFenrevelShop).Tpoh = 400 Then
			ZrusBinding(BCalcEditZalohaPercento)
			ZrusBinding(BCalcEditHodnotaZalohy)
			vypniZalohy(True)
		Else
			vypniZalohy(False)
		End If

		If CType(lDoklad, tDokladFenrevelShop).Tpoh = 400 Then
			' The advance percentage has no Cm variant, so it binds the same way in both
			' currencies.
			BindXpoTextEdit(BCalcEditZalohaPercento, IDko & "ZalohaPercento", EditObject, EditObject)
		End If

		If DomacaMena Then
			BindXpoTextEdit(BCalcEditZakladZakladna, IDko & "ZakladZakladna", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditZakladZnizena, IDko & "ZakladZnizena", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditZakladNulova, IDko & "ZakladNulova", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditZaklad, IDko & "Zaklad", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditDPHZakladana, IDko & "DphZakladna", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditDPHZnizena, IDko & "DphZnizena", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditDph, IDko & "Dph", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditCelkomZakladna, IDko & "CelkomZakladna", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditCelkomZnizena, IDko & "CelkomZnizena", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditCelkom, IDko & "Celkom", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditSpoluZlavy, IDko & "ZlavySpolu", EditObject, EditObject)

			If CType(lDoklad, tDokladFenrevelShop).Tpoh = 400 Then
				BindXpoTextEdit(BCalcEditHodnotaZalohy, IDko & "Zaloha", EditObject, EditObject)
			End If
		Else
			BindXpoTextEdit(BCalcEditZakladZakladna, IDko & "CmZakladZakladna", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditZakladZnizena, IDko & "CmZakladZnizena", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditZakladNulova, IDko & "CmZakladNulova", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditZaklad, IDko & "CmZaklad", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditDPHZakladana, IDko & "CmDphZakladna", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditDPHZnizena, IDko & "CmDphZnizena", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditDph, IDko & "CmDph", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditCelkomZakladna, IDko & "CmCelkomZakladna", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditCelkomZnizena, IDko & "CmCelkomZnizena", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditCelkom, IDko & "CmCelkom", EditObject, EditObject)
			BindXpoTextEdit(BCalcEditSpoluZlavy, IDko & "CmZlavySpolu", EditObject, EditObject)
			If CType(lDoklad, tDokladFenrevelShop).Tpoh = 400 Then
				BindXpoTextEdit(BCalcEditHodnotaZalohy, IDko & "CmZaloha", EditObject, EditObject)
			End If


		End If

		' The discount row shows when either currency's discount total is non-zero. Its label says
		' without VAT for Zdola and with VAT otherwise, and it drops the VAT wording when the
		' application is not a VAT payer.
		If lDoklad.CmZlavySpolu <> 0D Or lDoklad.ZlavySpolu <> 0D Then
			LayoutControlItemSpoluZlavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
			SimpleLabelItemSpoluZlavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
			If lDoklad.DphVypocet = eDphVypocet.Zdola Then
				SimpleLabelItemSpoluZlavy.Text = "Spolu zľavy bez DPH"
			Else
				SimpleLabelItemSpoluZlavy.Text = "Spolu zľavy s DPH"
			End If
			If lDoklad.AplikaciaDataEcoSun.PlatcaDPH = True Then
			Else
				SimpleLabelItemSpoluZlavy.Text = "Spolu zľavy"
			End If


		Else
			LayoutControlItemSpoluZlavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
			SimpleLabelItemSpoluZlavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

		End If

		' Bolds Zaklad when DphVypocet is Zdola and Celkom in every other case.
		If lDoklad.DphVypocet = eDphVypocet.Zdola Then
			BCalcEditZaklad.Properties.Appearance.FontStyleDelta = FontStyle.Bold
			BCalcEditCelkom.Properties.Appearance.FontStyleDelta = FontStyle.Regular
		Else
			BCalcEditZaklad.Properties.Appearance.FontStyleDelta = FontStyle.Regular
			BCalcEditCelkom.Properties.Appearance.FontStyleDelta = FontStyle.Bold
		End If
		' For a non-VAT payer, every per-rate item and the VAT items are hidden, leaving only the
		' sum row titled "Spolu".
		If lDoklad.AplikaciaDataEcoSun.PlatcaDPH = True Then
		Else
			SimpleLabelItem2.Text = "Spolu"
			SimpleLabelItem8.ContentVisible = False
			LayoutControlZakladZakladna.ContentVisible = False
			SimpleLabelItem3.ContentVisible = False
			LayoutControlDphZakladna.ContentVisible = False
			LayoutControlCelkomZakladna.ContentVisible = False
			SimpleLabelItem9.ContentVisible = False
			LayoutControlZakladZnizena.ContentVisible = False
			LayoutControlDphZnizena.ContentVisible = False
			LayoutControlCelkomZnizena.ContentVisible = False
			SimpleLabelItem6.ContentVisible = False
			LayoutControlZakladNulova.ContentVisible = False
			LayoutControlCelkom.ContentVisible = False
			LayoutControlDph.ContentVisible = False
			SimpleLabelItem4.ContentVisible = False
			lblCelkom.ContentVisible = False
		End If

	End Sub

	''' <summary>
	''' True makes the three advance labels Always visible, and False makes them Never visible.
	''' </summary>
	Private Sub vypniZalohy(zapni As Boolean)
		Dim nviditelny As DevExpress.XtraLayout.Utils.LayoutVisibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
		If zapni Then
			nviditelny = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
		End If
		SimpleLabelItemZaloha.Visibility = nviditelny
		SimpleLabelItemZalohaPercento.Visibility = nviditelny
		SimpleLabelItemZalohaHodnota.Visibility = nviditelny
	End Sub
	''' <summary>
	''' PovolZapis must be stored before the call below, because Naformatuj inside it reads the flag
	''' through lZobraz.
	''' </summary>
	Overloads Sub InitAsEditPanel(lEditObject As XPObjectObneDor, lZapis As Boolean)
		PovolZapis = lZapis
		InitAsEditPanel(lEditObject)
	End Sub

	''' <summary>
	''' ZadavatVCudzejMene True binds the Cm properties (DomacaMena False); after binding,
	''' Naformatuj applies masks and read-only state.
	''' </summary>
	Overloads Sub InitAsEditPanel(lEditObject As XPObjectObneDor)
		If CType(lEditObject, tDoklad).ZadavatVCudzejMene = True Then
			Nabinduj(lEditObject, False)
		Else
			Nabinduj(lEditObject, True)
		End If

		Naformatuj()
	End Sub


	''' <summary>
	''' The Contains check lets this be called repeatedly without registering the panel twice in
	''' ChildPanels.
	''' </summary>
	Public Overloads Sub InitAsGridChild(lParentPanel As uPanelGrid)
		ParentPanel = lParentPanel
		ConnectPanelDataSource(lParentPanel)
		Naformatuj()
		If ParentPanel.ChildPanels.Contains(Me) = False Then
			ParentPanel.ChildPanels.Add(Me)
		End If
	End Sub

	''' <summary>
	''' Binds to the grid's focused object. With no focused row the previous binding is kept, but
	''' the caption is still refreshed.
	''' </summary>
	Overloads Overrides Sub ConnectPanelDataSource(PanelGrid As uPanelGrid)
		Dim lEditObject As XPObjectObneDor
		lEditObject = PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView)
		If Not lEditObject Is Nothing Then
			If CType(lEditObject, tDoklad).ZadavatVCudzejMene = True Then
				Nabinduj(lEditObject, False)
			Else
				Nabinduj(lEditObject, True)
			End If
		End If
		NastavTlacitko()
		lEditObject = Nothing
	End Sub

	''' <summary>
	''' Sets the "n2" mask (two decimals) as display format. The edit becomes writable only when
	''' PovolZapis is True and lReadOnly is False.
	''' </summary>
	Private Sub lZobraz(lBCalcEdit As bCalcEdit, lLayout As bLayoutControlItem, lReadOnly As Boolean)
		lBCalcEdit.Properties.Mask.EditMask = "n2"
		lBCalcEdit.Properties.Mask.UseMaskAsDisplayFormat = True
		lBCalcEdit.Enabled = True
		If PovolZapis = True And lReadOnly = False Then
			lBCalcEdit.Properties.ReadOnly = False
		Else
			lBCalcEdit.Properties.ReadOnly = True
		End If

	End Sub
	''' <summary>
	''' The caption names the currency to switch to. Example: home "EUR", foreign "CZK", entry in
	''' foreign gives "Zobraziť v EUR" with label "CZK"; entry in home gives "Zobraziť v CZK" with
	''' an empty label.
	''' </summary>
	Sub NastavTlacitko()
		Dim hDoklad As tDoklad
		If EditObject Is Nothing Then
			Exit Sub
		End If
		If Not CType(EditObject.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomacaMena Is Nothing Then
			lDomacaMena = CType(EditObject.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomacaMena.KodMeny
		End If
		lCudziaMena = " "
		hDoklad = EditObject
		If hDoklad.CudziaMena = True Then
			LayoutControlItemVcm.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
			' The null-conditional leaves lCudziaMena Nothing when the document has no Mena, so
			' the caption is just the prefix.
			lCudziaMena = hDoklad.Mena?.KodMeny
			If hDoklad.ZadavatVCudzejMene = True Then
				BCheckButtonVCm.Text = STR_Prepni & lDomacaMena
				SimpleLabelItemCM.Text = lCudziaMena
			Else
				BCheckButtonVCm.Text = STR_Prepni & lCudziaMena
				SimpleLabelItemCM.Text = " "
			End If
		Else
			LayoutControlItemVcm.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
			SimpleLabelItemCM.Text = " "
		End If

	End Sub
	''' <summary>
	''' The three sum edits are always read-only because the Validating handler computes them. The
	''' per-rate edits follow PovolZapis.
	''' </summary>
	Private Sub Naformatuj()
		NastavTlacitko()
		lZobraz(BCalcEditZakladZakladna, LayoutControlZakladZakladna, False)
		lZobraz(BCalcEditZakladZnizena, LayoutControlZakladZnizena, False)
		lZobraz(BCalcEditZakladNulova, LayoutControlZakladNulova, False)
		lZobraz(BCalcEditZaklad, LayoutControlZaklad, True)
		lZobraz(BCalcEditDPHZakladana, LayoutControlDphZakladna, False)
		lZobraz(BCalcEditDPHZnizena, LayoutControlDphZnizena, False)
		lZobraz(BCalcEditDph, LayoutControlDph, True)
		lZobraz(BCalcEditCelkomZakladna, LayoutControlCelkomZakladna, False)
		lZobraz(BCalcEditCelkomZnizena, LayoutControlCelkomZnizena, False)
		lZobraz(BCalcEditCelkom, LayoutControlCelkom, True)
		lZobraz(BCalcEditSpoluZlavy, LayoutControlItemSpoluZlavy, False)
		' lDoklad is still Nothing when a grid child is formatted with no focused row, so the Tpoh
		' cast is guarded.
		If Not lDoklad Is Nothing Then
			If CType(lDoklad, tDokladFenrevelShop).Tpoh = 400 Then
				lZobraz(BCalcEditHodnotaZalohy, SimpleLabelItemZalohaHodnota, False)
			End If
		End If


	End Sub

	Private Sub BCheckButtonVCm_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckButtonVCm.CheckedChanged
		nastavMenu()
	End Sub
	''' <summary>
	''' Uses the caption as state. A caption naming the home currency means foreign values are
	''' shown, so it rebinds to home, and the reverse holds too. The discount panels always receive
	''' the opposite flag to the one passed to Nabinduj.
	''' </summary>
	Private Sub nastavMenu()
		If CType(EditObject, tDoklad).ZadavatVCudzejMene = True Then
			If BCheckButtonVCm.Text = STR_Prepni & lDomacaMena Then
				BCheckButtonVCm.Text = STR_Prepni & lCudziaMena
				Nabinduj(EditObject, True)
				SimpleLabelItemCM.Text = " "
				If Not PanelZlavy Is Nothing Then
					PanelZlavy.NabindujzGridu(EditObject, False)
				End If
				If Not PanelZlavyCelkomP Is Nothing Then
					PanelZlavyCelkomP.NabindujzGridu(EditObject, False)
				End If

			Else
				BCheckButtonVCm.Text = STR_Prepni & lDomacaMena
				Nabinduj(EditObject, False)
				SimpleLabelItemCM.Text = lCudziaMena
				If Not PanelZlavy Is Nothing Then
					PanelZlavy.NabindujzGridu(EditObject, True)
				End If
				If Not PanelZlavyCelkomP Is Nothing Then
					PanelZlavyCelkomP.NabindujzGridu(EditObject, True)
				End If

			End If
		Else
			If BCheckButtonVCm.Text = STR_Prepni & lCudziaMena Then
				BCheckButtonVCm.Text = STR_Prepni & lDomacaMena
				Nabinduj(EditObject, False)
				SimpleLabelItemCM.Text = lCudziaMena
				If Not PanelZlavy Is Nothing Then
					PanelZlavy.NabindujzGridu(EditObject, True)
				End If
				If Not PanelZlavyCelkomP Is Nothing Then
					PanelZlavyCelkomP.NabindujzGridu(EditObject, True)
				End If
			Else
				BCheckButtonVCm.Text = STR_Prepni & lCudziaMena
				Nabinduj(EditObject, True)
				SimpleLabelItemCM.Text = " "
				If Not PanelZlavy Is Nothing Then
					PanelZlavy.NabindujzGridu(EditObject, False)
				End If
				If Not PanelZlavyCelkomP Is Nothing Then
					PanelZlavyCelkomP.NabindujzGridu(EditObject, False)
				End If

			End If
		End If

	End Sub
	Private Sub BCheckButton1_CheckedChanged(sender As Object, e As EventArgs)

	End Sub

	''' <summary>
	''' Runs on each per-rate edit when writable. Zaklad = 100+50+10 = 160, Dph = 20+5 = 25, Celkom
	''' = 10 (zero rate, no VAT) + 55 + 120 = 185.
	''' </summary>
	Private Sub BCalcEditZakladZakladna_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles BCalcEditZakladNulova.Validating, BCalcEditDPHZnizena.Validating, BCalcEditCelkomZnizena.Validating, BCalcEditCelkomZakladna.Validating, BCalcEditZakladZnizena.Validating, BCalcEditZakladZakladna.Validating, BCalcEditDPHZakladana.Validating
		If Me.PovolZapis = True Then
			BCalcEditZaklad.EditValue = BCalcEditZakladZakladna.EditValue + BCalcEditZakladZnizena.EditValue + BCalcEditZakladNulova.EditValue
			BCalcEditDph.EditValue = BCalcEditDPHZakladana.EditValue + BCalcEditDPHZnizena.EditValue
			BCalcEditCelkom.EditValue = BCalcEditZakladNulova.EditValue + BCalcEditCelkomZnizena.EditValue + BCalcEditCelkomZakladna.EditValue
			' Commits the pending binding edits, including the recomputed sums, to EditObject.
			BindingContext(EditObject).EndCurrentEdit()
		End If

	End Sub


End Class
End Namespace
