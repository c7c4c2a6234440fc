' A tile-grid control that shows the tiles (tDotyk records) of one group, lets the user reorder,
' add, edit and delete them while in edit mode, and raises KartaClick with a tile's card Oid when
' a tile is clicked outside edit mode. Inicializacia must run first, because it creates the one
' unit of work that every later load and edit uses. SkupinaPrepni then loads a group's tiles,
' sorted by position, into a binding list bound to the grid. Changes stay in that unit of work
' until the save button commits it, after storing each tile's grid order as its position.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraGrid.Views.Tile.ViewInfo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class bDotyk

	Private ADE As AplikaciaDataEcosun
	Private AWE As AplikaciaWinEcoSun
	Private Uow As UnitOfWorkEcoSun
	Private Zoznam As System.ComponentModel.BindingList(Of tDotyk)
	Private Skupina As tDotykSkupina
	Private EditMod As Boolean

	Public Event KartaClick(pKartaOid As Guid)

	Public Sub New()

		InitializeComponent()

	End Sub

	Public Sub Inicializacia(pAplikaciaWinEcoSun As AplikaciaWinEcoSun)

		AWE = pAplikaciaWinEcoSun
		ADE = AWE.AplikaciaDataEcoSun
		' The unit of work lives as long as the control, so edits to different groups all build up
		' in it until a commit.
		Uow = New UnitOfWorkEcoSun(ADE)
		EditModZapniVypni(False)

	End Sub

	Public Sub SkupinaPrepni(pSkupinaOid As Guid)

		' The list is replaced and rebound before the group lookup, so an unknown group oid leaves
		' an empty grid instead of the previous group's tiles.
		Zoznam = New System.ComponentModel.BindingList(Of tDotyk)
		Me.GridControlDotyk.DataSource = Zoznam

		Skupina = Uow.FindObjectByOid(Of tDotykSkupina)(pSkupinaOid, False)
		If (Skupina Is Nothing) Then
			Return
		End If

		Dim ZoznamDotyk = New XPCollectionSun(Of tDotyk)(Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDotyk.Skupina)} = ?", Skupina.Oid))
		' Ascending Pozicia makes the grid start in the order that the save button last wrote.
		ZoznamDotyk.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("Pozicia", DevExpress.Xpo.DB.SortingDirection.Ascending))
		For Each Polozka In ZoznamDotyk
			Zoznam.Add(Polozka)
		Next

		' Switching groups always leaves edit mode.
		EditModZapniVypni(False)

	End Sub

	''' <summary>
	''' Edit mode enables dragging and the add, edit, delete and save buttons; while it is on, tile
	''' clicks raise no event.
	''' </summary>
	Private Sub EditModZapniVypni(pZapnut As Boolean)

		EditMod = pZapnut
		Me.TileViewDotyk.OptionsDragDrop.AllowDrag = pZapnut
		Me.BarCheckItemEditMod.Checked = pZapnut
		Me.BarButtonItemPridat.Enabled = pZapnut
		Me.BarButtonItemUpravit.Enabled = pZapnut
		Me.BarButtonItemVymazat.Enabled = pZapnut
		Me.BarButtonItemUlozit.Enabled = pZapnut

	End Sub

	Private Sub TileViewKarta_ItemClick(sender As Object, e As TileViewItemClickEventArgs) Handles TileViewDotyk.ItemClick

		Dim Zaznam As tDotyk = TryCast(Me.TileViewDotyk.GetRow(e.Item.RowHandle), tDotyk)
		' The event is raised only for a real row with a non-empty Oid and a non-empty card Oid,
		' and only when not editing.
		If (Zaznam Is Nothing) OrElse (Zaznam.Oid.IsEmpty) OrElse (EditMod) OrElse (Zaznam.KartaOid.IsEmpty) Then
			Return
		End If

		RaiseEvent KartaClick(Zaznam.KartaOid)

	End Sub

	Private Sub TileViewKarta_MouseDown(sender As Object, e As MouseEventArgs) Handles TileViewDotyk.MouseDown

		Dim HitInfo As TileViewHitInfo
		Dim DotykRightClick As tDotyk = Nothing
		If (Me.Skupina Is Nothing) Then
			Return
		End If

		If (e.Button = MouseButtons.Right) Then
			HitInfo = Me.TileViewDotyk.CalcHitInfo(GridControlDotyk.PointToClient(MousePosition))
			If Not HitInfo.Item Is Nothing Then
				DotykRightClick = TryCast(Me.TileViewDotyk.GetRow(HitInfo.Item.RowHandle), tDotyk)
			End If
			' When the right-click misses every tile, the Tag becomes Nothing, so edit and delete
			' from the menu then do nothing.
			Me.PopupMenuVsetko.Tag = DotykRightClick
			Me.PopupMenuVsetko.ShowPopup(Me.GridControlDotyk.PointToScreen(e.Location))
		End If

	End Sub

	Private Sub TileViewKarta_ItemCustomize(sender As Object, e As TileViewItemCustomizeEventArgs) Handles TileViewDotyk.ItemCustomize

		Dim Zaznam As tDotyk = TryCast(Me.TileViewDotyk.GetRow(e.Item.RowHandle), tDotyk)
		If (Zaznam Is Nothing) Then
			Return
		End If

		' Colours are read through the grid columns named Farba and Podklad, so those columns must
		' exist in the view.
		Dim FarbaFont As Color = Me.TileViewDotyk.GetRowCellValue(e.RowHandle, Me.TileViewDotyk.Columns("Farba"))
		Dim FarbaPodklad As Color = Me.TileViewDotyk.GetRowCellValue(e.RowHandle, Me.TileViewDotyk.Columns("Podklad"))

		e.Item.GetElementByName("elNazov").Appearance.Normal.ForeColor = FarbaFont
		e.Item.GetElementByName("elPanelLavy").Appearance.Normal.BackColor = FarbaPodklad

		e.Item.GetElementByName("elObrazok").Image = ByteImageConverter.FromByteArray(Zaznam.Obrazok)

	End Sub

	Private Sub BarCheckItemEditMod_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemEditMod.ItemClick

		EditModZapniVypni(Not EditMod)

	End Sub

	Private Sub BarButtonItemPridat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPridat.ItemClick

		' Passing Nothing to the dialog asks for a new tile; Dialog.Karta is read after OK.
		Dim Dialog = New Dotyk(AWE, Me.FindForm, Nothing)
		If (Dialog.ShowDialog() <> DialogResult.OK) Then
			Return
		End If

		Me.GridControlDotyk.BeginUpdate()
		Dim NovaPolozka = New tDotyk(Uow)
		' The tile is added to both the group's collection and the bound list, so it is shown at
		' once; its Pozicia is only set on save.
		Skupina.Dotyky.Add(NovaPolozka)
		Zoznam.Add(NovaPolozka)
		NovaPolozka.Nazov = Dialog.Nazov
		NovaPolozka.Farba = Dialog.Farba
		NovaPolozka.Podklad = Dialog.Podklad
		NovaPolozka.Obrazok = Dialog.Obrazok
		NovaPolozka.KartaOid = Dialog.Karta.Oid
		Me.GridControlDotyk.EndUpdate()

		Me.GridControlDotyk.Refresh()

	End Sub

	Private Sub BarButtonItemUpravit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUpravit.ItemClick

		Dim Zaznam As tDotyk = TryCast(Me.PopupMenuVsetko.Tag, tDotyk)
		If (Zaznam Is Nothing) Then
			Return
		End If

		Dim Dialog = New Dotyk(AWE, Me.FindForm, Zaznam)
		If (Dialog.ShowDialog() <> DialogResult.OK) Then
			Return
		End If

		Me.GridControlDotyk.BeginUpdate()
		Zaznam.Nazov = Dialog.Nazov
		Zaznam.Farba = Dialog.Farba
		Zaznam.Podklad = Dialog.Podklad
		Zaznam.Obrazok = Dialog.Obrazok
		Zaznam.KartaOid = Dialog.Karta.Oid
		Me.GridControlDotyk.EndUpdate()

		Me.GridControlDotyk.Refresh()

	End Sub

	Private Sub BarButtonItemVymazat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVymazat.ItemClick

		Dim Zaznam As tDotyk = TryCast(Me.PopupMenuVsetko.Tag, tDotyk)
		If (Zaznam Is Nothing) OrElse Not Info.Yn($"Vymazať kartu ""{Zaznam.Nazov}""?") Then
			Return
		End If

		Me.GridControlDotyk.BeginUpdate()
		' The tile leaves the bound list and the group before Delete marks it for removal at the
		' next commit.
		Zoznam.Remove(Zaznam)
		Skupina.Dotyky.Remove(Zaznam)
		Zaznam.Delete()
		Me.GridControlDotyk.EndUpdate()

		Me.GridControlDotyk.Refresh()

	End Sub

	Private Sub BarButtonItemUlozit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUlozit.ItemClick

		' Positions follow the on-screen order and start at 1, so the third tile shown gets
		' Pozicia 3; rows that are not data rows are skipped.
		For I = 0 To Me.TileViewDotyk.RowCount - 1
			If (Me.TileViewDotyk.IsDataRow(I)) Then
				Dim Dotyky = TryCast(Me.TileViewDotyk.GetRow(I), tDotyk)
				If (Not Dotyky Is Nothing) Then
					Dotyky.Pozicia = I + 1
				End If
			End If
		Next

		Uow.CommitChanges()

	End Sub

End Class
