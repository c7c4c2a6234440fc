Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormSledovanieObjednavok
    Inherits ObneDor.Fw.Win.bXtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Nevyhnutne pre Navrhovaca forms
    Private components As System.ComponentModel.IContainer

    'Poznamka: nasledovna procedura je nevyhnutna pre Navrhovaca forms
    'Mozete ju upravit pomocou Navrhovaca form 
    'Nepristupujte k nej pomocou editora kodu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ContextButton16 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim ContextButton17 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim ContextButton18 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim ContextButton19 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim ContextButton20 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition5 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition6 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement16 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement17 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement18 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.tvcCisloOBJ = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvcOrganizacia = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvcDatum = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvcExpedicia = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvMesto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvPoznamka = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvcDoprava = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvcLabel = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RepositoryItemButtonEditPoznamka = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.TileView1 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.tvcStav = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvcOid = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvcSort = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BBarManager1 = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.RepositoryItemButtonEditPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tvcCisloOBJ
        '
        Me.tvcCisloOBJ.Caption = "Číslo objednávky"
        Me.tvcCisloOBJ.FieldName = "VS_OBJ"
        Me.tvcCisloOBJ.Name = "tvcCisloOBJ"
        Me.tvcCisloOBJ.Visible = True
        Me.tvcCisloOBJ.VisibleIndex = 0
        '
        'tvcOrganizacia
        '
        Me.tvcOrganizacia.Caption = "Organizácia"
        Me.tvcOrganizacia.FieldName = "Organizacia.Nazov"
        Me.tvcOrganizacia.Name = "tvcOrganizacia"
        Me.tvcOrganizacia.Visible = True
        Me.tvcOrganizacia.VisibleIndex = 1
        '
        'tvcDatum
        '
        Me.tvcDatum.Caption = "Dátum"
        Me.tvcDatum.FieldName = "Datum"
        Me.tvcDatum.Name = "tvcDatum"
        Me.tvcDatum.Visible = True
        Me.tvcDatum.VisibleIndex = 2
        '
        'tvcExpedicia
        '
        Me.tvcExpedicia.Caption = "Expedícia"
        Me.tvcExpedicia.FieldName = "DatumExpedicie"
        Me.tvcExpedicia.Name = "tvcExpedicia"
        Me.tvcExpedicia.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.tvcExpedicia.Visible = True
        Me.tvcExpedicia.VisibleIndex = 3
        '
        'tvMesto
        '
        Me.tvMesto.Caption = "Mesto"
        Me.tvMesto.FieldName = "AdresaDorucenia.Mesto"
        Me.tvMesto.Name = "tvMesto"
        Me.tvMesto.Visible = True
        Me.tvMesto.VisibleIndex = 7
        '
        'tvPoznamka
        '
        Me.tvPoznamka.Caption = " "
        Me.tvPoznamka.Name = "tvPoznamka"
        Me.tvPoznamka.Visible = True
        Me.tvPoznamka.VisibleIndex = 8
        '
        'tvcDoprava
        '
        Me.tvcDoprava.Caption = "Doprava"
        Me.tvcDoprava.FieldName = "Doprava.Nazov"
        Me.tvcDoprava.Name = "tvcDoprava"
        Me.tvcDoprava.Visible = True
        Me.tvcDoprava.VisibleIndex = 9
        '
        'tvcLabel
        '
        Me.tvcLabel.Caption = " "
        Me.tvcLabel.Name = "tvcLabel"
        Me.tvcLabel.Visible = True
        Me.tvcLabel.VisibleIndex = 6
        '
        'RepositoryItemButtonEditPoznamka
        '
        Me.RepositoryItemButtonEditPoznamka.AutoHeight = False
        EditorButtonImageOptions1.Image = My.Resources.Resources.BO_Note
        Me.RepositoryItemButtonEditPoznamka.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Poznámka", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemButtonEditPoznamka.Name = "RepositoryItemButtonEditPoznamka"
        Me.RepositoryItemButtonEditPoznamka.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.GridControl1)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 45)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(852, 165, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(804, 380)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.TileView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEditPoznamka})
        Me.GridControl1.Size = New System.Drawing.Size(780, 356)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView1})
        '
        'TileView1
        '
        Me.TileView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tvcCisloOBJ, Me.tvcOrganizacia, Me.tvcDatum, Me.tvcExpedicia, Me.tvcStav, Me.tvcOid, Me.tvcLabel, Me.tvcSort, Me.tvMesto, Me.tvPoznamka, Me.tvcDoprava})
        Me.TileView1.ColumnSet.GroupColumn = Me.tvcStav
        Me.TileView1.ContextButtonOptions.AnimationType = DevExpress.Utils.ContextAnimationType.OpacityAnimation
        Me.TileView1.ContextButtonOptions.BottomPanelColor = System.Drawing.Color.Gainsboro
        Me.TileView1.ContextButtonOptions.HoverStateOpacity = 0.5!
        Me.TileView1.ContextButtonOptions.ItemCursor = System.Windows.Forms.Cursors.Hand
        Me.TileView1.ContextButtonOptions.PanelCursor = System.Windows.Forms.Cursors.Arrow
        ContextButton16.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Text
        ContextButton16.Caption = "Poznámka"
        ContextButton16.Id = New System.Guid("54cf4e99-e5f7-46b0-8eea-9136aad656e9")
        ContextButton16.ImageOptionsCollection.ItemNormal.Image = My.Resources.Resources.BO_Note
        ContextButton16.Name = "contextButtonPoznamka"
        ContextButton16.Tag = "0"
        ContextButton17.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Text
        ContextButton17.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Starts
        ContextButton17.Caption = "Položky"
        ContextButton17.Id = New System.Guid("e4efc955-327e-4558-8e95-56d7ac5f7996")
        ContextButton17.ImageOptionsCollection.ItemNormal.Image = My.Resources.Resources.pol
        ContextButton17.Name = "contextButtonPolozky"
        ContextButton17.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        ContextButton17.Tag = "1"
        ContextButton18.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Text
        ContextButton18.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Ends
        ContextButton18.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Far
        ContextButton18.Caption = "Ukončiť"
        ContextButton18.Id = New System.Guid("cb8f8c4c-71db-4509-be8c-f5eeb0c464d3")
        ContextButton18.ImageOptionsCollection.ItemNormal.Image = My.Resources.Resources.apply_16x16
        ContextButton18.Name = "contextButtonUkoncit"
        ContextButton18.Tag = "2"
        ContextButton19.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.CustomPanel
        ContextButton19.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Ends
        ContextButton19.Caption = "Tlač"
        ContextButton19.Id = New System.Guid("e17e1aef-758f-486d-b48d-09c6e8770601")
        ContextButton19.ImageOptionsCollection.ItemNormal.Image = My.Resources.Resources.MenuBar_Print
        ContextButton19.Name = "contextButtonTlac"
        ContextButton19.Tag = "3"
        ContextButton20.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.CustomPanel
        ContextButton20.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Starts
        ContextButton20.Caption = "Preprava"
        ContextButton20.Id = New System.Guid("8b73e2f3-bf1a-40e4-97f4-97c1de552f9d")
        ContextButton20.ImageOptionsCollection.ItemNormal.Image = My.Resources.Resources.delivery_add
        ContextButton20.Name = "contextButtonPreprava"
        ContextButton20.Tag = "4"
        Me.TileView1.ContextButtons.Add(ContextButton16)
        Me.TileView1.ContextButtons.Add(ContextButton17)
        Me.TileView1.ContextButtons.Add(ContextButton18)
        Me.TileView1.ContextButtons.Add(ContextButton19)
        Me.TileView1.ContextButtons.Add(ContextButton20)
        Me.TileView1.GridControl = Me.GridControl1
        Me.TileView1.Name = "TileView1"
        Me.TileView1.OptionsDragDrop.AllowDrag = True
        Me.TileView1.OptionsTiles.ItemSize = New System.Drawing.Size(284, 122)
        Me.TileView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.tvcStav, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.tvcExpedicia, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.tvcSort, DevExpress.Data.ColumnSortOrder.Ascending)})
        TableColumnDefinition1.Length.Value = 92.0R
        TableColumnDefinition2.Length.Value = 93.0R
        TableColumnDefinition3.Length.Value = 75.0R
        Me.TileView1.TileColumns.Add(TableColumnDefinition1)
        Me.TileView1.TileColumns.Add(TableColumnDefinition2)
        Me.TileView1.TileColumns.Add(TableColumnDefinition3)
        TableRowDefinition1.Length.Value = 0.0R
        TableRowDefinition2.Length.Value = 21.0R
        TableRowDefinition3.Length.Value = 8.0R
        TableRowDefinition4.Length.Value = 21.0R
        TableRowDefinition5.Length.Value = 33.0R
        TableRowDefinition6.Length.Value = 23.0R
        Me.TileView1.TileRows.Add(TableRowDefinition1)
        Me.TileView1.TileRows.Add(TableRowDefinition2)
        Me.TileView1.TileRows.Add(TableRowDefinition3)
        Me.TileView1.TileRows.Add(TableRowDefinition4)
        Me.TileView1.TileRows.Add(TableRowDefinition5)
        Me.TileView1.TileRows.Add(TableRowDefinition6)
        TableSpan1.ColumnSpan = 3
        TableSpan1.RowIndex = 3
        TableSpan2.ColumnSpan = 3
        TableSpan2.RowIndex = 4
        Me.TileView1.TileSpans.Add(TableSpan1)
        Me.TileView1.TileSpans.Add(TableSpan2)
        TileViewItemElement1.Column = Me.tvcCisloOBJ
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement1.RowIndex = 1
        TileViewItemElement1.Text = "tvcCisloOBJ"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Column = Me.tvcOrganizacia
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.RowIndex = 3
        TileViewItemElement2.Text = "tvcOrganizacia"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement3.Column = Me.tvcDatum
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement3.RowIndex = 1
        TileViewItemElement3.Text = "tvcDatum"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.Column = Me.tvcExpedicia
        TileViewItemElement4.ColumnIndex = 2
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = "tvcExpedicia"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.Appearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        TileViewItemElement5.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement5.ColumnIndex = 2
        TileViewItemElement5.Height = 4
        TileViewItemElement5.RowIndex = 2
        TileViewItemElement5.Text = "tvcLabel"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.TextVisible = False
        TileViewItemElement5.Width = 60
        TileViewItemElement6.Column = Me.tvMesto
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement6.RowIndex = 4
        TileViewItemElement6.Text = "tvMesto"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement16.Column = Me.tvPoznamka
        TileViewItemElement16.ImageOptions.Image = My.Resources.Resources.BO_Note
        TileViewItemElement16.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement16.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement16.RowIndex = 5
        TileViewItemElement16.Text = "tvPoznamka"
        TileViewItemElement16.TextVisible = False
        TileViewItemElement17.Appearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        TileViewItemElement17.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement17.ColumnIndex = 1
        TileViewItemElement17.Height = 4
        TileViewItemElement17.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement17.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement17.RowIndex = 4
        TileViewItemElement17.Text = "tvcLabel2"
        TileViewItemElement17.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement17.TextVisible = False
        TileViewItemElement17.Width = 60
        TileViewItemElement18.Column = Me.tvcDoprava
        TileViewItemElement18.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement18.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement18.RowIndex = 3
        TileViewItemElement18.Text = "tvcDoprava"
        TileViewItemElement18.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        Me.TileView1.TileTemplate.Add(TileViewItemElement1)
        Me.TileView1.TileTemplate.Add(TileViewItemElement2)
        Me.TileView1.TileTemplate.Add(TileViewItemElement3)
        Me.TileView1.TileTemplate.Add(TileViewItemElement4)
        Me.TileView1.TileTemplate.Add(TileViewItemElement5)
        Me.TileView1.TileTemplate.Add(TileViewItemElement6)
        Me.TileView1.TileTemplate.Add(TileViewItemElement16)
        Me.TileView1.TileTemplate.Add(TileViewItemElement17)
        Me.TileView1.TileTemplate.Add(TileViewItemElement18)
        '
        'tvcStav
        '
        Me.tvcStav.Caption = "Stav"
        Me.tvcStav.FieldName = "StavOD.Popis"
        Me.tvcStav.Name = "tvcStav"
        Me.tvcStav.Visible = True
        Me.tvcStav.VisibleIndex = 4
        '
        'tvcOid
        '
        Me.tvcOid.Caption = "Oid"
        Me.tvcOid.FieldName = "Oid"
        Me.tvcOid.Name = "tvcOid"
        Me.tvcOid.Visible = True
        Me.tvcOid.VisibleIndex = 5
        '
        'tvcSort
        '
        Me.tvcSort.Caption = "Sort"
        Me.tvcSort.FieldName = "UcastniciPocet"
        Me.tvcSort.Name = "tvcSort"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(804, 380)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.GridControl1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(784, 360)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BBarManager1
        '
        Me.BBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.Bar1})
        Me.BBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BBarManager1.Form = Me
        Me.BBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemRefresh})
        Me.BBarManager1.MainMenu = Me.Bar2
        Me.BBarManager1.MaxItemId = 1
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DisableClose = True
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        Me.Bar2.Visible = False
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 3"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRefresh)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Custom 3"
        '
        'BarButtonItemRefresh
        '
        Me.BarButtonItemRefresh.Caption = "Obnoviť údaje"
        Me.BarButtonItemRefresh.Id = 0
        Me.BarButtonItemRefresh.ImageOptions.Image = My.Resources.Resources.db_refresh
        Me.BarButtonItemRefresh.Name = "BarButtonItemRefresh"
        Me.BarButtonItemRefresh.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BBarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(804, 45)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 425)
        Me.barDockControlBottom.Manager = Me.BBarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(804, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 45)
        Me.barDockControlLeft.Manager = Me.BBarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 380)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(804, 45)
        Me.barDockControlRight.Manager = Me.BBarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 380)
        '
        'FormSledovanieObjednavok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 425)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FormSledovanieObjednavok"
        Me.Text = "Sledovanie objednávok"
        CType(Me.RepositoryItemButtonEditPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents TileView1 As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents tvcCisloOBJ As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvcOrganizacia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvcDatum As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvcExpedicia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvcStav As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents RepositoryItemButtonEditPoznamka As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents tvcOid As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvcLabel As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvcSort As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents BBarManager1 As ObneDor.Fw.Win.bBarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItemRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents tvMesto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvPoznamka As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvcDoprava As DevExpress.XtraGrid.Columns.TileViewColumn
End Class
End Namespace
