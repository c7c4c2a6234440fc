' Grid panel for communication-number records. On load it creates one shared hyperlink editor and
' puts a search box first on the main bar, tied to the grid and a list of field paths. Per cell,
' it swaps in that editor for rows whose number type is "HTTP", or whose type ID is 1 or 2 when
' the CRM Xapi setting is on.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridCislo
	''' <summary>
	''' Created once on Load and shared by every matching cell, so its Tag keeps whatever the last
	''' cell set.
	''' </summary>
	Private _repositoryHyperlinkEdit As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit

	Public Overrides Sub PoInit()
		MyBase.PoInit()

		BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always
	End Sub

	Private Sub uPanelGridProjekt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		_repositoryHyperlinkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
		_repositoryHyperlinkEdit.Name = "HTTP_RIHLE"

		BarHlavny.ItemLinks.Insert(0, BarEditItemHladaCislo)

		BarEditItemHladaCislo.SetParams("Popis, TypCisla.Typ, Cislo, CisloNormal, Kategoria.Nazov, Osoba.Meno, Osoba.Priezvisko, Osoba.Zaradenie, Organizacia.Nazov, Prevadzka.Nazov", GridControl)
	End Sub

	Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
		' Tab visibility is set only when the menu text is "crm" in any letter case; otherwise the
		' base method never runs.
		If Not IsNothing(AplikaciaWin.MainForm.MenuText) Then
			If String.Equals(AplikaciaWin.MainForm.MenuText.ToLower, "crm") Then
				MyBase.NastavViditelnostZalozky("CrmModulyKontaktneCisla")
			End If
		End If
	End Sub

	Protected Overrides Sub NastavCustomCellRepository(e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs)
		Dim tc As Data.tKomunikacneCislo
		Dim typId As Integer

		tc = CType(GridView.GetRow(e.RowHandle), Data.tKomunikacneCislo)

		If Not IsNothing(tc) Then
			If Not IsNothing(tc.TypCisla) Then
				If tc.TypCisla.Typ.IsNotEmpty Then
					If tc.TypCisla.Typ.Equals("HTTP") Then
						e.RepositoryItem = _repositoryHyperlinkEdit
						e.RepositoryItem.Tag = "http"
						e.Column.Tag = "http"
					End If

					' This check runs after the HTTP check, so for type ID 1 or 2 the "tel" tag
					' wins even when Typ is "HTTP".
					If oAplikaciaData.Nastavenia.Global.CrmXapiPouzivat Then

						If tc.TypCisla.TypID = 2 Or tc.TypCisla.TypID = 1 Then
							e.RepositoryItem = _repositoryHyperlinkEdit
							e.RepositoryItem.Tag = "tel"
							e.Column.Tag = "tel"
						End If
					End If
				End If
			End If
		End If
	End Sub

	Public Overrides Sub HromadnaZmena()
		Dim h As HromadnaZmenaData

		h = New HromadnaZmenaData(Me)
		h.ShowDialog()
		h.Dispose()
	End Sub

End Class
