' Adds the grid panel's title-bar behaviour, window and year commands, column sorting, and the
' routines that turn grid rows into object collections. CustomDrawBar works out the title bar
' colour from user settings, the skin and the layout manager's override. RefreshBarNadpis reruns
' that logic for SVG skins and then repaints the bar. The colour-picker and reset handlers write
' the override into SpravcaRozlozeni, so the next repaint picks it up. The DajOznacene overloads
' and the row helpers read GridView's selection and focus; when a caller passes its own unit of
' work, the result is re-fetched into it.
Imports DevExpress.XtraBars.ViewInfo
Imports DevExpress.Utils.Drawing
Imports ObneDor.Fw.Data
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel

Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia
    Implements IPanelStlpce
    Implements IBarColorController

    Public ReadOnly Property PrefixUserDir As String Implements IPanelRozlozenia.PrefixUserDir
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Returns at once when the user turned the title bar off. The colour work runs when info is
    ''' Nothing, as it is from RefreshBarNadpis, or when painting BarNadpis outside the child modes.
    ''' With any setting other than Jednoduchy or FarbyAplikacie, the previous BarBackgroundColor is
    ''' kept.
    ''' </summary>
    Public Overridable Sub CustomDrawBar(e As GraphicsInfoArgs, info As BarControlViewInfo, sourceInfo As Object, ByRef handled As Boolean) Implements IBarColorController.CustomDrawBar

        If oAplikaciaData?.NastaveniaFw.Uzivatel.PruhNadpis = ePruhNadpis.Nie Then Exit Sub

        If info Is Nothing OrElse (info.Bar.BarName = "BarNadpis" And Not (Rezim = ePanelRezim.ChildEdit Or Rezim = ePanelRezim.ChildPanel)) Then
            If oAplikaciaData?.NastaveniaFw.Uzivatel.PruhNadpis = ePruhNadpis.Jednoduchy Then
                BarBackgroundColor = Skin.GetFarbaNadpis()
            ElseIf oAplikaciaData?.NastaveniaFw.Uzivatel.PruhNadpis = ePruhNadpis.FarbyAplikacie Then
                BarBackgroundColor = oAplikaciaData.DajFarbuAplikacie
            End If

            ' A transparent colour, whether from the application or left over, falls back to the
            ' skin's title colour.
            If BarBackgroundColor = Color.Transparent Then BarBackgroundColor = Skin.GetFarbaNadpis()
            If SpravcaRozlozeni IsNot Nothing Then
                ' Colours are compared by ToArgb because Color equality also compares names, so a
                ' named Transparent and an ARGB transparent would differ. A transparent value here
                ' means there is no override.
                If SpravcaRozlozeni.PruhBackColor.ToArgb <> Color.Transparent.ToArgb Then BarBackgroundColor = SpravcaRozlozeni.PruhBackColor
            End If

            ' e is Nothing only on the RefreshBarNadpis path, where nothing is painted and the
            ' colour goes into item appearances instead.
            If e Is Nothing Then
                SetBarBackgroundSVG()
            Else
                Using sb As New SolidBrush(BarBackgroundColor)
                    Dim rect As Rectangle = e.Bounds
                    rect.Location = New Point(e.Bounds.X, e.Bounds.Y)
                    ' The fill stops 2 pixels short of the bottom edge. Setting handled stops the
                    ' default bar background from painting over it.
                    rect.Size = New Size(e.Bounds.Width, e.Bounds.Height - 2)
                    e.Graphics.FillRectangle(sb, rect)
                End Using
                handled = True
            End If

            ' The caption is white on a dark background and grey 79,79,79 otherwise, so it stays
            ' readable whatever colour was picked.
            If BarBackgroundColor.TmavaFarba Then
                BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = Color.FromArgb(255, 255, 255)
            Else
                BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = Color.FromArgb(79, 79, 79)
            End If
        End If
    End Sub

    ''' <summary>
    ''' For SVG skins the colour is applied through item appearance back colours rather than custom
    ''' painting.
    ''' </summary>
    Private Sub SetBarBackgroundSVG()
        If Skin.IsSvgSkin Then
            BarStaticItemNadpis.ItemAppearance.Normal.BackColor = BarBackgroundColor
            BarSubItemMenuPruh.ItemAppearance.Normal.BackColor = BarBackgroundColor
        End If
    End Sub

    ''' <summary>
    ''' For SVG skins, CustomDrawBar is called with all arguments Nothing to push the current colour
    ''' into item appearances. Invalidate runs between BeginUpdate and EndUpdate, and the Finally
    ''' makes sure EndUpdate runs even if invalidation throws.
    ''' </summary>
    Public Sub RefreshBarNadpis()
        If Skin.IsSvgSkin Then
            CustomDrawBar(Nothing, Nothing, Nothing, False)
        End If
        Try
            BarManager.BeginUpdate()
            BarNadpis.Invalidate()
        Finally
            BarManager.EndUpdate()
        End Try
    End Sub

    Public Sub NastavBarNadpis(ByVal lNadpis As String)
        BarStaticItemNadpis.Caption = lNadpis
    End Sub

    ''' <summary>
    ''' Whatever visibility is passed for the caption, the bar itself is always shown and the
    ''' colour/menu sub-item is always hidden.
    ''' </summary>
    Public Sub NastavBarViditelnost(ByVal lViditelnost As BarItemVisibility)
        BarStaticItemNadpis.Visibility = lViditelnost
        BarNadpis.Visible = True
        BarSubItemMenuPruh.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

#Region "Funkcie panela pruhu"
    ''' <summary>
    ''' Storing the colour on SpravcaRozlozeni makes it the override that CustomDrawBar reads.
    ''' </summary>
    Private Sub RepositoryItemColorPickEditPruh_ColorChanged(sender As Object, e As EventArgs) Handles RepositoryItemColorPickEditPruh.ColorChanged
        SpravcaRozlozeni.PruhBackColor = DirectCast(sender, ColorPickEdit).Color
        RefreshBarNadpis()
    End Sub

    Private Sub BarButtonItemObnovitFarbu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemObnovitFarbu.ItemClick
        ' Transparent clears the override, because CustomDrawBar ignores a transparent
        ' PruhBackColor.
        SpravcaRozlozeni.PruhBackColor = Color.Transparent
        SetBarBackgroundColor()
        RefreshBarNadpis()
    End Sub

    Private Sub BarButtonItemMenu_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMenu.ItemClick
        Dim link As BarButtonItemLink = TryCast(e.Link, DevExpress.XtraBars.BarButtonItemLink)
        ' The popup opens at the link's bottom-left corner, converted to screen coordinates, so it
        ' drops directly below the button.
        Dim p As Point = link.Bounds.Location
        p.Y += link.Bounds.Height
        BPopupMenuGrid.ShowPopup(BarButtonItemMenu.Manager, link.LinkPointToScreen(p))
    End Sub

    Private Sub BPopupMenuGrid_Popup(sender As Object, e As EventArgs) Handles BPopupMenuGrid.Popup
        If F12 Then
            ' BeginInvoke defers the call until the popup is open. It then runs the item just
            ' after the menu's header BarHeaderItem5 (VisibleIndex + 1). Resetting F12 limits this to one
            ' popup.
            BeginInvoke(New MethodInvoker(Sub() DirectCast(sender, DevExpress.XtraBars.PopupMenu).ExecuteMenuEvent(DirectCast(BarHeaderItem5.Links(0), BarItemLink).VisibleIndex + 1)))
            F12 = False
        End If
    End Sub

    ''' <summary>
    ''' The main form is asked for its blank document before the parent form closes.
    ''' </summary>
    Private Sub BarButtonZavriOkno_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonZavriOkno.ItemClick
        Dim myForm As bMDIMain = AplikaciaWin.MainForm
        If myForm IsNot Nothing Then
            myForm.dajBlankDocument()
        End If
        ParentbXtraForm.Close()
    End Sub

    ''' <summary>
    ''' Closes every document in the main tabbed view through its controller, then clears the main
    ''' form's BlankDocument.
    ''' </summary>
    Private Sub BarButtonItemZavrietOkna_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZavrietOkna.ItemClick
        Dim myForm As bMDIMain = AplikaciaWin.MainForm
        If myForm IsNot Nothing Then
            CType(myForm.TabbedViewMain.Controller, IBaseViewController).CloseAll()
            myForm.BlankDocument = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Opens the sub-menu from its link and focuses the first visible entry, so keyboard navigation
    ''' starts inside the menu.
    ''' </summary>
    Private Sub BarSubItemFunkcieBase_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSubItemFunkcieBase.ItemClick
        Dim subitemlink As BarSubItemLink = DirectCast(e.Item.Links(0), BarSubItemLink)
        DirectCast(e.Link, BarSubItemLink).OpenMenu()
        DirectCast(e.Item, BarSubItem).GetVisibleLinks()(0).Focus()
    End Sub

    ''' <summary>
    ''' Loads the current bar colour into the colour editor each time the sub-menu opens, so the
    ''' picker shows what is drawn.
    ''' </summary>
    Private Sub BarSubItemMenuPruh_Popup(sender As Object, e As EventArgs) Handles BarSubItemMenuPruh.Popup
        BarEditItemFarbaPruhu.EditValue = BarBackgroundColor
    End Sub

#End Region

    ''' <summary>
    ''' Overridable hook with an empty body here.
    ''' </summary>
    Protected Overridable Sub OnColumnSorting(ByVal column As GridColumn)

    End Sub

