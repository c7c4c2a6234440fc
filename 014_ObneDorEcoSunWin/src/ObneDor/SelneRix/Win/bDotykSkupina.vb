' Shows the tDotykSkupina records of one profile, or the subgroups of one parent group, as tiles
' and lets the user maintain them. Inicializacia must run first, because it creates the unit of
' work that ProfilPrepni and PodskupinaPrepni read from. Each of those two methods rebuilds the
' bound list in Pozicia order, raises SkupinaClick with the first tile's Oid and leaves edit mode.
' Outside edit mode, a tile click raises SkupinaClick. In edit mode, tiles can be dragged and the
' popup menu adds, edits or deletes groups. All changes stay in the shared unit of work until the
' save button renumbers positions and commits.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraGrid.Views.Tile.ViewInfo
Imports System.ComponentModel
Imports System.Windows.Forms
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.EcoSun.Win
Public Class bDotykSkupina

    Private ADE As AplikaciaDataSelneRix
    Private AWE As AplikaciaWinSelneRix
    ''' <summary>
    ''' Every load, add, edit, delete and save in this control goes through this one unit of work,
    ''' so nothing reaches the database before BarButtonItemUlozit commits it.
    ''' </summary>
    Private Uow As UnitOfWorkSelneRix
    ''' <summary>
    ''' A new list is created on every reload and bound to the grid, so tiles from the previous
    ''' profile or parent never remain.
    ''' </summary>
    Private Zoznam As BindingList(Of Data.tDotykSkupina)
    Private Profil As Data.tDotykProfil
    ''' <summary>
    ''' Set by PodskupinaPrepni and read later by the add handler, so a new subgroup is tied to the
    ''' parent that is currently shown.
    ''' </summary>
    Private NadSkupinaOid As Guid
    Private EditMod As Boolean
    ''' <summary>
    ''' Chooses subgroup mode: new groups are not added to a profile, and the popup menu works even
    ''' when no profile is loaded.
    ''' </summary>
    Private JePodSkupina As Boolean

    Public Event SkupinaClick(pSkupinaOid As Guid)

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub Inicializacia(pAplikaciaWinSelneRix As AplikaciaWinSelneRix, Optional pJePodSkupina As Boolean = False)
        AWE = pAplikaciaWinSelneRix
        ADE = AWE.AplikaciaDataSelneRix
        Uow = New UnitOfWorkSelneRix(ADE)
        EditModZapniVypni(False)
        JePodSkupina = pJePodSkupina
    End Sub

    Public Sub ProfilPrepni(pProfilOid As Guid)
        Dim Skupiny As XPCollectionSun(Of Data.tDotykSkupina)

        '--- Filtruj Skupiny
        Zoznam = New BindingList(Of tDotykSkupina)
        GridControlSkupina.DataSource = Zoznam
        ' The grid is already emptied at this point, so an unknown profile leaves it blank and
        ' exits without raising SkupinaClick.
        Profil = Uow.FindObjectByOid(Of Data.tDotykProfil)(pProfilOid, False)
        If Profil Is Nothing Then Exit Sub

        Skupiny = New XPCollectionSun(Of Data.tDotykSkupina)(Uow, CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(Data.tDotykSkupina.Profil)), Profil.Oid))
        Skupiny.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty(NameOf(tDotykSkupina.Pozicia), DevExpress.Xpo.DB.SortingDirection.Ascending))
        For Each individualSkupiny In Skupiny
            Zoznam.Add(individualSkupiny)
        Next

        '--- Vyber prvu skupinu
        Dim tSkupinaOid As Guid
        ' If there are no tiles, tSkupinaOid stays Guid.Empty and the event is still raised, so
        ' listeners get an empty Oid and can clear their own data.
        If TileViewSkupina.RowCount > 0 Then
            If TileViewSkupina.IsDataRow(0) Then
                Dim tSkupina As Data.tDotykSkupina = TryCast(TileViewSkupina.GetRow(0), Data.tDotykSkupina)
                If tSkupina IsNot Nothing Then tSkupinaOid = tSkupina.Oid
            End If
        End If

        '--- Pošli signál na vytvorenie tahanych dát
        RaiseEvent SkupinaClick(tSkupinaOid)
        ' Reloading always leaves edit mode, so any unsaved reordering state in the UI is reset.
        EditModZapniVypni(False)
    End Sub

    Public Sub PodskupinaPrepni(pNadSkupinaOid As Guid)
        Dim Skupiny As XPCollectionSun(Of Data.tDotykSkupina)

        '--- Filtruj Skupiny
        NadSkupinaOid = pNadSkupinaOid
        Zoznam = New BindingList(Of tDotykSkupina)
        GridControlSkupina.DataSource = Zoznam

        ' The filter uses the member name as a string, matching the SetMemberValue call in the add
        ' handler.
        Skupiny = New XPCollectionSun(Of Data.tDotykSkupina)(Uow, CriteriaOperator.Parse("NadSkupinaOid = ?", pNadSkupinaOid))
        Skupiny.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty(NameOf(tDotykSkupina.Pozicia), DevExpress.Xpo.DB.SortingDirection.Ascending))
        For Each individualSkupiny In Skupiny
            Zoznam.Add(individualSkupiny)
        Next

        '--- Vyber prvu skupinu
        Dim tSkupinaOid As Guid
        If TileViewSkupina.RowCount > 0 Then
            If TileViewSkupina.IsDataRow(0) Then
                Dim tSkupina As Data.tDotykSkupina = TryCast(TileViewSkupina.GetRow(0), Data.tDotykSkupina)
                If tSkupina IsNot Nothing Then tSkupinaOid = tSkupina.Oid
            End If
        End If

        '--- Pošli signál na vytvorenie tahanych dát
        RaiseEvent SkupinaClick(tSkupinaOid)
        EditModZapniVypni(False)
    End Sub

    Private Sub EditModZapniVypni(pZapnut As Boolean)
        EditMod = pZapnut
        ' Dragging tiles is allowed only in edit mode; the drag order is what the save handler
        ' later turns into Pozicia values.
        TileViewSkupina.OptionsDragDrop.AllowDrag = pZapnut
        BarCheckItemEditMod.Checked = pZapnut
        BarButtonItemPridat.Enabled = pZapnut
        BarButtonItemUpravit.Enabled = pZapnut
        BarButtonItemVymazat.Enabled = pZapnut
        BarButtonItemUlozit.Enabled = pZapnut
    End Sub

    Private Sub TileViewSkupina_ItemClick(sender As Object, e As TileViewItemClickEventArgs) Handles TileViewSkupina.ItemClick
        Dim Skupina As Data.tDotykSkupina
        Skupina = TryCast(TileViewSkupina.GetRow(e.Item.RowHandle), Data.tDotykSkupina)
        If Skupina Is Nothing Then Exit Sub
        ' Tiles whose Oid is empty are ignored, as are all clicks in edit mode, so selecting tiles
        ' while editing does not switch the dependent data.
        If Skupina.Oid.IsEmpty Then Exit Sub
        If EditMod Then Exit Sub

        RaiseEvent SkupinaClick(Skupina.Oid)
    End Sub

    Private Sub TileViewSkupina_MouseDown(sender As Object, e As MouseEventArgs) Handles TileViewSkupina.MouseDown
        Dim tHitInfo As TileViewHitInfo
        Dim tSkupina As Data.tDotykSkupina = Nothing

        ' The menu is offered only when a profile is loaded or the control is in subgroup mode,
        ' because the add handler needs one of them.
        If Profil Is Nothing AndAlso Not JePodSkupina Then Exit Sub

        If e.Button = MouseButtons.Right Then
            tHitInfo = TileViewSkupina.CalcHitInfo(GridControlSkupina.PointToClient(MousePosition))
            If tHitInfo.Item IsNot Nothing Then
                tSkupina = TryCast(TileViewSkupina.GetRow(tHitInfo.Item.RowHandle), Data.tDotykSkupina)
            End If

            ' A right-click on empty space stores Nothing here, so Upravit and Vymazat then exit
            ' early while Pridat still works.
            PopupMenuVsetko.Tag = tSkupina
            PopupMenuVsetko.ShowPopup(GridControlSkupina.PointToScreen(e.Location))
        End If
    End Sub

    Private Sub TileViewSkupina_ItemCustomize(sender As Object, e As TileViewItemCustomizeEventArgs) Handles TileViewSkupina.ItemCustomize
        Dim tSkupina As Data.tDotykSkupina
        tSkupina = TryCast(TileViewSkupina.GetRow(e.Item.RowHandle), Data.tDotykSkupina)
        If tSkupina Is Nothing Then Exit Sub

        ' If the cell is Nothing, a default Color is used instead, so the CType never fails on a
        ' missing value.
        Dim tFarba As Color = CType(If(TileViewSkupina.GetRowCellValue(e.RowHandle, TileViewSkupina.Columns("Farba")), New Color), Color)
        Dim tPodklad As Color = CType(If(TileViewSkupina.GetRowCellValue(e.RowHandle, TileViewSkupina.Columns("Podklad")), New Color), Color)

        e.Item.GetElementByName("elNazov").Appearance.Normal.ForeColor = tFarba
        e.Item.GetElementByName("elPanelLavy").Appearance.Normal.BackColor = tPodklad
        e.Item.GetElementByName("elObrazok").Image = ByteImageConverter.FromByteArray(tSkupina.Obrazok)
    End Sub

    Private Sub BarCheckItemEditMod_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemEditMod.ItemClick
        EditModZapniVypni(Not EditMod)
    End Sub

    Private Sub BarButtonItemPridat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPridat.ItemClick
        Dim FormularDotykSkupina As DotykSkupina
        FormularDotykSkupina = New DotykSkupina(AWE, Me.FindForm, Nothing)
        If Not FormularDotykSkupina.ShowDialog = DialogResult.OK Then Exit Sub

        GridControlSkupina.BeginUpdate()
        Dim newSkupina As Data.tDotykSkupina = New Data.tDotykSkupina(Uow)
        ' In subgroup mode, the parent link is set by member name and only when the Zalletec flag
        ' is on. Otherwise the new group is added to the profile's Skupiny collection.
        If JePodSkupina Then
            If ADE.SpolocneAppDataSelneRix.Zalletec Then newSkupina.SetMemberValue("NadSkupinaOid", NadSkupinaOid)
        Else
            Profil.Skupiny.Add(newSkupina)
        End If
        ' The group is added to the list before its properties are filled. BeginUpdate and
        ' EndUpdate make the grid show it only once it is complete.
        Zoznam.Add(newSkupina)
        newSkupina.Nazov = FormularDotykSkupina.Nazov
        newSkupina.Farba = FormularDotykSkupina.Farba
        newSkupina.Podklad = FormularDotykSkupina.Podklad
        newSkupina.Obrazok = FormularDotykSkupina.Obrazok
        GridControlSkupina.EndUpdate()
        GridControlSkupina.Refresh()
    End Sub

    Private Sub BarButtonItemUpravit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUpravit.ItemClick
        Dim Skupina As Data.tDotykSkupina
        Skupina = TryCast(PopupMenuVsetko.Tag, Data.tDotykSkupina)
        If Skupina Is Nothing Then Exit Sub

        Dim FormularDotykSkupina As New DotykSkupina(AWE, Me.FindForm, Skupina)
        If Not FormularDotykSkupina.ShowDialog = DialogResult.OK Then Exit Sub

        GridControlSkupina.BeginUpdate()
        Skupina.Nazov = FormularDotykSkupina.Nazov
        Skupina.Farba = FormularDotykSkupina.Farba
        Skupina.Podklad = FormularDotykSkupina.Podklad
        Skupina.Obrazok = FormularDotykSkupina.Obrazok
        GridControlSkupina.EndUpdate()
        GridControlSkupina.Refresh()
    End Sub

    Private Sub BarButtonItemVymazat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVymazat.ItemClick
        Dim Skupina As Data.tDotykSkupina
        Skupina = TryCast(PopupMenuVsetko.Tag, Data.tDotykSkupina)
        If Skupina Is Nothing Then Exit Sub

        If Not Info.Yn($"Vymazať skupinu ""{Skupina.Nazov}""?") Then Exit Sub
        GridControlSkupina.BeginUpdate()
        ' The group leaves the list, the profile collection (in profile mode) and the unit of
        ' work. It is removed from the database only when the save button commits.
        Zoznam.Remove(Skupina)

        If Not JePodSkupina Then Profil.Skupiny.Remove(Skupina)
        Skupina.Delete()

        GridControlSkupina.EndUpdate()
        GridControlSkupina.Refresh()
    End Sub

    Private Sub BarButtonItemUlozit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUlozit.ItemClick
        Dim Skupina As Data.tDotykSkupina
        ' Positions follow the current visual order, starting at 1. For example, dragging the
        ' third of three tiles to the front gives it Pozicia 1, and the other two get 2 and 3.
        For i As Integer = 0 To TileViewSkupina.RowCount - 1
            If TileViewSkupina.IsDataRow(i) Then
                Skupina = TryCast(TileViewSkupina.GetRow(i), Data.tDotykSkupina)
                If Skupina IsNot Nothing Then Skupina.Pozicia = i + 1
            End If
        Next

        ' A single commit persists every pending addition, edit, deletion and the new positions.
        Uow.CommitChanges()
    End Sub

End Class
End Namespace
