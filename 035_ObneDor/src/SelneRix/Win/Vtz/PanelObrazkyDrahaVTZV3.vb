' Shows the pictures of the device focused in a parent grid as thumbnails, and lets the user add,
' re-describe and delete them in an edit mode. Focus changes in the parent grid reach
' ZobrazZariadenie, which resolves the device's picture collection and rebuilds the rows through
' ZobrazObrazky. Every write goes through OverEditaciu, which checks permissions and returns the
' device Oid. It then opens a fresh unit of work, reloads the device and picture by key, checks
' that the picture belongs to the device, and commits. After each write, ObnovObrazky reloads the
' displayed collection, so the grid shows the committed state. The uvolnene flag, set at the start
' of Dispose, makes late calls and events do nothing.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.WinExplorer
Imports DevExpress.XtraGrid.Views.WinExplorer.ViewInfo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Vtz
''' <summary>
''' Panel pre sprístupnenie obrázkov VTZ
''' </summary>
Public Class PanelObrazkyDrahaVTZV3

    Inherits bPanelData

#Region "premenné prvky panelu"
    Private ReadOnly grid As New GridControl()
    Private ReadOnly view As New WinExplorerView()
    Private ReadOnly stav As New LabelControl()
    ''' <summary>
    ''' Row list bound to the grid; this panel owns each row's Nahlad bitmap and disposes it in
    ''' VymazNahlady.
    ''' </summary>
    Private ReadOnly polozky As New List(Of PolozkaObrazka)
    'Ovládanie 
    Private ReadOnly manager As New BarManager()
    ''' <summary>
    ''' Toolbar icons come from the resource set of the assembly containing UpanelObrazky; the
    ''' images taken from it are disposed, and the set released, in Dispose.
    ''' </summary>
    Private ReadOnly ikony As New System.Resources.ResourceManager("ObneDor.Fw.Win.Resources", GetType(UpanelObrazky).Assembly)
    ''' <summary>
    ''' Writes are possible only while this is checked and enabled; AktualizujOvladanie unchecks it
    ''' whenever MozeEditovat turns false.
    ''' </summary>
    Private ReadOnly editMod As New BarCheckItem() With {
        .Caption = "Edit mód",
        .CheckBoxVisibility = CheckBoxVisibility.BeforeText
    }
    Private ReadOnly pridat As New BarButtonItem() With {
        .Caption = "Pridať obrázok",
        .Hint = "Pridať obrázok",
        .PaintStyle = BarItemPaintStyle.Standard
    }
    Private ReadOnly popis As New BarButtonItem() With {.Caption = "Upraviť popis…"}
    Private ReadOnly vymazat As New BarButtonItem() With {
        .Caption = "Vymazať obrázok",
        .Hint = "Vymazať obrázok",
        .PaintStyle = BarItemPaintStyle.Standard
    }
    Private ReadOnly obnovit As New BarButtonItem() With {
        .Caption = "Obnoviť",
        .Hint = "refresh",
        .PaintStyle = BarItemPaintStyle.Standard
    }
    Private ReadOnly zobrazenie As New BarEditItem() With {
        .Caption = "Zobrazenie",
        .EditWidth = 160
    }
    ''' <summary>
    ''' Changes only the ExtraLarge image size, so it is hidden for every other view style.
    ''' </summary>
    Private ReadOnly zoom As New BarEditItem() With {
        .Caption = "Zoom",
        .EditWidth = 150
    }
    'Zariadenie
    Private vybraneZariadenie As tZariadenie
#End Region

    Sub New()

        Name = "PanelObrazkyDrahaVTZV3"
        Dock = DockStyle.Fill

        ' The grid is added before the status label, so the label docks at the bottom and the grid
        ' fills the rest.
        grid.Dock = DockStyle.Fill
        grid.MainView = view
        grid.ViewCollection.Add(view)
        view.GridControl = grid
        view.OptionsBehavior.Editable = False
        view.OptionsView.Style = WinExplorerViewStyle.ExtraLarge
        ' 192 x 120 matches the initial zoom value 192 and its 0.625 height ratio (192 * 0.625 =
        ' 120), so the first zoom change causes no jump.
        view.OptionsViewStyles.ExtraLarge.ImageSize = New Size(192, 120)
        ' Thumbnails are built by VytvorNahlad and stored on each row, so the view's own thumbnail
        ' cache would only hold duplicates.
        view.OptionsImageLoad.CacheThumbnails = False
        ' The field names must match the PolozkaObrazka property names, or the items show no text
        ' or image.
        view.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "Nazov"})
        view.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "Popis"})
        view.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "Nahlad"})
        view.ColumnSet.TextColumn = view.Columns("Nazov")
        view.ColumnSet.DescriptionColumn = view.Columns("Popis")
        view.ColumnSet.LargeImageColumn = view.Columns("Nahlad")
        view.ColumnSet.MediumImageColumn = view.Columns("Nahlad")
        view.ColumnSet.SmallImageColumn = view.Columns("Nahlad")

        stav.Dock = DockStyle.Bottom
        stav.AutoSizeMode = LabelAutoSizeMode.None
        stav.Height = 30
        stav.Padding = New Padding(8)

        Controls.Add(grid)
        Controls.Add(stav)
        InitOvladanie()

        'Náhľad
        AddHandler grid.MouseDoubleClick, AddressOf OtvorNahladMysou
        AddHandler grid.KeyDown, AddressOf OtvorNahladKlavesnicou
        ' Refreshes the status text and button states for the new row; Popis and Vymazat need a
        ' focused row.
        AddHandler view.FocusedRowChanged, Sub()
                                               ZobrazStav()
                                               AktualizujOvladanie()
                                           End Sub

        'Inicializácia obrázkov
        ZobrazObrazky(Nothing)
    End Sub

