' Lets the user fill in lot code, production date and receipt number for one document item (tPol),
' either by typing into the bound fields or by scanning a DataMatrix string that is split into
' those fields. The other item data is shown read-only. Which inputs are visible and which gets
' focus depends on the document's Tpoh (INV or PE).
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class FormDoplnenieUdajovPol

	Public Sub New()
		InitializeComponent()
	End Sub

	Private ReadOnly Property EditPol As tPol
		Get
			Return EditObject
		End Get
	End Property

	''' <summary>
	''' The base constructor must run first so EditObject is set before InitProperties reads
	''' EditPol. The fields are filled first and then made read-only.
	''' </summary>
	Public Sub New(EDP As EditDetailParametre)
		MyBase.New(EDP)
		InitializeComponent()
		InitProperties()
		NastavReadOnly(True)
		NerobValidaciu = True
	End Sub

	Private Sub NastavReadOnly(hodnota As Boolean)
		BTextEditCislo.ReadOnly = hodnota
		BTextEditSklad.ReadOnly = hodnota
		BTextEditNazov.ReadOnly = hodnota
		BTextEditMnozstvo.ReadOnly = hodnota
		BTextEditCena.ReadOnly = hodnota
		BTextEditDPH.ReadOnly = hodnota
	End Sub

	Private Sub InitProperties()
		BTextEditSklad.Text = EditPol.SkladKarta.Sklad.Cislo
		BTextEditCislo.Text = EditPol.Katalog.Cislo
		BTextEditNazov.Text = EditPol.Katalog.Nazov
		' Shows Vydaj when Tpoh is in the expense set, Prijem when it is in the receipt set, and 0
		' otherwise. IIf evaluates all of its arguments.
		BTextEditMnozstvo.Text = IIf(Konstanty.eTpohVydaje.Contains(EditPol.DokladFenrevel.Tpoh), EditPol.Vydaj, IIf(Konstanty.eTpohPrijmy.Contains(EditPol.DokladFenrevel.Tpoh), EditPol.Prijem, 0)).ToString
		BTextEditCena.Text = Math.Round(EditPol.Cena, 4).ToString
		BTextEditDPH.Text = EditPol.DphSadzba?.Percento.ToString
		BindXpoTextEdit(BTextEditLotKod, NameOf(EditPol.LOT))
		BindXpoTextEdit(BTextEditDatumVyroby, NameOf(EditPol.DatCode))
		BindXpoTextEdit(BTextEditCisloPrijemky, NameOf(EditPol.CisloPrijemky))
		' For INV the DataMatrix and receipt-number rows are hidden, the EAN inputs are locked and
		' focus goes to the lot code. For PE the EAN rows are hidden and focus goes to the scan
		' field.
		If EditPol.DokladFenrevel.Tpoh = eTpoh.INV Then
			BLayoutControlItemDataMatrix.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
			BLayoutControlItemCisloPrijemky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
			BTextEditLotKodEan.ReadOnly = True
			BTextEditDatumVyrobyEAN.ReadOnly = True
			BTextEditLotKod.Select()
		ElseIf EditPol.DokladFenrevel.Tpoh = eTpoh.PE Then
			BLayoutControlItemLotEan.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
			BLayoutControlItemDatumVyrobyEan.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
			BTextEditDataMatrix.Select()
		End If
	End Sub

	Private Sub BTextEditLotKodEan_Enter(sender As Object, e As EventArgs) Handles BTextEditLotKodEan.Enter
		' If a lot code is already filled in, entering the EAN lot field jumps straight to the
		' production date.
		If BTextEditLotKod.EditValue IsNot Nothing AndAlso BTextEditLotKod.EditValue.ToString <> String.Empty Then
			BTextEditDatumVyroby.Select()
		End If
	End Sub

	Private Sub BTextEditDataMatrix_Leave(sender As Object, e As EventArgs) Handles BTextEditDataMatrix.Leave
		SpracujQrKod
	End Sub

	Private Sub SpracujQrKod()
		If BTextEditDataMatrix.EditValue IsNot Nothing AndAlso BTextEditDataMatrix.EditValue.ToString <> String.Empty Then
			Dim cbb As String = BTextEditDataMatrix.EditValue.ToString
			Dim casti() As String = {"+1C-", "+1P-", "+1L-", "+1D-", EditPol.Katalog.Cislo}
			Dim datCode As String = String.Empty
			Dim lot As String = String.Empty
			Dim prijemka As String = String.Empty
			Dim kusy As String = String.Empty

			'Kontrola, či qr kod obsahuje čísla tovarov, ktoré sú v objednávke
			Dim wrongArticles = casti.Where(Function (f) cbb.Contains(f) = False)
			'Ak číslo produktu v QR sa nachádza v číselníku produktov, ktoré sa vyskytujú v objednávke
			If wrongArticles.Count = 0 Then
				' Each value is everything after its marker up to the current end of the string,
				' and that part is then removed. For example, "K+1C-5+1P-77+1L-AB+1D-0423" gives
				' datCode "0423", then lot "AB", then prijemka "77".
				datCode = cbb.Substring(cbb.IndexOf("+1D-") + 4)
				cbb = cbb.Replace($"+1D-{datCode}", "")

				lot = cbb.Substring(cbb.IndexOf("+1L-") + 4)
				cbb = cbb.Replace($"+1L-{lot}", "")

				prijemka = cbb.Substring(cbb.IndexOf("+1P-") + 4)
				cbb = cbb.Replace($"+1P-{prijemka}", "")

				BTextEditLotKod.Text = lot
				BTextEditDatumVyroby.Text = datCode
				BTextEditCisloPrijemky.Text = prijemka
			Else
				'ak sa číslo produktu v QR sa nenachádza v číselníku produktov
				If cbb.Contains(EditPol.Katalog.Cislo) = False Then
					Info.Vystraha("Číslo karty položky vs QR kódu sa nezhoduje")
				Else
					Info.Vystraha("QR kód má inú štruktúru obsahu")
				End If
				BTextEditDataMatrix.Select()

			End If
		End If
	End Sub

End Class