#Region "Funkcie stlpcov"
    ''' <summary>
    ''' Toggles the clicked column: Ascending becomes Descending, and any other order becomes
    ''' Ascending. The existing sort is then replaced by that column followed by each named field,
    ''' ascending, as tie-breakers. Example: Column sorted ascending with Fields "A","B" gives
    ''' Column descending, A ascending, B ascending.
    ''' </summary>
    Protected Sub SetColumnSorting(ByVal Column As GridColumn, ParamArray Fields() As String)
        Dim ar() As GridColumnSortInfo = Nothing
        Dim sort As ColumnSortOrder = ColumnSortOrder.Ascending
        If Column.SortOrder = ColumnSortOrder.Ascending Then
            sort = ColumnSortOrder.Descending
        End If
        GridView.SortInfo.Clear()
        ar.Add(New GridColumnSortInfo(Column, sort))
        For Each s As String In Fields
            ar.Add(New GridColumnSortInfo(GridView.Columns(s), ColumnSortOrder.Ascending))
        Next
        GridView.SortInfo.AddRange(ar)
    End Sub
#End Region

#Region "rok"
    ''' <summary>
    ''' Only the first editor button (Index 0) opens the year menu. Nothing happens without a layout
    ''' manager or when the application type is TechnickeZhodnotenie.
    ''' </summary>
    Private Sub RepositoryItemTextEditRok_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RepositoryItemTextEditRok.ButtonClick
        If SpravcaRozlozeni Is Nothing Then Exit Sub
        If oAplikaciaWin.ROT.Aplikacia = eAplikaciaTyp.TechnickeZhodnotenie Then Exit Sub
        Dim button As EditorButton = e.Button
        If button.Index = 0 Then
            Dim button1 = DirectCast(sender, Control)
            Dim menuRoky As DXPopupMenu = CreatePopupMenuRoky(sender)
            ' The menu is anchored at the editor control's bottom-left, at (0, Height).
            menuRoky.Show(BarManager, button1, New Point(0, button1.Height))
        End If
    End Sub

    ''' <summary>
    ''' Lists every HlavneRoky entry except the current year, captioned as year plus description.
    ''' The year is kept in Tag for OnItemClickRoky to read.
    ''' </summary>
    Private Function CreatePopupMenuRoky(ByVal sender As Object) As DXPopupMenu
        Dim menu As New DXPopupMenu
        For Each r In oAplikaciaWin.ROTDict.HlavneRoky
            If Not oAplikaciaWin.ROT.AppRok.Rok.Equals(r.Value.Rok) Then
                Dim item As New DXMenuItem($"{r.Value.Rok} {r.Value.PopisRoku}", New EventHandler(AddressOf OnItemClickRoky))
                item.Tag = r.Value.Rok
                menu.Items.Add(item)
            End If
        Next
        Return menu
    End Function

    Private Sub OnItemClickRoky(ByVal sender As Object, ByVal e As EventArgs)
        Dim item As DXMenuItem = TryCast(sender, DXMenuItem)
        Dim rok As String = item.Tag.ToString
        OtvorTentoPanelVRoku(rok)
    End Sub

    ''' <summary>
    ''' Describes this window opened in another year and hands that description to the main form.
    ''' The ROT string is "ROT:" followed by the year, the current Obdobie and the application type
    ''' as an integer, separated by semicolons. In the title, every occurrence of the current year
    ''' is replaced: "Zoznam 2024" opened for 2023 becomes "Zoznam 2023". A fresh GUID keys the new
    ''' window and the current layout name is carried over. The unit of work lives only until
    ''' spustiOknoZvonka returns.
    ''' </summary>
    Protected Sub OtvorTentoPanelVRoku(rok As String)
        Dim myForm As bMDIMain = AplikaciaWin.MainForm
        Using Uow As New UnitOfWorkSun(oAplikaciaData)
            Dim ZoznamOknaQR As New tZoznamOkien(Uow)
            ZoznamOknaQR.NameOkna = ParentbXtraForm.Name
            ZoznamOknaQR.Rot = $"ROT:{rok};{oAplikaciaWin.ROT.Obdobie};{CInt(oAplikaciaWin.ROT.Aplikacia)}"
            ZoznamOknaQR.Rok = rok
            ZoznamOknaQR.Aktivne = True
            ZoznamOknaQR.textNadpis = ParentbXtraForm.Text.Replace(oAplikaciaWin.ROT.AppRok.Rok, rok)
            ZoznamOknaQR.KeyOkna = System.Guid.NewGuid.ToString()
            ZoznamOknaQR.rozlozenie = SpravcaRozlozeni.BarEditItemRozlozenie.EditValue.ToString()
            myForm.spustiOknoZvonka(ZoznamOknaQR)
        End Using
    End Sub