#Region "ovládanie"
    ''' <summary>
    ''' Builds the toolbar, view-style and zoom editors and wires their handlers; called once from
    ''' the constructor.
    ''' </summary>
    Private Sub InitOvladanie()

        ' Binding the manager to this control lets its bar dock inside the panel rather than on
        ' the form.
        manager.Form = Me
        manager.ShowScreenTipsInToolbars = True
        pridat.ImageOptions.Image = ikony.GetObject("add")
        vymazat.ImageOptions.Image = ikony.GetObject("MenuBar_Delete")
        obnovit.ImageOptions.Image = ikony.GetObject("MenuBar_Refresh")

        'Bar a jeho rozmiestnenie
        Dim bar As New Bar(manager, "Obrázky VTZ") With {.DockStyle = BarDockStyle.Top}
        bar.OptionsBar.AllowQuickCustomization = False
        bar.OptionsBar.DrawDragBorder = False
        bar.OptionsBar.UseWholeRow = True
        Dim barDock As New BarDockControl() With {
            .Manager = manager,
            .Dock = DockStyle.Top
        }
        manager.DockControls.Add(barDock)
        Controls.Add(barDock)

        'Repository itemy pre zobrazenia
        Dim zobrazenieItem As New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        zobrazenieItem.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {
            New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Veľmi veľké ikony", WinExplorerViewStyle.ExtraLarge),
            New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Veľké ikony", WinExplorerViewStyle.Large),
            New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Stredné ikony", WinExplorerViewStyle.Medium),
            New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Malé ikony", WinExplorerViewStyle.Small),
            New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Zoznam", WinExplorerViewStyle.List),
            New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Dlaždice", WinExplorerViewStyle.Tiles),
            New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Obsah", WinExplorerViewStyle.Content)
        })
        ' 592 is the largest thumbnail width VytvorNahlad produces, so zooming past it would only
        ' stretch bitmaps.
        Dim zoomItem As New DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar() With {
            .Minimum = 96,
            .Maximum = 592,
            .Middle = 392
        }
        zoomItem.ShowValueToolTip = True
        manager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {zobrazenieItem, zoomItem})
        zobrazenie.Edit = zobrazenieItem
        zoom.Edit = zoomItem

        manager.Items.AddRange(New BarItem() {editMod, pridat, popis, vymazat, obnovit, zobrazenie, zoom})
        For Each item As BarItem In New BarItem() {editMod, pridat, popis, vymazat, obnovit, zobrazenie, zoom}
            bar.AddItem(item)
        Next
        ' Initial values are set before the EditValueChanged handlers are attached, so they do not
        ' re-apply what the constructor already set.
        zobrazenie.EditValue = WinExplorerViewStyle.ExtraLarge
        zoom.EditValue = 192

        AddHandler editMod.CheckedChanged, Sub() AktualizujOvladanie()
        AddHandler zobrazenie.EditValueChanged, Sub()
                                                    view.OptionsView.Style = CType(zobrazenie.EditValue, WinExplorerViewStyle)
                                                    zoom.Visibility = If(view.OptionsView.Style = WinExplorerViewStyle.ExtraLarge,
                                                                         BarItemVisibility.Always,
                                                                         BarItemVisibility.Never)
                                                End Sub
        AddHandler zoom.EditValueChanged, Sub()
                                              ' Clamps to 96..592 because the edit value may not
                                              ' be an integer in range; for example 700 becomes
                                              ' 592, giving an image size of 592 x 370.
                                              Dim zoomValue As Integer = Math.Max(96, Math.Min(592, Convert.ToInt32(zoom.EditValue)))
                                              view.OptionsViewStyles.ExtraLarge.ImageSize = New Size(
                                                  zoomValue,
                                                  CInt(zoomValue * 0.625))
                                              view.LayoutChanged()
                                          End Sub

        AddHandler pridat.ItemClick, AddressOf PridajSuboryDialog
        AddHandler popis.ItemClick, AddressOf UpravPopisDialog
        AddHandler vymazat.ItemClick, AddressOf VymazObrazokDialog
        ' The lambda drops the click arguments, since ObnovObrazky takes none.
        AddHandler obnovit.ItemClick, Sub(sender, e) ObnovObrazky()

        AktualizujOvladanie()

    End Sub
#End Region

