Partial Class uPanelTreeStlpce
  Inherits uPanelTree

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelTreeStlpce))
    Me.BarButtonItemUloz = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemNacitaj = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemNuluj = New DevExpress.XtraBars.BarButtonItem()
    Me.EditExpresion = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemZavriet = New DevExpress.XtraBars.BarButtonItem()
    Me.BarStaticItemTabulka = New DevExpress.XtraBars.BarStaticItem()
    Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
    Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
    Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarHeaderItem3 = New DevExpress.XtraBars.BarHeaderItem()
    Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
    Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarHeaderItem4 = New DevExpress.XtraBars.BarHeaderItem()
    Me.BarButtonItemSQLselect = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
    Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
    Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
    Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
    Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemSave = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemGenDatum = New DevExpress.XtraBars.BarButtonItem()
    Me.BarCheckItemKategorizacia = New DevExpress.XtraBars.BarCheckItem()
    Me.BarButtonItemSdfNaSQLite = New DevExpress.XtraBars.BarButtonItem()
    CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SplitContainerControl1.SuspendLayout()
    CType(Me.PropertyGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BBarManager1
    '
    Me.BBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemUloz, Me.BarButtonItemNacitaj, Me.BarButtonItemNuluj, Me.EditExpresion, Me.BarButtonItemZavriet, Me.BarStaticItemTabulka, Me.BarButtonItem1, Me.BarSubItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarStaticItem1, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarButtonItem11, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarButtonItem20, Me.BarButtonItem21, Me.BarButtonItem22, Me.BarSubItem2, Me.BarButtonItem23, Me.BarHeaderItem1, Me.BarHeaderItem2, Me.BarHeaderItem3, Me.BarHeaderItem4, Me.BarButtonItemSQLselect, Me.BarButtonItemSave, Me.BarButtonItemGenDatum, Me.BarCheckItemKategorizacia, Me.BarButtonItemSdfNaSQLite})
    Me.BBarManager1.MaxItemId = 47
    '
    'Bar1
    '
    Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUloz), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSave), New DevExpress.XtraBars.LinkPersistInfo(Me.EditExpresion), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenDatum), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNacitaj), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNuluj), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemKategorizacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZavriet)})
    Me.Bar1.OptionsBar.DisableClose = True
    Me.Bar1.OptionsBar.DrawDragBorder = False
    Me.Bar1.OptionsBar.UseWholeRow = True
    '
    'Bar3
    '
    Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemTabulka)})
    Me.Bar3.OptionsBar.AllowQuickCustomization = False
    Me.Bar3.OptionsBar.DrawDragBorder = False
    Me.Bar3.OptionsBar.UseWholeRow = True
    '
    'BTreeList1
    '
    Me.BTreeList1.Appearance.EvenRow.BackColor = System.Drawing.SystemColors.ControlLight
    Me.BTreeList1.Appearance.EvenRow.Options.UseBackColor = True
    Me.BTreeList1.Appearance.FocusedCell.BackColor = System.Drawing.Color.Silver
    Me.BTreeList1.Appearance.FocusedCell.BackColor2 = CType(resources.GetObject("BTreeList1.Appearance.FocusedCell.BackColor2"), System.Drawing.Color)
    Me.BTreeList1.Appearance.FocusedCell.Options.UseBackColor = True
    Me.BTreeList1.Appearance.FocusedRow.BackColor = System.Drawing.Color.Silver
    Me.BTreeList1.Appearance.FocusedRow.Options.UseBackColor = True
    Me.BTreeList1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.Silver
    Me.BTreeList1.Appearance.HideSelectionRow.Options.UseBackColor = True
    Me.BTreeList1.Cursor = System.Windows.Forms.Cursors.Default
    Me.BTreeList1.LookAndFeel.UseDefaultLookAndFeel = False
    Me.BTreeList1.LookAndFeel.UseWindowsXPTheme = True
    Me.BTreeList1.OptionsBehavior.AllowIndeterminateCheckState = True
    Me.BTreeList1.OptionsView.AutoWidth = False
    Me.BTreeList1.OptionsView.CheckBoxStyle = DevExpress.XtraTreeList.DefaultNodeCheckBoxStyle.Check
    Me.BTreeList1.OptionsView.EnableAppearanceEvenRow = True
    Me.BTreeList1.OptionsView.ShowHorzLines = False
    Me.BTreeList1.OptionsView.ShowVertLines = False
    resources.ApplyResources(Me.BTreeList1, "BTreeList1")
    '
    'SplitContainerControl1
    '
    resources.ApplyResources(Me.SplitContainerControl1, "SplitContainerControl1")
    Me.SplitContainerControl1.SplitterPosition = 305
    '
    'PropertyGridControl1
    '
    resources.ApplyResources(Me.PropertyGridControl1, "PropertyGridControl1")
    '
    'BarButtonItemUloz
    '
    resources.ApplyResources(Me.BarButtonItemUloz, "BarButtonItemUloz")
    Me.BarButtonItemUloz.Id = 2
    Me.BarButtonItemUloz.ImageOptions.Image = My.Resources.Resources.Action_Save_Close
    Me.BarButtonItemUloz.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter)
    Me.BarButtonItemUloz.Name = "BarButtonItemUloz"
    '
    'BarButtonItemNacitaj
    '
    resources.ApplyResources(Me.BarButtonItemNacitaj, "BarButtonItemNacitaj")
    Me.BarButtonItemNacitaj.Id = 3
    Me.BarButtonItemNacitaj.ImageOptions.Image = My.Resources.Resources.MenuBar_Refresh
    Me.BarButtonItemNacitaj.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R)
    Me.BarButtonItemNacitaj.Name = "BarButtonItemNacitaj"
    '
    'BarButtonItemNuluj
    '
    resources.ApplyResources(Me.BarButtonItemNuluj, "BarButtonItemNuluj")
    Me.BarButtonItemNuluj.Id = 4
    Me.BarButtonItemNuluj.ImageOptions.Image = My.Resources.Resources.MenuBar_New
    Me.BarButtonItemNuluj.Name = "BarButtonItemNuluj"
    Me.BarButtonItemNuluj.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'EditExpresion
    '
    resources.ApplyResources(Me.EditExpresion, "EditExpresion")
    Me.EditExpresion.Id = 7
    Me.EditExpresion.ImageOptions.Image = My.Resources.Resources.dbTableFieldAdd
    Me.EditExpresion.Name = "EditExpresion"
    '
    'BarButtonItemZavriet
    '
    resources.ApplyResources(Me.BarButtonItemZavriet, "BarButtonItemZavriet")
    Me.BarButtonItemZavriet.Id = 8
    Me.BarButtonItemZavriet.ImageOptions.Image = My.Resources.Resources.Action_Close
    Me.BarButtonItemZavriet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q)
    Me.BarButtonItemZavriet.Name = "BarButtonItemZavriet"
    '
    'BarStaticItemTabulka
    '
    resources.ApplyResources(Me.BarStaticItemTabulka, "BarStaticItemTabulka")
    Me.BarStaticItemTabulka.Id = 10
    Me.BarStaticItemTabulka.Name = "BarStaticItemTabulka"
    '
    'BarButtonItem1
    '
    Me.BarButtonItem1.Id = 11
    Me.BarButtonItem1.ImageOptions.Image = My.Resources.Resources.Search
    Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T)
    Me.BarButtonItem1.Name = "BarButtonItem1"
    resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
    '
    'BarSubItem1
    '
    resources.ApplyResources(Me.BarSubItem1, "BarSubItem1")
    Me.BarSubItem1.Id = 12
    Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem13), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem17), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem10), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem19, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem16), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem11), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem14, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem15), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem7), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem20, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem21), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSQLselect), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSdfNaSQLite)})
    Me.BarSubItem1.Name = "BarSubItem1"
    '
    'BarHeaderItem2
    '
    resources.ApplyResources(Me.BarHeaderItem2, "BarHeaderItem2")
    Me.BarHeaderItem2.Id = 38
    Me.BarHeaderItem2.Name = "BarHeaderItem2"
    '
    'BarButtonItem13
    '
    resources.ApplyResources(Me.BarButtonItem13, "BarButtonItem13")
    Me.BarButtonItem13.Id = 25
    Me.BarButtonItem13.Name = "BarButtonItem13"
    Me.BarButtonItem13.Tag = "3"
    '
    'BarButtonItem2
    '
    resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
    Me.BarButtonItem2.Id = 13
    Me.BarButtonItem2.Name = "BarButtonItem2"
    Me.BarButtonItem2.Tag = "1"
    '
    'BarButtonItem17
    '
    resources.ApplyResources(Me.BarButtonItem17, "BarButtonItem17")
    Me.BarButtonItem17.Id = 29
    Me.BarButtonItem17.Name = "BarButtonItem17"
    Me.BarButtonItem17.Tag = "7"
    '
    'BarHeaderItem3
    '
    resources.ApplyResources(Me.BarHeaderItem3, "BarHeaderItem3")
    Me.BarHeaderItem3.Id = 39
    Me.BarHeaderItem3.Name = "BarHeaderItem3"
    '
    'BarButtonItem10
    '
    resources.ApplyResources(Me.BarButtonItem10, "BarButtonItem10")
    Me.BarButtonItem10.Id = 22
    Me.BarButtonItem10.Name = "BarButtonItem10"
    Me.BarButtonItem10.Tag = "1"
    '
    'BarButtonItem6
    '
    resources.ApplyResources(Me.BarButtonItem6, "BarButtonItem6")
    Me.BarButtonItem6.Id = 18
    Me.BarButtonItem6.Name = "BarButtonItem6"
    Me.BarButtonItem6.Tag = "3"
    '
    'BarButtonItem18
    '
    resources.ApplyResources(Me.BarButtonItem18, "BarButtonItem18")
    Me.BarButtonItem18.Id = 30
    Me.BarButtonItem18.Name = "BarButtonItem18"
    Me.BarButtonItem18.Tag = "8"
    '
    'BarButtonItem19
    '
    resources.ApplyResources(Me.BarButtonItem19, "BarButtonItem19")
    Me.BarButtonItem19.Id = 31
    Me.BarButtonItem19.Name = "BarButtonItem19"
    Me.BarButtonItem19.Tag = "11"
    '
    'BarHeaderItem1
    '
    resources.ApplyResources(Me.BarHeaderItem1, "BarHeaderItem1")
    Me.BarHeaderItem1.Id = 37
    Me.BarHeaderItem1.Name = "BarHeaderItem1"
    '
    'BarButtonItem16
    '
    resources.ApplyResources(Me.BarButtonItem16, "BarButtonItem16")
    Me.BarButtonItem16.Id = 28
    Me.BarButtonItem16.Name = "BarButtonItem16"
    Me.BarButtonItem16.Tag = "4"
    '
    'BarButtonItem11
    '
    resources.ApplyResources(Me.BarButtonItem11, "BarButtonItem11")
    Me.BarButtonItem11.Id = 23
    Me.BarButtonItem11.Name = "BarButtonItem11"
    Me.BarButtonItem11.Tag = "2"
    '
    'BarButtonItem14
    '
    resources.ApplyResources(Me.BarButtonItem14, "BarButtonItem14")
    Me.BarButtonItem14.Id = 26
    Me.BarButtonItem14.Name = "BarButtonItem14"
    Me.BarButtonItem14.Tag = "6"
    '
    'BarButtonItem15
    '
    resources.ApplyResources(Me.BarButtonItem15, "BarButtonItem15")
    Me.BarButtonItem15.Id = 27
    Me.BarButtonItem15.Name = "BarButtonItem15"
    Me.BarButtonItem15.Tag = "5"
    '
    'BarButtonItem3
    '
    resources.ApplyResources(Me.BarButtonItem3, "BarButtonItem3")
    Me.BarButtonItem3.Id = 14
    Me.BarButtonItem3.Name = "BarButtonItem3"
    Me.BarButtonItem3.Tag = "2"
    '
    'BarButtonItem7
    '
    resources.ApplyResources(Me.BarButtonItem7, "BarButtonItem7")
    Me.BarButtonItem7.Id = 19
    Me.BarButtonItem7.Name = "BarButtonItem7"
    Me.BarButtonItem7.Tag = "4"
    Me.BarButtonItem7.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItem20
    '
    resources.ApplyResources(Me.BarButtonItem20, "BarButtonItem20")
    Me.BarButtonItem20.Id = 32
    Me.BarButtonItem20.Name = "BarButtonItem20"
    Me.BarButtonItem20.Tag = "12"
    '
    'BarButtonItem21
    '
    resources.ApplyResources(Me.BarButtonItem21, "BarButtonItem21")
    Me.BarButtonItem21.Id = 33
    Me.BarButtonItem21.Name = "BarButtonItem21"
    Me.BarButtonItem21.Tag = "14"
    '
    'BarHeaderItem4
    '
    resources.ApplyResources(Me.BarHeaderItem4, "BarHeaderItem4")
    Me.BarHeaderItem4.Id = 40
    Me.BarHeaderItem4.Name = "BarHeaderItem4"
    '
    'BarButtonItemSQLselect
    '
    resources.ApplyResources(Me.BarButtonItemSQLselect, "BarButtonItemSQLselect")
    Me.BarButtonItemSQLselect.Id = 41
    Me.BarButtonItemSQLselect.Name = "BarButtonItemSQLselect"
    '
    'BarButtonItem8
    '
    resources.ApplyResources(Me.BarButtonItem8, "BarButtonItem8")
    Me.BarButtonItem8.Id = 20
    Me.BarButtonItem8.Name = "BarButtonItem8"
    Me.BarButtonItem8.Tag = "5"
    '
    'BarButtonItem9
    '
    resources.ApplyResources(Me.BarButtonItem9, "BarButtonItem9")
    Me.BarButtonItem9.Id = 21
    Me.BarButtonItem9.Name = "BarButtonItem9"
    Me.BarButtonItem9.Tag = "6"
    '
    'BarButtonItem4
    '
    resources.ApplyResources(Me.BarButtonItem4, "BarButtonItem4")
    Me.BarButtonItem4.Id = 15
    Me.BarButtonItem4.Name = "BarButtonItem4"
    '
    'BarStaticItem1
    '
    resources.ApplyResources(Me.BarStaticItem1, "BarStaticItem1")
    Me.BarStaticItem1.Id = 16
    Me.BarStaticItem1.Name = "BarStaticItem1"
    '
    'BarButtonItem5
    '
    resources.ApplyResources(Me.BarButtonItem5, "BarButtonItem5")
    Me.BarButtonItem5.Id = 17
    Me.BarButtonItem5.Name = "BarButtonItem5"
    '
    'BarButtonItem12
    '
    resources.ApplyResources(Me.BarButtonItem12, "BarButtonItem12")
    Me.BarButtonItem12.Id = 25
    Me.BarButtonItem12.ImageOptions.Image = My.Resources.Resources.style
    Me.BarButtonItem12.Name = "BarButtonItem12"
    Me.BarButtonItem12.Tag = "3"
    '
    'ImageList1
    '
    Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
    resources.ApplyResources(Me.ImageList1, "ImageList1")
    Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
    '
    'BarButtonItem22
    '
    resources.ApplyResources(Me.BarButtonItem22, "BarButtonItem22")
    Me.BarButtonItem22.Id = 34
    Me.BarButtonItem22.Name = "BarButtonItem22"
    '
    'BarSubItem2
    '
    resources.ApplyResources(Me.BarSubItem2, "BarSubItem2")
    Me.BarSubItem2.Id = 35
    Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem23)})
    Me.BarSubItem2.Name = "BarSubItem2"
    '
    'BarButtonItem23
    '
    resources.ApplyResources(Me.BarButtonItem23, "BarButtonItem23")
    Me.BarButtonItem23.Id = 36
    Me.BarButtonItem23.Name = "BarButtonItem23"
    '
    'BarButtonItemSave
    '
    resources.ApplyResources(Me.BarButtonItemSave, "BarButtonItemSave")
    Me.BarButtonItemSave.Id = 42
    Me.BarButtonItemSave.ImageOptions.Image = My.Resources.Resources.Action_Save
    Me.BarButtonItemSave.Name = "BarButtonItemSave"
    '
    'BarButtonItemGenDatum
    '
    resources.ApplyResources(Me.BarButtonItemGenDatum, "BarButtonItemGenDatum")
    Me.BarButtonItemGenDatum.Id = 43
    Me.BarButtonItemGenDatum.ImageOptions.Image = My.Resources.Resources.calendar_selection_month
    Me.BarButtonItemGenDatum.Name = "BarButtonItemGenDatum"
    '
    'BarCheckItemKategorizacia
    '
    resources.ApplyResources(Me.BarCheckItemKategorizacia, "BarCheckItemKategorizacia")
    Me.BarCheckItemKategorizacia.Id = 45
    Me.BarCheckItemKategorizacia.ImageOptions.Image = CType(resources.GetObject("BarCheckItemKategorizacia.ImageOptions.Image"), System.Drawing.Image)
    Me.BarCheckItemKategorizacia.ImageOptions.LargeImage = CType(resources.GetObject("BarCheckItemKategorizacia.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarCheckItemKategorizacia.Name = "BarCheckItemKategorizacia"
    '
    'BarButtonItemSdfNaSQLite
    '
    resources.ApplyResources(Me.BarButtonItemSdfNaSQLite, "BarButtonItemSdfNaSQLite")
    Me.BarButtonItemSdfNaSQLite.Id = 46
    Me.BarButtonItemSdfNaSQLite.Name = "BarButtonItemSdfNaSQLite"
    '
    'uPanelTreeStlpce
    '
    resources.ApplyResources(Me, "$this")
    Me.Name = "uPanelTreeStlpce"
    CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTreeList1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SplitContainerControl1.ResumeLayout(False)
    CType(Me.PropertyGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  ''' <summary>Barové tlačidlo na uloženie dát.</summary>
  Friend WithEvents BarButtonItemUloz As DevExpress.XtraBars.BarButtonItem

  ''' <summary>Barové tlačidlo na načítanie dát.</summary>
  Friend WithEvents BarButtonItemNacitaj As DevExpress.XtraBars.BarButtonItem


End Class