#End Region

    Private Sub BarButtonItemGridPropSettings_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGridPropSettings.ItemClick
        GridPropertySettings()
    End Sub

    Private Sub BarButtonItemZrusitFilter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZrusitFilter.ItemClick
        GridView.ClearColumnsFilter()
    End Sub

#Region "vyber zgridu"
    ''' <summary>
    ''' Asks in a dialog which rows to take. Cancel returns Nothing. Choice 1 queries all ObjectType
    ''' records with OznacX = "X", and choice 2 those whose OznacVx contains the current user's Id
    ''' as a substring. Both query through Uow rather than reading the grid, and both return Nothing
    ''' with a message when none match. Any other choice uses grid rows, and choice 6 first selects
    ''' every row.
    ''' </summary>
    Public Function DajOznacene(pNadpisOkna As String, pTextTlacitka As String,
     Optional pUow As UnitOfWorkSun = Nothing,
     Optional pouziAjVvolbu As Boolean = False,
     Optional pouziIbaAktualne As Boolean = False,
     Optional pouziAjVolbuVsetky As Boolean = False,
     Optional potvrditNajdeneMnozstvo As Boolean = False,
     Optional defaulVolba As eTypVyberu = Nothing) As XPCollectionSun

        Dim pocet As Integer = GridView.GetSelectedRows.Length
        Dim frm As New FormVyberZGridu(oAplikaciaWin, FindForm, pNadpisOkna, pTextTlacitka, pouziAjVvolbu, pouziIbaAktualne, pouziAjVolbuVsetky, False, defaulVolba)
        Dim Ozn As XPCollectionSun
        If frm.ShowDialogSun(Me) = DialogResult.Cancel Then
            Return Nothing
        ElseIf CInt(frm.BLookUpEditTypVyberu.EditValue) = 1 Then
            Ozn = New XPCollectionSun(Uow, ObjectType, CriteriaOperator.Parse("OznacX=?", "X"))
            If Ozn.Count > 0 Then
                pocet = Ozn.Count
            Else
                Info.Zakaz("Žiadne záznamy nie sú označené X")
                Return Nothing
            End If
        ElseIf CInt(frm.BLookUpEditTypVyberu.EditValue) = 2 Then
            Ozn = New XPCollectionSun(Uow, ObjectType, CriteriaOperator.Parse("OznacVx Like ?", $"%{oAplikaciaData.AktualnyUzivatel.Id}%"))
            If Ozn.Count > 0 Then
                pocet = Ozn.Count
            Else
                Info.Zakaz("Žiadne záznamy nie sú označené V")
                Return Nothing
            End If
        Else
            If CInt(frm.BLookUpEditTypVyberu.EditValue) = 6 Then
                GridView.SelectAll()
                pocet = GridView.GetSelectedRows.Length
            End If
            Ozn = New XPCollectionSun(Uow, ObjectType, False)
            ' With no selection, only the focused row is taken. Otherwise every selected row
            ' handle is turned into its object.
            If pocet = 0 Then
                ' This one dialog title also shows a waiting message while rows are collected.
                If pNadpisOkna = "Prepočet obratu a zľavy" Then Info.Cakaj(True, "Načítavam organizácie.")
                Ozn.Add(CType(GridView.GetRow(GridView.FocusedRowHandle), XPObjectObneDor))
            Else
                Dim riadky As Integer() = GridView.GetSelectedRows
                If pNadpisOkna = "Prepočet obratu a zľavy" Then Info.Cakaj(True, "Načítavam organizácie.")
                For Each e In riadky
                    Ozn.Add(CType(GridView.GetRow(e), XPObjectObneDor))
                Next
                pocet = Ozn.Count
            End If
        End If
        frm.Dispose()

        If potvrditNajdeneMnozstvo Then
            ' Declining the confirmation empties the collection, but the empty collection is still
            ' returned, not Nothing.
            If Not Info.Yn($"Počet nájdených záznamov: {Ozn.Count}. Pokračovať?") Then Ozn.RemoveAll()
        End If
        ' Each object is fetched again by Oid into pUow, so the caller gets instances bound to its
        ' own unit of work rather than to this panel's Uow.
        If pUow IsNot Nothing Then
            Dim ozn3 As New XPCollectionSun(pUow, ObjectType, False)
            AplikaciaWin.WaitCursorStart()
            For Each o1 As XPObjectObneDor In Ozn
                If pNadpisOkna = "Prepočet obratu a zľavy" Then Info.Cakaj(True, "Načítavam organizácie.")
                Dim obx As XPObjectObneDor = pUow.GetObjectByOid(o1)
                ozn3.Add(obx)
            Next
            AplikaciaWin.WaitCursorEnd()
            Return ozn3
        Else

            Return Ozn
        End If
    End Function
    ''' <summary>
    ''' Works the same way as the dialog overload, with the range given directly. OZNACENE and
    ''' OZNACENEV may return an empty collection instead of Nothing, and no confirmation or waiting
    ''' message is shown.
    ''' </summary>
    Public Function DajOznacene(rozsah As eTypVyberu, Optional pUow As UnitOfWorkSun = Nothing) As XPCollectionSun

        Dim pocet As Integer = GridView.GetSelectedRows.Length
        Dim Ozn As XPCollectionSun
        If rozsah = eTypVyberu.OZNACENE Then
            Ozn = New XPCollectionSun(Uow, ObjectType, CriteriaOperator.Parse("OznacX=?", "X"))
        ElseIf rozsah = eTypVyberu.OZNACENEV Then
            Ozn = New XPCollectionSun(Uow, ObjectType, CriteriaOperator.Parse("OznacVx Like ?", $"%{oAplikaciaData.AktualnyUzivatel.Id}%"))
        Else
            If rozsah = eTypVyberu.VsetkyVgride Then
                GridView.SelectAll()
                pocet = GridView.GetSelectedRows.Length
            End If
            Ozn = New XPCollectionSun(Uow, ObjectType, False)
            If pocet = 0 Then
                Ozn.Add(CType(GridView.GetRow(GridView.FocusedRowHandle), XPObjectObneDor))
            Else
                For Each e In GridView.GetSelectedRows
                    Ozn.Add(CType(GridView.GetRow(e), XPObjectObneDor))
                Next
            End If
        End If

        If pUow IsNot Nothing Then
            Dim ozn3 As New XPCollectionSun(pUow, ObjectType, False)
            For Each o1 As XPObjectObneDor In Ozn
                Dim obx As XPObjectObneDor = pUow.GetObjectByOid(o1)
                ozn3.Add(obx)
            Next
            Return ozn3
        Else

            Return Ozn
        End If
    End Function