#Region "napojenie na zariadenie"
    ''' <summary>
    ''' Set once at the start of Dispose; every entry point checks it, so events arriving during
    ''' teardown do nothing.
    ''' </summary>
    Private uvolnene As Boolean

    ''' <summary>
    ''' Editing needs a live parent panel that is not in browse mode and allows editing; with no
    ''' parent, the panel alone decides. It also needs a saved, undeleted device that may be saved.
    ''' Unsaved devices are excluded because writes look the device up by Oid in a separate unit of
    ''' work.
    ''' </summary>
    Private Function MozeEditovat() As Boolean
        Return Not uvolnene AndAlso (ParentPanel Is Nothing OrElse
                                     (Not ParentPanel.IsDisposed AndAlso
                                      Not ParentPanel.Disposing AndAlso
                                      Not ParentPanel.jePrezeraciMod AndAlso
                                      Not ParentPanel.ZakazEdit)) AndAlso
               vybraneZariadenie IsNot Nothing AndAlso
               Not vybraneZariadenie.IsDisposed AndAlso
               Not vybraneZariadenie.IsDeleted AndAlso
               Not vybraneZariadenie.NovyZaznam AndAlso
               Not vybraneZariadenie.ZakazanySave
    End Function

    ''' <summary>
    ''' Recomputes toolbar state from MozeEditovat, the edit check and the focused row; called after
    ''' every change of selection, data or edit mode.
    ''' </summary>
    Private Sub AktualizujOvladanie()

        If uvolnene Then Return

        editMod.Enabled = MozeEditovat()
        ' Unchecking raises CheckedChanged, which re-enters this method once; the nested pass sees
        ' Checked False and ends the same way.
        If Not editMod.Enabled AndAlso editMod.Checked Then editMod.Checked = False

        ' Editing items are hidden, not just disabled, outside edit mode; describe and delete also
        ' need a focused row.
        Dim editacia = editMod.Checked AndAlso editMod.Enabled
        Dim editVisibility = If(editacia, BarItemVisibility.Always, BarItemVisibility.Never)
        pridat.Visibility = editVisibility
        popis.Visibility = editVisibility
        vymazat.Visibility = editVisibility

        Dim polozka = TryCast(view.GetFocusedRow(), PolozkaObrazka)
        popis.Enabled = polozka IsNot Nothing
        vymazat.Enabled = polozka IsNot Nothing
        obnovit.Enabled = vybraneZariadenie IsNot Nothing

    End Sub

    ''' <summary>
    ''' Nastaví panel ako grid child
    ''' Zabezpečuje, že panel bude automaticky napojený na rodiča a označený ako jeho child
    ''' </summary>
    ''' <param name="lParentPanel"></param>
    Public Sub InitAsGridChild(lParentPanel As uPanelGrid)
        ParentPanel = lParentPanel
        ' The Contains check keeps repeated calls from registering the panel twice.
        If Not ParentPanel.ChildPanels.Contains(Me) Then ParentPanel.ChildPanels.Add(Me)
        ' Connecting at once shows the device already focused in the parent grid.
        ConnectPanelDataSource(ParentPanel)
    End Sub

    ''' <summary>
    ''' Napojí panel na datasource panela gridu
    ''' Overridovaná metoda pre načítanie obrázkov pri vybratí zariadenia z gridu
    ''' </summary>
    ''' <param name="panelGrid"></param>
    Public Overrides Sub ConnectPanelDataSource(panelGrid As uPanelGrid)

        If uvolnene Then Return
        ' A parent that is gone or has no data shows an empty panel and disables editing.
        If panelGrid Is Nothing OrElse panelGrid.IsDisposed OrElse panelGrid.Disposing OrElse panelGrid.Data Is Nothing Then
            ZobrazZariadenie(Nothing)
            Return
        End If

        ' A focused object that is not a tZariadenie becomes Nothing and clears the panel.
        ZobrazZariadenie(TryCast(panelGrid.Data.GetFocusedDataObject(panelGrid.GridView), tZariadenie))

    End Sub

    Public Overrides Sub DisconnectPanelDataSource(panelGrid As uPanelGrid)
        ZobrazZariadenie(Nothing)
    End Sub

    ''' <summary>
    ''' Returns the name of the tObrazok member that links a picture to this kind of device, or
    ''' Nothing when the type has no gallery. The first matching case wins, so a subtype placed
    ''' after its base type would never be reached.
    ''' </summary>
    Private Shared Function VazbaObrazka(zariadenie As tZariadenie) As String
        Select Case True
            Case TypeOf zariadenie Is tVtzZariadenieDraha : Return "ZariadenieDraha"
            Case TypeOf zariadenie Is tVtzZariadenieElektricke : Return "ZariadenieElektricke"
            Case TypeOf zariadenie Is tVtzZariadeniePlynove : Return "ZariadeniePlynove"
            Case TypeOf zariadenie Is tVtzZariadenieZdvihacie : Return "ZariadenieZdvihacie"
            Case TypeOf zariadenie Is tVtzZariadenieTlakove : Return "ZariadenieTlakove"
            Case TypeOf zariadenie Is tVtzZariadenieNezaradene : Return "ZariadenieNezaradene"
            Case TypeOf zariadenie Is tVtzZariadeniePHP : Return "ZariadeniePHP"
            Case TypeOf zariadenie Is tVtzZariadenieHydrant : Return "ZariadenieHydrant"
            Case TypeOf zariadenie Is tVtzPoziarnyUzaver : Return "PoziarnyUzaver"
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Returns Nothing for no device and throws for an unsupported type; ZobrazZariadenie turns the
    ''' exception into a status message.
    ''' </summary>
    Private Shared Function ObrazkyZariadenia(zariadenie As tZariadenie) As XPCollectionSun
        If zariadenie Is Nothing Then Return Nothing
        Dim vazba = VazbaObrazka(zariadenie)
        If vazba Is Nothing Then Throw New InvalidOperationException("Tento typ zariadenia nepodporuje galériu obrázkov.")
        ' The link name is used only to check support here; the collection itself is always read
        ' from the "Obrazky" member.
        Return zariadenie.GetMemberValue("Obrazky")
    End Function

    ''' <summary>
    ''' Switching to a different device leaves edit mode, so a write can never target a device the
    ''' user did not enable editing for.
    ''' </summary>
    Public Sub ZobrazZariadenie(zariadenie As tZariadenie)

        If uvolnene Then Return
        If vybraneZariadenie IsNot zariadenie Then editMod.Checked = False
        vybraneZariadenie = zariadenie

        Try
            Dim obrazky = ObrazkyZariadenia(zariadenie)
            ZobrazObrazky(obrazky?.Cast(Of tObrazok)())
        Catch ex As Exception
            ' On failure the device is dropped, so MozeEditovat fails and no write can target the
            ' device that failed to load.
            vybraneZariadenie = Nothing
            ZobrazObrazky(Nothing)
            ' Set after ZobrazObrazky, which would otherwise overwrite it through ZobrazStav.
            stav.Text = "Obrázky sa nepodarilo načítať: " & ex.Message
        End Try

        AktualizujOvladanie()

    End Sub

    ''' <summary>
    ''' Re-reads the picture collection and each picture from the database, then rebuilds the view.
    ''' Pictures with unsaved changes in their session are not reloaded, so those edits are not
    ''' discarded.
    ''' </summary>
    Private Sub ObnovObrazky()

        If uvolnene OrElse vybraneZariadenie Is Nothing Then Return

        Try
            Dim obrazky = ObrazkyZariadenia(vybraneZariadenie)
            obrazky.Reload()
            For Each obrazok As tObrazok In obrazky
                If Not obrazok.Session.GetObjectsToSave().Cast(Of Object)().Contains(obrazok) Then obrazok.Reload()
            Next
            ' Goes through ZobrazZariadenie rather than ZobrazObrazky so the same load errors are
            ' handled; the device is unchanged, so edit mode stays on.
            ZobrazZariadenie(vybraneZariadenie)
        Catch ex As Exception
            ZobrazChybu(ex)
        End Try

    End Sub

