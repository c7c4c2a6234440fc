' Lists workplace records in a grid and adds three toolbar actions that open a window for the
' focused workplace. When TorteVanVypocet is switched on, the "Strana" column is hidden after
' panel init, and PracoviskoTest stops requiring a defined side. Each toolbar handler first runs
' PracoviskoTest, then passes the focused record's Oid to a launcher that opens its window
' non-modally.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridBjPracovisko
	Inherits uPanelGrid

	Public ReadOnly Property Pracovisko As tBjPracovisko
		Get
			' Nothing when no row is focused; a focused object of another type makes the cast
			' throw.
			Return CType(FocusedObject, tBjPracovisko)
		End Get
	End Property

	Private ReadOnly Property AWE As AplikaciaWinEcoSun
		Get
			Return CType(oAplikaciaWin, AplikaciaWinEcoSun)
		End Get
	End Property

	Private Sub uPanelGridBjPracovisko_PoInitPanelu(PanelGrid As uPanelGrid) Handles MyBase.PoInitPanelu
		If TorteVanVypocet.Zapnuty(AWE.AplikaciaDataEcoSun) Then
			' The lookup by field name yields Nothing when the grid has no such column, hence the
			' guard.
			Dim Col As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns("Strana")
			If Col Is Nothing = False Then
				Col.Visible = False
				' Also removing it from the customization form keeps the user from showing it
				' again.
				Col.OptionsColumn.ShowInCustomizationForm = False
			End If
		End If

	End Sub

	Private Sub SpustSkenovanie(pPracoviskoOid As Guid)
		Dim okno As BjSkenovanie = New BjSkenovanie(AWE, pPracoviskoOid)
		' Show is non-modal, so each click opens another independent window.
		okno.Show()
	End Sub

	Private Sub SpustPrehladStroj(pPracoviskoOid As Guid)
		Dim okno As BjPrehladStroj = New BjPrehladStroj(AWE, pPracoviskoOid)
		okno.Show()
	End Sub

	Private Sub SpustPrehladOddelenie(pPracoviskoOid As Guid)
		Dim okno As BjPrehladOddelenie = New BjPrehladOddelenie(AWE, pPracoviskoOid)
		okno.Show()
	End Sub

	''' <summary>
	''' Checks run in order and stop at the first failure, showing its Zakaz message and returning
	''' False.
	''' </summary>
	Private Function PracoviskoTest() As Boolean
		If Pracovisko Is Nothing Then
			Info.Zakaz("Nie je zvolené žiadne pracovisko!")
			Return False
		End If

		If Pracovisko.Oddelenie Is Nothing Then
			Info.Zakaz("Pracovisko nemá zadané oddelenie!")
			Return False
		End If

		If Pracovisko.Stroj Is Nothing Then
			Info.Zakaz("Pracovisko nemá zadaný stroj!")
			Return False
		End If

		' An undefined side passes only when TorteVanVypocet is on, matching the column hidden in
		' that mode.
		If Pracovisko.Strana = tBjPracovisko.eStrana.Nedefinovana AndAlso TorteVanVypocet.Zapnuty(AWE.AplikaciaDataEcoSun) = False Then
			Info.Zakaz("Pracovisko nemá zadanú stranu stroja!")
			Return False
		End If

		If Pracovisko.ScannerID.IsEmpty Then
			Info.Zakaz("Pracovisko nemá zadané Skener ID!")
			Return False
		End If

		Return True
	End Function

	Private Sub BarButtonItemSkenovanie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSkenovanie.ItemClick
		If PracoviskoTest() = False Then Exit Sub
		SpustSkenovanie(Pracovisko.Oid)
	End Sub

	Private Sub BarButtonItemPrehlad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrehlad.ItemClick
		If PracoviskoTest() = False Then Exit Sub
		SpustPrehladStroj(Pracovisko.Oid)
	End Sub

	Private Sub BarButtonItemPrehladOddelenie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrehladOddelenie.ItemClick
		If PracoviskoTest() = False Then Exit Sub
		SpustPrehladOddelenie(Pracovisko.Oid)
	End Sub

End Class
End Namespace
