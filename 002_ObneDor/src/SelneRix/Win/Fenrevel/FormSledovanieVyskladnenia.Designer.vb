Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormSledovanieVyskladnenia
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSledovanieVyskladnenia))
        Dim ContextButton1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim ContextButton2 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim ContextButton3 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim ContextButton4 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim ContextButton5 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition6 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition7 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition8 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition9 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition5 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan3 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan4 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan5 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan6 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan7 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan8 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan9 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.TileViewColumnCislo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumnDatum = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumnDatumDodania = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumnOsoba = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumnMesto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumnRozvoz = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonRefresh = New ObneDor.Fw.Win.bSimpleButton()
        Me.GridControlVyskladnenie = New DevExpress.XtraGrid.GridControl()
        Me.TileViewVyskladnenie = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.TileViewColumnKategoria6 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemRefresh = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TileViewColumnOrgNazov = New DevExpress.XtraGrid.Columns.TileViewColumn()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.GridControlVyskladnenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileViewVyskladnenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileViewColumnCislo
        '
        Me.TileViewColumnCislo.Caption = "Číslo"
        Me.TileViewColumnCislo.FieldName = "Cislo"
        Me.TileViewColumnCislo.Name = "TileViewColumnCislo"
        Me.TileViewColumnCislo.Visible = True
        Me.TileViewColumnCislo.VisibleIndex = 1
        '
        'TileViewColumnDatum
        '
        Me.TileViewColumnDatum.Caption = "Dátum"
        Me.TileViewColumnDatum.FieldName = "Datum"
        Me.TileViewColumnDatum.Name = "TileViewColumnDatum"
        Me.TileViewColumnDatum.Visible = True
        Me.TileViewColumnDatum.VisibleIndex = 5
        '
        'TileViewColumnDatumDodania
        '
        Me.TileViewColumnDatumDodania.Caption = "Dodanie"
        Me.TileViewColumnDatumDodania.FieldName = "DatumDodania"
        Me.TileViewColumnDatumDodania.Name = "TileViewColumnDatumDodania"
        Me.TileViewColumnDatumDodania.Visible = True
        Me.TileViewColumnDatumDodania.VisibleIndex = 6
        '
        'TileViewColumnOsoba
        '
        Me.TileViewColumnOsoba.Caption = "Osoba"
        Me.TileViewColumnOsoba.FieldName = "Osoba.CeleMenoBezFunkcie"
        Me.TileViewColumnOsoba.Name = "TileViewColumnOsoba"
        Me.TileViewColumnOsoba.Visible = True
        Me.TileViewColumnOsoba.VisibleIndex = 2
        '
        'TileViewColumnMesto
        '
        Me.TileViewColumnMesto.Caption = "Mesto"
        Me.TileViewColumnMesto.FieldName = "AdresaDorucenia.Mesto"
        Me.TileViewColumnMesto.Name = "TileViewColumnMesto"
        Me.TileViewColumnMesto.Visible = True
        Me.TileViewColumnMesto.VisibleIndex = 3
        '
        'TileViewColumnRozvoz
        '
        Me.TileViewColumnRozvoz.Caption = "Rozvoz"
        Me.TileViewColumnRozvoz.FieldName = "RozvozKodDatum"
        Me.TileViewColumnRozvoz.Name = "TileViewColumnRozvoz"
        Me.TileViewColumnRozvoz.Visible = True
        Me.TileViewColumnRozvoz.VisibleIndex = 4
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonRefresh)
        Me.BLayoutControlMain.Controls.Add(Me.GridControlVyskladnenie)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(758, 187, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(735, 448)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSimpleButtonRefresh
        '
        Me.BSimpleButtonRefresh.EnterIndex = 0
        Me.BSimpleButtonRefresh.EnterMoveNextControl = False
        Me.BSimpleButtonRefresh.EnterStop = False
        Me.BSimpleButtonRefresh.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonRefresh.Location = New System.Drawing.Point(12, 12)
        Me.BSimpleButtonRefresh.Name = "BSimpleButtonRefresh"
        Me.BSimpleButtonRefresh.PaintDisabledAsEnabled = False
        Me.BSimpleButtonRefresh.Size = New System.Drawing.Size(136, 22)
        Me.BSimpleButtonRefresh.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonRefresh.TabIndex = 5
        Me.BSimpleButtonRefresh.Text = "Obnoviť údaje"
        '
        'GridControlVyskladnenie
        '
        Me.GridControlVyskladnenie.Location = New System.Drawing.Point(12, 38)
        Me.GridControlVyskladnenie.MainView = Me.TileViewVyskladnenie
        Me.GridControlVyskladnenie.Name = "GridControlVyskladnenie"
        Me.GridControlVyskladnenie.Size = New System.Drawing.Size(711, 398)
        Me.GridControlVyskladnenie.TabIndex = 4
        Me.GridControlVyskladnenie.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileViewVyskladnenie})
        '
        'TileViewVyskladnenie
        '
        Me.TileViewVyskladnenie.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TileViewColumnKategoria6, Me.TileViewColumnCislo, Me.TileViewColumnOsoba, Me.TileViewColumnMesto, Me.TileViewColumnRozvoz, Me.TileViewColumnDatum, Me.TileViewColumnDatumDodania, Me.TileViewColumnOrgNazov})
        Me.TileViewVyskladnenie.ColumnSet.GroupColumn = Me.TileViewColumnKategoria6
        Me.TileViewVyskladnenie.ContextButtonOptions.AnimationType = DevExpress.Utils.ContextAnimationType.OpacityAnimation
        Me.TileViewVyskladnenie.ContextButtonOptions.BottomPanelColor = System.Drawing.Color.Gainsboro
        Me.TileViewVyskladnenie.ContextButtonOptions.CenterPanelColor = System.Drawing.Color.Gainsboro
        Me.TileViewVyskladnenie.ContextButtonOptions.HoverStateOpacity = 0.5!
        Me.TileViewVyskladnenie.ContextButtonOptions.ItemCursor = System.Windows.Forms.Cursors.Hand
        Me.TileViewVyskladnenie.ContextButtonOptions.PanelCursor = System.Windows.Forms.Cursors.Arrow
        ContextButton1.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Center
        ContextButton1.Caption = "Poznámka"
        ContextButton1.Id = New System.Guid("04ef2989-2584-4040-ba9d-c606305949b4")
        ContextButton1.ImageOptionsCollection.ItemNormal.Image = My.Resources.Resources.BO_Note
        ContextButton1.Name = "contextButtonPoznamka"
        ContextButton2.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Center
        ContextButton2.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Center
        ContextButton2.Caption = "Položky"
        ContextButton2.Id = New System.Guid("4e15970f-8dd0-4662-b8b5-a1c0d3531284")
        ContextButton2.ImageOptionsCollection.ItemNormal.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton2.Name = "contextButtonPolozky"
        ContextButton3.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Center
        ContextButton3.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        ContextButton3.Caption = "Tlač"
        ContextButton3.Id = New System.Guid("bfbe3aea-1104-4e7e-92cd-0cbebcd8471e")
        ContextButton3.ImageOptionsCollection.ItemNormal.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ContextButton3.Name = "contextButtonTlac"
        ContextButton4.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Bottom
        ContextButton4.Caption = "Zaradiť do rozvozu"
        ContextButton4.Id = New System.Guid("26382f39-9ea1-4718-8dd4-eec205f1d76e")
        ContextButton4.ImageOptionsCollection.ItemNormal.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ContextButton4.Name = "contextButtonRozvoz"
        ContextButton4.Tag = "Rozvoz"
        ContextButton5.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Bottom
        ContextButton5.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        ContextButton5.Caption = "Vybaviť"
        ContextButton5.Id = New System.Guid("6f47a911-e50e-46e9-9c83-ca925fc86d1e")
        ContextButton5.ImageOptionsCollection.ItemNormal.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        ContextButton5.Name = "contextButtonVybavit"
        ContextButton5.Tag = "Vybavit"
        Me.TileViewVyskladnenie.ContextButtons.Add(ContextButton1)
        Me.TileViewVyskladnenie.ContextButtons.Add(ContextButton2)
        Me.TileViewVyskladnenie.ContextButtons.Add(ContextButton3)
        Me.TileViewVyskladnenie.ContextButtons.Add(ContextButton4)
        Me.TileViewVyskladnenie.ContextButtons.Add(ContextButton5)
        Me.TileViewVyskladnenie.GridControl = Me.GridControlVyskladnenie
        Me.TileViewVyskladnenie.Name = "TileViewVyskladnenie"
        Me.TileViewVyskladnenie.OptionsDragDrop.AllowDrag = True
        Me.TileViewVyskladnenie.OptionsKanban.ShowGroupBackground = DevExpress.Utils.DefaultBoolean.[True]
        Me.TileViewVyskladnenie.OptionsTiles.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TileViewVyskladnenie.OptionsTiles.IndentBetweenGroups = 20
        Me.TileViewVyskladnenie.OptionsTiles.IndentBetweenItems = 10
        Me.TileViewVyskladnenie.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(10)
        Me.TileViewVyskladnenie.OptionsTiles.ItemSize = New System.Drawing.Size(240, 118)
        Me.TileViewVyskladnenie.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.TileViewVyskladnenie.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.TileViewColumnKategoria6, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.TileViewVyskladnenie.TileColumns.Add(TableColumnDefinition1)
        Me.TileViewVyskladnenie.TileColumns.Add(TableColumnDefinition2)
        Me.TileViewVyskladnenie.TileColumns.Add(TableColumnDefinition3)
        Me.TileViewVyskladnenie.TileColumns.Add(TableColumnDefinition4)
        Me.TileViewVyskladnenie.TileColumns.Add(TableColumnDefinition5)
        Me.TileViewVyskladnenie.TileColumns.Add(TableColumnDefinition6)
        Me.TileViewVyskladnenie.TileColumns.Add(TableColumnDefinition7)
        Me.TileViewVyskladnenie.TileColumns.Add(TableColumnDefinition8)
        Me.TileViewVyskladnenie.TileColumns.Add(TableColumnDefinition9)
        Me.TileViewVyskladnenie.TileRows.Add(TableRowDefinition1)
        Me.TileViewVyskladnenie.TileRows.Add(TableRowDefinition2)
        Me.TileViewVyskladnenie.TileRows.Add(TableRowDefinition3)
        Me.TileViewVyskladnenie.TileRows.Add(TableRowDefinition4)
        Me.TileViewVyskladnenie.TileRows.Add(TableRowDefinition5)
        TableSpan1.ColumnIndex = 7
        TableSpan1.ColumnSpan = 2
        TableSpan1.RowIndex = 3
        TableSpan1.RowSpan = 2
        TableSpan2.ColumnIndex = 5
        TableSpan2.ColumnSpan = 2
        TableSpan2.RowIndex = 3
        TableSpan2.RowSpan = 2
        TableSpan3.ColumnSpan = 5
        TableSpan3.RowIndex = 4
        TableSpan4.ColumnIndex = 6
        TableSpan4.ColumnSpan = 3
        TableSpan5.ColumnIndex = 3
        TableSpan5.ColumnSpan = 3
        TableSpan6.ColumnSpan = 3
        TableSpan7.ColumnSpan = 9
        TableSpan7.RowIndex = 1
        TableSpan8.ColumnSpan = 9
        TableSpan8.RowIndex = 2
        TableSpan9.ColumnSpan = 5
        TableSpan9.RowIndex = 3
        Me.TileViewVyskladnenie.TileSpans.Add(TableSpan1)
        Me.TileViewVyskladnenie.TileSpans.Add(TableSpan2)
        Me.TileViewVyskladnenie.TileSpans.Add(TableSpan3)
        Me.TileViewVyskladnenie.TileSpans.Add(TableSpan4)
        Me.TileViewVyskladnenie.TileSpans.Add(TableSpan5)
        Me.TileViewVyskladnenie.TileSpans.Add(TableSpan6)
        Me.TileViewVyskladnenie.TileSpans.Add(TableSpan7)
        Me.TileViewVyskladnenie.TileSpans.Add(TableSpan8)
        Me.TileViewVyskladnenie.TileSpans.Add(TableSpan9)
        TileViewItemElement1.Column = Me.TileViewColumnCislo
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVertical
        TileViewItemElement1.Text = "TileViewColumnCislo"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Column = Me.TileViewColumnDatum
        TileViewItemElement2.ColumnIndex = 3
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVertical
        TileViewItemElement2.Text = "TileViewColumnDatum"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement3.Column = Me.TileViewColumnDatumDodania
        TileViewItemElement3.ColumnIndex = 6
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVertical
        TileViewItemElement3.Text = "TileViewColumnDatumDodania"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement4.Column = Me.TileViewColumnOsoba
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVertical
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = "TileViewColumnOsoba"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement5.Column = Me.TileViewColumnMesto
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVertical
        TileViewItemElement5.RowIndex = 2
        TileViewItemElement5.Text = "TileViewColumnMesto"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement6.Column = Me.TileViewColumnRozvoz
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVertical
        TileViewItemElement6.RowIndex = 4
        TileViewItemElement6.Text = "TileViewColumnRozvoz"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement7.ColumnIndex = 5
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVertical
        TileViewItemElement7.Name = "UzivatelObrazok"
        TileViewItemElement7.RowIndex = 3
        TileViewItemElement7.Text = "UzivatelObrazok"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement7.TextVisible = False
        TileViewItemElement8.ColumnIndex = 8
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVertical
        TileViewItemElement8.Name = "Kategoria5Obrazok"
        TileViewItemElement8.RowIndex = 4
        TileViewItemElement8.Text = "Kategoria5Obrazok"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement8.TextVisible = False
        TileViewItemElement9.Column = Me.TileViewColumnOrgNazov
        TileViewItemElement9.ColumnIndex = 4
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVertical
        TileViewItemElement9.RowIndex = 3
        TileViewItemElement9.Text = "TileViewColumnOrgNazov"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        Me.TileViewVyskladnenie.TileTemplate.Add(TileViewItemElement1)
        Me.TileViewVyskladnenie.TileTemplate.Add(TileViewItemElement2)
        Me.TileViewVyskladnenie.TileTemplate.Add(TileViewItemElement3)
        Me.TileViewVyskladnenie.TileTemplate.Add(TileViewItemElement4)
        Me.TileViewVyskladnenie.TileTemplate.Add(TileViewItemElement5)
        Me.TileViewVyskladnenie.TileTemplate.Add(TileViewItemElement6)
        Me.TileViewVyskladnenie.TileTemplate.Add(TileViewItemElement7)
        Me.TileViewVyskladnenie.TileTemplate.Add(TileViewItemElement8)
        Me.TileViewVyskladnenie.TileTemplate.Add(TileViewItemElement9)
        '
        'TileViewColumnKategoria6
        '
        Me.TileViewColumnKategoria6.Caption = "K6"
        Me.TileViewColumnKategoria6.FieldName = "Kategoria6.Nazov"
        Me.TileViewColumnKategoria6.Name = "TileViewColumnKategoria6"
        Me.TileViewColumnKategoria6.Visible = True
        Me.TileViewColumnKategoria6.VisibleIndex = 0
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItemRefresh})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(735, 448)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.GridControlVyskladnenie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 26)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(715, 402)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(140, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(575, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemRefresh
        '
        Me.BLayoutControlItemRefresh.Control = Me.BSimpleButtonRefresh
        Me.BLayoutControlItemRefresh.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemRefresh.MaxSize = New System.Drawing.Size(140, 26)
        Me.BLayoutControlItemRefresh.MinSize = New System.Drawing.Size(140, 26)
        Me.BLayoutControlItemRefresh.Name = "BLayoutControlItemRefresh"
        Me.BLayoutControlItemRefresh.Size = New System.Drawing.Size(140, 26)
        Me.BLayoutControlItemRefresh.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemRefresh.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemRefresh.TextVisible = False
        '
        'TileViewColumnOrgNazov
        '
        Me.TileViewColumnOrgNazov.Caption = "Organizácia"
        Me.TileViewColumnOrgNazov.FieldName = "OrganizaciaNazov"
        Me.TileViewColumnOrgNazov.Name = "TileViewColumnOrgNazov"
        Me.TileViewColumnOrgNazov.Visible = True
        Me.TileViewColumnOrgNazov.VisibleIndex = 7
        '
        'FormSledovanieVyskladnenia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 448)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FormSledovanieVyskladnenia"
        Me.Text = "Sklad - sledovanie vyskladnenia"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.GridControlVyskladnenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileViewVyskladnenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents GridControlVyskladnenie As DevExpress.XtraGrid.GridControl
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents TileViewVyskladnenie As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents TileViewColumnKategoria6 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumnCislo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents BSimpleButtonRefresh As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemRefresh As Fw.Win.bLayoutControlItem
    Friend WithEvents TileViewColumnDatum As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumnDatumDodania As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumnOsoba As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumnMesto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumnRozvoz As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumnOrgNazov As DevExpress.XtraGrid.Columns.TileViewColumn
End Class
End Namespace