#End Region

#Region "prehliadka obrázkov"
    ''' <summary>
    ''' Zobrazí zadané obrázky zariadenia.
    ''' </summary>
    ''' <param name="obrazky"></param>
    Public Sub ZobrazObrazky(obrazky As IEnumerable(Of tObrazok))

        If uvolnene Then Return
        ' Only the Oid of the focused picture is kept, because the row objects are rebuilt below.
        Dim focusedObjectOid = (TryCast(view.GetFocusedRow(), PolozkaObrazka))?.Obrazok.Oid

        ' BeginUpdate holds repainting until the list is rebuilt; EndUpdate sits in Finally so a
        ' failure cannot leave the grid frozen.
        grid.BeginUpdate()
        Try
            ' Clears the data source before disposing the old thumbnails, so the grid never paints
            ' a disposed bitmap.
            VymazNahlady()

            If obrazky IsNot Nothing Then
                For Each obrazok As tObrazok In obrazky
                    ' Deleted pictures may still be in the collection until their deletion is
                    ' committed, so they are skipped.
                    If obrazok.IsDeleted Then Continue For

                    Dim polozka As New PolozkaObrazka() With {
                        .Obrazok = obrazok,
                        .Nazov = If(obrazok.NazovSuboru, "Obrázok"),
                        .Popis = obrazok.Popis
                    }

                    Try
                        ' The full-size bitmap is needed only to scale a thumbnail and is disposed
                        ' at once; only the thumbnail stays in memory.
                        Using original As Bitmap = NacitajObrazok(obrazok)
                            polozka.Nahlad = VytvorNahlad(original)
                        End Using
                    Catch ex As Exception
                        polozka.Chyba = "Obrázok chýba, je nedostupný alebo poškodený: " & ex.Message
                        polozka.Nazov &= " (nedostupný)"
                        polozka.Nahlad = SystemIcons.Warning.ToBitmap()
                    End Try

                    polozky.Add(polozka)
                Next
            End If

            ' The same list instance is reused as the data source; VymazNahlady nulls it first, so
            ' this assignment makes the grid read it again.
            grid.DataSource = polozky

            'Obnova fokusu na ten istý obrázok, ak sa dá
            If focusedObjectOid IsNot Nothing Then
                ' The list index is used as the row handle; if the picture is gone, focus stays
                ' where the grid puts it.
                Dim row As Integer = polozky.FindIndex(Function(p) p.Obrazok.Oid = focusedObjectOid.Value)
                If row >= 0 Then view.FocusedRowHandle = row
            End If
        Finally
            grid.EndUpdate()
        End Try

        ZobrazStav()
        AktualizujOvladanie()

    End Sub

    ''' <summary>
    ''' Status text order: the focused row's load error, then its description, then a hint that
    ''' depends on whether the list is empty.
    ''' </summary>
    Private Sub ZobrazStav()

        If uvolnene Then Return

        Dim polozka = TryCast(view.GetFocusedRow(), PolozkaObrazka)
        If polozka IsNot Nothing AndAlso Not String.IsNullOrEmpty(polozka.Chyba) Then
            stav.Text = polozka.Chyba
        ElseIf polozka IsNot Nothing AndAlso Not String.IsNullOrEmpty(polozka.Popis) Then
            stav.Text = polozka.Popis
        Else
            stav.Text = If(polozky.Count = 0,
                           "Žiadne obrázky. Na pridanie zapnite Edit mód.",
                           "Dvojklikom alebo klávesom Enter otvoríte náhľad. Zmeny sú dostupné v Edit móde.")
        End If

    End Sub

    ''' <summary>
    ''' Decodes the stored bytes into a standalone bitmap; it throws when data is missing or is not
    ''' a valid image. The copy made by New Bitmap does not depend on the stream, which is closed on
    ''' return.
    ''' </summary>
    Friend Shared Function NacitajObrazok(obrazok As tObrazok) As Bitmap

        Dim data = obrazok.Data
        If data Is Nothing OrElse data.Length = 0 Then Throw New InvalidDataException("Súbor nemá obrazové dáta.")

        Using stream As New MemoryStream(data, False)
            ' The third argument makes GDI+ validate the image data, so corrupt bytes fail here
            ' rather than later when painting.
            Using stream2 As Image = Image.FromStream(stream, True, True)
                Return New Bitmap(stream2)
            End Using
        End Using

    End Function

    ''' <summary>
    ''' Scales an image to fit within 592 x 370 without enlarging it. For example, 1184 x 740 gives
    ''' a factor of 0.5 and a 592 x 370 thumbnail, while 300 x 200 stays 300 x 200.
    ''' </summary>
    Friend Shared Function VytvorNahlad(original As Image) As Bitmap

        Dim koeficient As Double = Math.Min(1, Math.Min(592 / original.Width, 370 / original.Height))
        ' Math.Max keeps each side at least 1 pixel; for example, 10000 x 1 scales to 592 x
        ' 0.0592, which rounds to 0 and becomes 1.
        Dim nahlad As New Bitmap(Math.Max(1, CInt(original.Width * koeficient)),
                                 Math.Max(1, CInt(original.Height * koeficient)))

        Using g As Graphics = Graphics.FromImage(nahlad)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(original, New Rectangle(Point.Empty, nahlad.Size))
        End Using

        Return nahlad

    End Function

    ''' <summary>
    ''' Only a left double-click on an item opens the preview; clicks on empty space do nothing.
    ''' </summary>
    Private Sub OtvorNahladMysou(sender As Object, e As MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Return
        Dim hitInfo As WinExplorerViewHitInfo = view.CalcHitInfo(e.Location)
        If hitInfo.InItem Then OtvorNahlad(TryCast(view.GetRow(hitInfo.RowHandle), PolozkaObrazka))
    End Sub

    Private Sub OtvorNahladKlavesnicou(sender As Object, e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Return
        ' Marks Enter as consumed so it does not go on to other handlers, such as the form's
        ' accept button.
        e.Handled = True
        e.SuppressKeyPress = True
        OtvorNahlad(TryCast(view.GetFocusedRow(), PolozkaObrazka))
    End Sub

    ''' <summary>
    ''' Preview errors are shown in a message box, so a broken picture never throws out of an input
    ''' event.
    ''' </summary>
    Private Sub OtvorNahlad(polozka As PolozkaObrazka)
        If polozka Is Nothing Then Return
        Try
            OtvorNahlad(FindForm(), polozka.Obrazok, polozka.Nazov)
        Catch ex As Exception
            XtraMessageBox.Show(Me, "Obrázok sa nepodarilo otvoriť: " & ex.Message, "Obrázky VTZ",
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the full image from the record, rather than using the thumbnail, and shows it zoomed
    ''' to fit in a modal window. The bitmap is disposed only after the dialog closes.
    ''' </summary>
    Friend Shared Sub OtvorNahlad(vlastnik As IWin32Window, obrazokZaznam As tObrazok, nazov As String)

        Using original = NacitajObrazok(obrazokZaznam)
            Using form As New XtraForm()
                form.Text = If(nazov, "Obrázok")
                form.StartPosition = FormStartPosition.CenterParent
                form.Size = New Size(1000, 700)
                form.MinimizeBox = False

                Dim obrazok As New PictureBox() With {
                    .Dock = DockStyle.Fill,
                    .SizeMode = PictureBoxSizeMode.Zoom,
                    .Image = original
                }
                Dim zavriet As New SimpleButton() With {
                    .Text = "Zavrieť",
                    .Dock = DockStyle.Bottom,
                    .Height = 32,
                    .DialogResult = DialogResult.Cancel
                }
                form.Controls.Add(obrazok)
                form.Controls.Add(zavriet)
                ' As CancelButton, the close button also handles Escape.
                form.CancelButton = zavriet
                form.ShowDialog(vlastnik)
            End Using
        End Using

    End Sub

#End Region

#Region "zápis obrázkov"
    ''' <summary>
    ''' Otvorí datasession pre zápis do databázy
    ''' </summary>
    ''' <returns></returns>
    Protected Overridable Function VytvorEditacnuSession() As UnitOfWorkSelneRix
        ' Each write gets its own unit of work built from the displayed device's application data,
        ' so a failed write leaves the displayed objects untouched. Overridable so a subclass can
        ' supply the session.
        Return New UnitOfWorkSelneRix(CType(vybraneZariadenie, XPObjectBase).oAplikaciaData)
    End Function

    ''' <summary>
    ''' Precondition for every write: editing allowed and edit mode on. The returned Oid lets
    ''' dialogs check that the selection did not change while they were open.
    ''' </summary>
    Private Function OverEditaciu() As Guid
        If Not MozeEditovat() OrElse Not editMod.Checked Then _
            Throw New InvalidOperationException("Vyberte uložené zariadenie a zapnite Edit mód. Na zariadenie musíte mať právo zápisu.")
        Return CType(vybraneZariadenie, XPObjectBase).Oid
    End Function

    Private Function NacitajZariadenieNaZapis(uow As UnitOfWorkSelneRix, oid As Guid) As tZariadenie
        ' The device is looked up by its own runtime type and Oid inside the new unit of work.
        Dim zariadenie As tZariadenie = uow.GetObjectByKey(vybraneZariadenie.GetType(), oid)
        If zariadenie Is Nothing OrElse zariadenie.IsDeleted Then _
            Throw New InvalidOperationException("Zariadenie už neexistuje.")
        If VazbaObrazka(zariadenie) Is Nothing Then _
            Throw New InvalidOperationException("Tento typ zariadenia nepodporuje galériu obrázkov.")
        ' Save permission is checked again on the fresh copy, because it may differ from the copy
        ' on screen.
        If CType(zariadenie, XPObjectObneDor).ZakazanySave Then _
            Throw New UnauthorizedAccessException("Nemáte oprávnenie meniť obrázky zariadenia.")
        Return zariadenie
    End Function

    Private Function NacitajObrazokNaZmenu(uow As UnitOfWorkSelneRix, zariadenieOid As Guid, obrazokOid As Guid) As tObrazok
        Dim zariadenie = NacitajZariadenieNaZapis(uow, zariadenieOid)
        Dim obrazok As tObrazok = uow.GetObjectByKey(Of tObrazok)(obrazokOid)
        ' Reads the picture's link member, named by VazbaObrazka, to confirm the picture still
        ' belongs to this device. A missing or deleted picture fails the same check.
        Dim pravyVlastnik As tZariadenie = If(obrazok IsNot Nothing AndAlso Not obrazok.IsDeleted,
                                              TryCast(obrazok.GetMemberValue(VazbaObrazka(zariadenie)), tZariadenie),
                                              Nothing)
        If pravyVlastnik Is Nothing OrElse pravyVlastnik.Oid <> zariadenieOid Then _
            Throw New InvalidOperationException("Obrázok už nepatrí vybranému zariadeniu.")
        Return obrazok
    End Function

    Private Shared Sub ValidujAUloz(uow As UnitOfWorkSelneRix)
        ' On a validation failure, nothing is committed; disposing the unit of work at the end of
        ' Using drops the pending changes.
        If Not uow.Validacia(eUowValidacia.Vsetko, Nothing, False) Then Throw New InvalidOperationException(uow.ValidacnaSprava())
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Pridá obrázok priamo do cieľového zariadenia.
    ''' </summary>
    Public Function PridajObrazok(subor As String) As Guid
        Dim zariadenieOid = OverEditaciu()
        Using uow As UnitOfWorkSelneRix = VytvorEditacnuSession()
            Dim zariadenie = NacitajZariadenieNaZapis(uow, zariadenieOid)
            Dim obrazok As New tObrazok(uow)
            ' The picture is linked to the device before the permission check; if the check
            ' throws, the unsaved object is dropped with the unit of work.
            obrazok.SetMemberValue(VazbaObrazka(zariadenie), zariadenie)
            If CType(obrazok, XPObjectObneDor).ZakazanyNovy Then _
                Throw New UnauthorizedAccessException("Nemáte oprávnenie pridávať obrázky.")
            PridajPrilohu.NaplnPrilohuZoSuboru(subor, String.Empty, obrazok, False)
            ' The empty block decodes the loaded bytes only to reject files that are not valid
            ' images before anything is committed.
            Using original As Bitmap = NacitajObrazok(obrazok)
            End Using
            obrazok.KontrolovatSubor = True
            ValidujAUloz(uow)
            Return obrazok.Oid
        End Using
    End Function

    ''' <summary>
    ''' Saves a new description for one picture of the selected device, after the same ownership and
    ''' permission checks used for deletion.
    ''' </summary>
    Public Sub UlozPopis(obrazokOid As Guid, novyPopis As String)
        Dim zariadenieOid = OverEditaciu()
        Using uow As UnitOfWorkSelneRix = VytvorEditacnuSession()
            Dim obrazok = NacitajObrazokNaZmenu(uow, zariadenieOid, obrazokOid)
            If CType(obrazok, XPObjectObneDor).ZakazanySave Then _
                Throw New UnauthorizedAccessException("Nemáte oprávnenie upravovať obrázok.")
            ' The limit is the mapped column size; a size of 0 or less means no check is made.
            ' Nothing as a description is always accepted.
            Dim maxDlzka As Integer = obrazok.ClassInfo.GetMember(NameOf(obrazok.Popis)).MappingFieldSize
            If maxDlzka > 0 AndAlso novyPopis IsNot Nothing AndAlso novyPopis.Length > maxDlzka Then _
                Throw New ArgumentException($"Popis môže mať najviac {maxDlzka} znakov.")
            obrazok.Popis = novyPopis
            ValidujAUloz(uow)
        End Using
    End Sub

    ''' <summary>
    ''' Deletes one picture of the selected device and commits at once.
    ''' </summary>
    Public Sub VymazObrazok(obrazokOid As Guid)
        Dim zariadenieOid = OverEditaciu()
        Using uow As UnitOfWorkSelneRix = VytvorEditacnuSession()
            Dim obrazok = NacitajObrazokNaZmenu(uow, zariadenieOid, obrazokOid)
            If CType(obrazok, XPObjectObneDor).ZakazanyDelete Then _
                Throw New UnauthorizedAccessException("Nemáte oprávnenie vymazať obrázok.")
            CType(obrazok, XPObjectObneDor).Delete()
            ' After Delete, the object must report deleted and the unit of work must not be
            ' flagged Nemazat; otherwise the deletion is refused using the unit of work's own
            ' reason text.
            If Not obrazok.IsDeleted OrElse CType(uow, UnitOfWorkSun).Nemazat Then _
                Throw New InvalidOperationException("Obrázok nie je možné vymazať. " & CType(uow, UnitOfWorkSun).TextNemozemMazat)
            CType(uow, UnitOfWorkSun).CommitChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Lets the user pick several files and adds each one separately, so one bad file does not stop
    ''' the rest. Each success is already committed.
    ''' </summary>
    Private Sub PridajSuboryDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Dim zariadenieOid = OverEditaciu()
            Using dialog As New OpenFileDialog()
                dialog.Title = "Pridať obrázky zariadenia"
                dialog.Filter = "Obrázky|*.jpg;*.jpeg;*.png;*.bmp;*.gif;*.tif;*.tiff;*.ico"
                dialog.Multiselect = True
                dialog.CheckFileExists = True
                dialog.RestoreDirectory = True
                If dialog.ShowDialog(FindForm()) <> DialogResult.OK Then Return
                ' The selection may have changed while the file dialog was open, so the device is
                ' checked again before any file is added.
                If OverEditaciu() <> zariadenieOid Then
                    Throw New InvalidOperationException("Výber zariadenia sa zmenil. Vyberte obrázky znovu.")
                End If

                Dim chyby As New List(Of String)
                Dim uspesne = 0
                UseWaitCursor = True
                Try
                    For Each subor As String In dialog.FileNames
                        Try
                            PridajObrazok(subor)
                            uspesne += 1
                        Catch ex As Exception
                            chyby.Add(Path.GetFileName(subor) & ": " & ex.Message)
                        End Try
                    Next
                Finally
                    UseWaitCursor = False
                    ' Refresh runs in Finally, so files added before an unexpected failure still
                    ' appear.
                    ObnovObrazky()
                End Try
                ' A summary appears only when something failed. For example, with 3 files and 1
                ' bad one, it reports 2 of 3 and lists the bad file with its error.
                If chyby.Count > 0 Then
                    XtraMessageBox.Show(Me, $"Pridaných obrázkov: {uspesne} z {dialog.FileNames.Length}." &
                        Environment.NewLine & String.Join(Environment.NewLine, chyby),
                        "Obrázky VTZ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End Using
        Catch ex As Exception
            ZobrazChybu(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Edits the focused picture's description in a modal memo dialog, then saves it and refreshes.
    ''' </summary>
    Private Sub UpravPopisDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim polozka As PolozkaObrazka = TryCast(view.GetFocusedRow(), PolozkaObrazka)
        If polozka Is Nothing Then Return

        Try
            Dim zariadenieOid = OverEditaciu()
            Using form As New XtraForm()
                form.Text = "Popis obrázka – " & polozka.Nazov
                form.Size = New Size(500, 220)
                form.StartPosition = FormStartPosition.CenterParent
                form.MinimizeBox = False
                form.MaximizeBox = False

                Dim editor As New MemoEdit() With {
                    .Dock = DockStyle.Fill,
                    .Text = polozka.Popis
                }
                ' Limits typing to the mapped column size; negative sizes become 0. UlozPopis
                ' checks the length again on save.
                editor.Properties.MaxLength = Math.Max(0, polozka.Obrazok.ClassInfo.GetMember(NameOf(polozka.Obrazok.Popis)).MappingFieldSize)
                Dim panelTlacidiel As New FlowLayoutPanel() With {
                    .Dock = DockStyle.Bottom,
                    .Height = 40,
                    .FlowDirection = FlowDirection.RightToLeft
                }
                Dim zrusit As New SimpleButton() With {
                    .Text = "Zrušiť",
                    .DialogResult = DialogResult.Cancel
                }
                Dim ulozit As New SimpleButton() With {
                    .Text = "Uložiť",
                    .DialogResult = DialogResult.OK
                }
                ' The panel flows right to left, so the first control added, Zrušiť, sits at the
                ' far right.
                panelTlacidiel.Controls.AddRange(New Control() {zrusit, ulozit})
                form.Controls.Add(editor)
                form.Controls.Add(panelTlacidiel)
                form.AcceptButton = ulozit
                form.CancelButton = zrusit

                If form.ShowDialog(FindForm()) <> DialogResult.OK Then Return
                ' The device may have changed while the dialog was open; saving then would target
                ' a different device.
                If OverEditaciu() <> zariadenieOid Then _
                    Throw New InvalidOperationException("Výber zariadenia sa zmenil.")
                UlozPopis(polozka.Obrazok.Oid, editor.Text)
            End Using
            ObnovObrazky()
        Catch ex As Exception
            ZobrazChybu(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, with No as the default, then deletes the focused picture.
    ''' </summary>
    Private Sub VymazObrazokDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim polozka As PolozkaObrazka = TryCast(view.GetFocusedRow(), PolozkaObrazka)
        If polozka Is Nothing Then Return
        Try
            Dim zariadenieOid = OverEditaciu()
            Dim odpoved As DialogResult = XtraMessageBox.Show(Me,
                "Vymazať obrázok " & polozka.Nazov & "?",
                "Obrázky VTZ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If odpoved <> DialogResult.Yes Then Return
            If OverEditaciu() <> zariadenieOid Then Throw New InvalidOperationException("Výber zariadenia sa zmenil.")
            VymazObrazok(polozka.Obrazok.Oid)
        Catch ex As Exception
            ZobrazChybu(ex)
        Finally
            ' In VB, Finally also runs after the Return for a No answer, so the list is refreshed
            ' after every attempt.
            ObnovObrazky()
        End Try
    End Sub

    Private Sub ZobrazChybu(ex As Exception)
        XtraMessageBox.Show(Me, ex.Message, "Obrázky VTZ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub
#End Region

    ''' <summary>
    ''' Clears the data source first, then disposes every thumbnail, then empties the list; the
    ''' warning icons created in ZobrazObrazky are disposed here too.
    ''' </summary>
    Private Sub VymazNahlady()
        grid.DataSource = Nothing
        For Each polozka In polozky
            If polozka.Nahlad IsNot Nothing Then polozka.Nahlad.Dispose()
        Next
        polozky.Clear()
    End Sub

    ''' <summary>
    ''' Runs the panel's own cleanup only on the first explicit Dispose; later calls and finalizer
    ''' calls go straight to the base class.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)

        If Not disposing OrElse uvolnene Then
            MyBase.Dispose(disposing)
            Return
        End If
        ' Set first, so handlers fired while the manager and grid are torn down return early.
        uvolnene = True

        ' Leaves the parent's child list, so the parent no longer reaches this panel through
        ' ChildPanels.
        If ParentPanel IsNot Nothing AndAlso ParentPanel.ChildPanels IsNot Nothing _
                Then ParentPanel.ChildPanels.Remove(Me)
        ParentPanel = Nothing
        vybraneZariadenie = Nothing
        manager.Dispose()
        pridat.ImageOptions.Image?.Dispose()
        vymazat.ImageOptions.Image?.Dispose()
        obnovit.ImageOptions.Image?.Dispose()
        ikony.ReleaseAllResources()
        VymazNahlady()
        MyBase.Dispose(disposing)
    End Sub

#Region "Pomocné triedy"
    ''' <summary>
    ''' Row object for the grid; property names must stay equal to the column FieldNames. Chyba
    ''' holds load-error text shown in the status label, and Nahlad is owned and disposed by the
    ''' panel.
    ''' </summary>
    Public Class PolozkaObrazka
        Public Property Obrazok As tObrazok
        Public Property Nazov As String
        Public Property Popis As String
        Public Property Nahlad As Image
        Public Property Chyba As String
    End Class
#End Region

End Class
End Namespace