#End Region
    ''' <summary>
    ''' Returns the selected handles. With no selection it returns the focused handle only when it
    ''' is non-negative, since group and invalid handles are negative, and Nothing otherwise.
    ''' </summary>
    Public Function GetSelectedOrFocusedRows() As Integer()

        If GridView.GetSelectedRows.Length = 0 Then
            If GridView.FocusedRowHandle >= 0 Then

                Return New Integer() {GridView.FocusedRowHandle}
            End If
        Else
            Return GridView.GetSelectedRows
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Maps only the selected rows. With no selection the list is empty and the focused row is not
    ''' added.
    ''' </summary>
    Public Function GetObjectsOfSelectedOrFocusedRows() As List(Of Object)
        Return GridView.GetSelectedRows().Select(Function(row) GridView.GetRow(row)).ToList()
    End Function

    Public Function GetObjectsOfSelectedOrFocusedRows(Of T)() As List(Of T)
        Return GridView.GetSelectedRows().Select(Function(row) CType(GridView.GetRow(row), T)).ToList()
    End Function

    ''' <summary>
    ''' Runs only while the grid is grouped. For each visible column with a Sum total summary, it
    ''' adds a matching group Sum unless one already exists for that field with
    ''' ShowInGroupColumnFooter unset. The column format is wrapped, so "n2" becomes "{0:n2}".
    ''' </summary>
    Private Sub AddGroupSummary()
        If GridView.GroupedColumns.Count > 0 Then
            Dim columns As List(Of GridColumn) = GridView.VisibleColumns.Where(Function(g) g.Summary.Count > 0).Select(Function(g) g).ToList
            For Each c In columns
                For Each cs As GridColumnSummaryItem In c.Summary
                    If cs.SummaryType = DevExpress.Data.SummaryItemType.Sum Then
                        Dim itemGroupSummary As GridSummaryItem = GridView.GroupSummary.Where(Function(g) g.FieldName = cs.FieldName AndAlso
                                                                                           g.ShowInGroupColumnFooter Is Nothing).Select(Function(g) g) _
                                                                                           .FirstOrDefault
                        If itemGroupSummary Is Nothing Then
                            GridView.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, c.FieldName, c, "{0:" & c.DisplayFormat.FormatString & "}")
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    Private Sub BarSubItemExportDoSuboru_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSubItemExportDoSuboru.ItemClick
        ExportDoSuboru()
    End Sub

    Private Sub BarSubItemImportZoSuboru_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSubItemImportZoSuboru.ItemClick
        ImportZoSuboru()
    End Sub
    ''' <summary>
    ''' Overridable export and import with empty bodies; the menu handlers above only delegate to
    ''' them.
    ''' </summary>
    Public Overridable Sub ExportDoSuboru()
    End Sub
    Public Overridable Sub ImportZoSuboru()
    End Sub

    Private Sub BarButtonItemPrehladVymazanychZaznamov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrehladVymazanychZaznamov.ItemClick
        ' The click only acts while the item is set to Always visible.
        If BarButtonItemPrehladVymazanychZaznamov.Visibility = BarItemVisibility.Always Then
            ZobrazVymazaneZaznamy()
        End If
    End Sub

    ''' <summary>
    ''' The wait cursor covers only building the grid parameters, not the modal dialog. The grid is
    ''' refreshed after the dialog closes so any changes made in it appear.
    ''' </summary>
    Private Sub ZobrazVymazaneZaznamy()

        AplikaciaWin.WaitCursorStart()
        Dim tlacDoGridu As New TlacDoGridu()
        Dim gridParams As GridBezTypuParametre = tlacDoGridu.DajParametreGriduPreVymazaneZaznamy(Uow, ObjectType)
        AplikaciaWin.WaitCursorEnd()
        Dim GridBezTypu As New GridBezTypu(oAplikaciaWin, gridParams)
        GridBezTypu.ShowDialogSun(Me)
        GridBezTypu.Dispose()
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemOpravaZleSumovanychStlpcov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOpravaZleSumovanychStlpcov.ItemClick
        SkontrolujAOpravZleSumovaneStlpce(True, True, True)
    End Sub

End Class
