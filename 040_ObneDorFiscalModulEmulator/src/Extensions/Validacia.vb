' Checks receipt item fields, the item list and the payment balance before they are accepted. Each
' function returns True on success; on failure it passes a Slovak message to MB and returns False.
' Messages appear as a message box only when ZobrazMessageBox is set; otherwise they go to debug
' output. Validuj applies each item's own Validuj in turn.
Imports ObneDor.FiscalModul.Emulator.Data

Namespace Extensions
Public Module Validacia
	''' <summary>
	''' Module-wide setting shared by every caller; it defaults to False, so failures are silent
	''' outside debug output.
	''' </summary>
	Public Property ZobrazMessageBox As Boolean = False

	Public Function IdValidacia(id As String) As Boolean
		Dim result = True
		If String.IsNullOrEmpty(id) Then
			MB("Chýba ID položky!")
			result = False
		End If

		Return result
	End Function

	Public Function NazovValidacia(nazov As String) As Boolean
		Dim result = True
		If String.IsNullOrEmpty(nazov) Then
			MB("Chýba názov položky!")
			result = False
		End If

		Return result
	End Function

	Public Function MnozstvoValidacia(mnozstvo As Decimal) As Boolean
		Dim result = True
		If mnozstvo > 999999 Then
			MB("Množstvo nemôže byť väčšie ako 999 999!")
			result = False
		ElseIf Math.Abs(mnozstvo - Math.Round(mnozstvo, 3, MidpointRounding.AwayFromZero)) > 0 Then
			MB("Množstvo nemôže byť na viac ako 3 desatinné miesta!")
			result = False
		End If

		Return result
	End Function

	Public Function JednotkovaCenaValidacia(jednotkovaCena As Decimal) As Boolean
		Dim result = True
		' Only zero and values above 999999 are rejected, so negative prices pass.
		If jednotkovaCena = 0 Then
			MB("Cena nemôže byť nulová!")
			result = False
		ElseIf jednotkovaCena > 999999 Then
			MB("Cena nemôže byť väčšia ako 999 999!")
			result = False
		End If

		Return result
	End Function

	Public Function CenaValidacia(cena As Decimal) As Boolean
		Dim result = True
		If cena > 9999999 Then
			MB("Cena krát množstvo nemôže byť väčšia ako 9 999 999!")
			result = False
		End If

		Return result
	End Function

	Public Function VratnyObalValidacia(jeMoznyPredajVratneObaly As Boolean) As Boolean
		Dim result = True
		If Not jeMoznyPredajVratneObaly Then
			MB("Nie je nastavená štvrtá DPH skupina pre používanie vratných obalov!")
			result = False
		End If

		Return result
	End Function

	Public Function ReferenciaValidacia(referencia As String) As Boolean
		Dim result = True
		If String.IsNullOrEmpty(referencia) Then
			MB("Nie je nastavená referencia pre storno položku!")
			result = False
		End If

		Return result
	End Function

	Public Function PolozkyValidacia(polozky As IReadOnlyCollection(Of TovarovaPolozka)) As Boolean
		Dim result = True
		If polozky.Count = 0 Then
			MB("Pokladničný doklad neobsahuje žiadne položky!")
			result = False
		End If

		Return result
	End Function

	Public Function SumaPlatbaValidacia(suma As Decimal) As Boolean
		Dim result = True
		' Any nonzero remainder fails, positive or negative, and is shown as currency in the
		' current culture.
		If suma <> 0 Then
			MB($"Rozdiel sumy na úhradu {suma:C}!")
			result = False
		End If

		Return result
	End Function

	Public Function Validuj(validacneData As IReadOnlyCollection(Of IValidujData)) As Boolean
		' Stops at the first failure, so later entries are not checked and at most one message is
		' shown. An empty collection returns True.
		For Each validacnaData In validacneData
			If Not validacnaData.Validuj() Then
				Return False
			End If
		Next

		Return True
	End Function


	Private Sub MB(text As String, Optional typ As MessageBoxIcon = MessageBoxIcon.Error)
		If ZobrazMessageBox Then
			MessageBox.Show(text, FM.Nazov, MessageBoxButtons.OK, typ)
		Else
			' Debug.WriteLine is compiled only into DEBUG builds, so release builds without
			' message boxes report nothing.
			Debug.WriteLine(text)
		End If
	End Sub
End Module
End Namespace
