Option Compare Text

Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraTreeList.Menu
Imports System.IO
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Class uPanelStromKarty
    Inherits ObneDor.Fw.Win.uPanelFreeTree

    ''' <summary>
    ''' Mode chosen in InitPanel. It decides whether checkboxes show (Zaznam), whether the tree can
    ''' be changed from the toolbar and popup menu (not in Filter), and what UlozZavri does.
    ''' </summary>
    Dim Rezim As eRezimPaneluStromKat
    ''' <summary>
    ''' Record of the last focused node, updated by AfterFocusNode and returned by SetGetFocusedNode
    ''' when asked to give.
    ''' </summary>
    Private AktualnyStromPolozka As tKategorieStrom
    Dim AkyTypDat As Type
    Dim colOid As TreeListColumn

    Dim EditMod As Boolean

    ''' <summary>
    ''' Bound data source of the tree; new categories are added here so the tree shows them before
    ''' any commit.
    ''' </summary>
    Dim HlavnaKolekcia As XPCollectionSun

    ''' <summary>
    ''' Group whose Nazov equals AkyTypDat.FullName; every category loaded or created by this panel
    ''' is tied to it.
    ''' </summary>
    Dim SkupinaStromu As tKategorieStromSkupina

    Dim uzNacitane As Boolean = False
    ''' <summary>
    ''' Session for all reads and writes of the panel. When a record is passed to InitPanel it is
    ''' that record's own Uow, so category changes and the record's CheckedOid go out in the same
    ''' CommitChanges.
    ''' </summary>
    Dim Uow As UnitOfWorkSun

    Dim Filtruj As Boolean = True

    ''' <summary>
    ''' Record whose ticked categories are loaded and saved; BarButtonItemSaveSelected reassigns it
    ''' in a loop, so afterwards it holds the last processed catalog.
    ''' </summary>
    Dim Zaznam As IStromKategorii
    Dim Panel As uPanelGrid
    ''' <summary>
    ''' Used in two phases: after InitPanel parses CheckedOid, NastavChecked removes each Guid it
    ''' finds in the tree, leaving only unmatched ones; UlozZavri later rebuilds it from the ticked
    ''' nodes.
    ''' </summary>
    Dim ZoznamChecked As List(Of Guid)
    ''' <summary>
    ''' Item Guid that ticking and unticking links to categories through tKategorieStromPolozky.ID.
    ''' </summary>
    Dim lGuid As Guid
    ''' <summary>
    ''' Set at the end of InicializujZoznam; NodeChanged does nothing until then, so no links are
    ''' written while the tree is first bound.
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Grid field name holding the semicolon-joined category Guids; taken from the record in
    ''' InitPanel and used in the like-criteria built in Filter mode.
    ''' </summary>
    Public PolePreFiltraciu As String

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The five toolbar items below are hidden here, and nothing in this panel shows them
        ' again.
        HlavnyTreeList = TreeList1

        BarSubItemDalsie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemKoniec.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarCheckItemFlter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemFind.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarEditItemPohlad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub


    ''' <summary>
    ''' The order inside matters: InicializujZoznam needs Uow and AkyTypDat, Naloaduj needs the
    ''' bound tree, and restoring ticks needs the loaded nodes. lOid becomes lGuid, the item linked
    ''' by ticking, and lpanelOdkaz is the grid that Filter mode filters and that SaveSelected asks
    ''' for records.
    ''' </summary>
    Public Sub InitPanel(lAplikaciawin As ObneDor.Fw.Win.Aplikaciawin, lAkyTypDat As Type, ByVal lZaznam As IStromKategorii,
                         ByVal lRezim As eRezimPaneluStromKat, lpanelOdkaz As Fw.Win.uPanelGrid, ByVal lOid As Guid)

        oAplikaciaWin = lAplikaciawin
        oAplikaciaData = lAplikaciawin.AplikaciaData
        NieParentForm = False
        Zaznam = lZaznam

        Panel = lpanelOdkaz
        lGuid = lOid
        ' Without a record a fresh UnitOfWorkEcoSun is used; with one, ParentForm must already
        ' exist because its title is set from the record's LogString.
        If Zaznam Is Nothing Then
            Uow = New UnitOfWorkEcoSun(oAplikaciaData)
        Else
            ParentForm.Text = DirectCast(Zaznam, XPObjectObneDor).LogString & " - multikategórie"
            Uow = DirectCast(Zaznam, XPObjectObneDor).Uow
        End If

        AkyTypDat = lAkyTypDat
        HlavnyTreeList = TreeList1
        Rezim = lRezim
        InicializujZoznam()
        Naloaduj()

        If Zaznam IsNot Nothing Then
            If Zaznam.CheckedOid.isEmpty Then
                ZoznamChecked = New List(Of Guid)
            Else
                ' A value like two Guids joined by one ';' gives two entries; any piece that is
                ' not a Guid, such as the empty piece after a trailing ';', makes Guid.Parse
                ' throw.
                ZoznamChecked = Zaznam.CheckedOid.Split(";").Select(Function(x) Guid.Parse(x)).ToList
            End If
            PolePreFiltraciu = Zaznam.PoleCheckedOid
            ' Ticks go back on first, then their ancestors are expanded and the first ticked node
            ' in PrehladavajNodes order receives focus.
            NastavChecked(DirectCast(TreeList1, DevExpress.XtraTreeList.TreeList).Nodes)
            OtvorStromPoZaskrtnuneNode(TreeList1)
            HoverniPrvuZaskrtnutuNode(TreeList1)
        End If

        ' Check states were set above in any mode, but the boxes are only visible in Zaznam mode.
        HlavnyTreeList.OptionsView.ShowCheckBoxes = False
        If Rezim = eRezimPaneluStromKat.Zaznam Then
            HlavnyTreeList.OptionsView.ShowCheckBoxes = True
        End If

        ' Filter mode turns Save into a filter action and disables every toolbar way of changing
        ' the tree; ZobrazPopupMenu blocks the context menu separately.
        If Rezim = eRezimPaneluStromKat.Filter Then
            BarButtonItemSave.Caption = "Filtrovať"
            BarButtonItemNovaKategoria.Enabled = False
            BarButtonItemNovaPodkategoria.Enabled = False
            BarButtonItemDelete.Enabled = False
            BarCheckItemEdit.Enabled = False
            BarButtonItemSaveSelected.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarCheckItemIbaVybrateVetvy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If


    End Sub

    Private Sub OtvorStromPoZaskrtnuneNode(treeList As TreeList)

        For Each node As TreeListNode In treeList.Nodes
            ExpandCheckedNodeParents(node)
        Next

    End Sub

    ''' <summary>
    ''' Assigns Nothing as the focused node when nothing is ticked.
    ''' </summary>
    Private Sub HoverniPrvuZaskrtnutuNode(treeList As TreeList)
        Dim node As TreeListNode = NajdiCheknutuNode(treeList)

        treeList.FocusedNode = node
    End Sub
    ''' <summary>
    ''' Visits every node depth-first and expands all ancestors of each ticked node up to the root.
    ''' The ticked node's own expanded state is left alone, so it becomes visible without its
    ''' children being opened.
    ''' </summary>
    Private Sub ExpandCheckedNodeParents(node As TreeListNode)
        If node Is Nothing Then
            Return
        End If


        If node.CheckState = CheckState.Checked Then


            Dim parentNode As TreeListNode = node.ParentNode
            While parentNode IsNot Nothing

                parentNode.Expanded = True
                parentNode = parentNode.ParentNode

            End While

        End If

        For Each childNode As TreeListNode In node.Nodes
            ExpandCheckedNodeParents(childNode)
        Next


    End Sub
    ''' <summary>
    ''' Returns the first ticked node found in PrehladavajNodes order across the root nodes, or
    ''' Nothing.
    ''' </summary>
    Private Function NajdiCheknutuNode(treeList As TreeList) As TreeListNode
        For Each node As TreeListNode In treeList.Nodes

            Dim checkedNode As TreeListNode = PrehladavajNodes(node)
            If checkedNode IsNot Nothing Then
                Return checkedNode
            End If
        Next

        Return Nothing
    End Function
    ''' <summary>
    ''' Searches children before the node itself, so the deepest ticked descendant wins: with root R
    ''' and its child C both ticked, C is returned. Nothing means no node in the subtree is ticked.
    ''' </summary>
    Private Function PrehladavajNodes(node As TreeListNode) As TreeListNode
        For Each childNode As TreeListNode In node.Nodes
            Dim checkedNode As TreeListNode = PrehladavajNodes(childNode)
            If checkedNode IsNot Nothing Then
                Return checkedNode
            End If
        Next

        If node.CheckState = CheckState.Checked Then
            Return node
        End If

        Return Nothing
    End Function



    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNovaKategoria.ItemClick
        NovaKategoria(TreeList1.FocusedNode)
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDelete.ItemClick
        VymazNodes()


    End Sub
    ''' <summary>
    ''' Filtruj is cleared only when NieParentForm is set, and InitPanel sets it to False.
    ''' UlozZavri, the cancel button and Escape all finish with PerformClick on this button.
    ''' </summary>
    Private Sub BarButtonItemKoniec_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKoniec.ItemClick
        If NieParentForm Then
            Filtruj = False
        End If
    End Sub

    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemEdit.CheckedChanged

        ZapniEditmod(BarCheckItemEdit.Checked)


    End Sub

    ''' <summary>
    ''' The constructor hides this item. Checking it shows column headers and an auto-filter row
    ''' with Smart filter mode; unchecking restores the defaults.
    ''' </summary>
    Private Sub BarCheckItemFlter_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemFlter.CheckedChanged
        If BarCheckItemFlter.Checked Then

            TreeList1.OptionsBehavior.EnableFiltering = True

            TreeList1.OptionsView.ShowColumns = True
            TreeList1.OptionsView.ShowAutoFilterRow = True
            TreeList1.OptionsFilter.FilterMode = DevExpress.XtraTreeList.FilterMode.Smart
            TreeList1.OptionsFilter.AllowMRUFilterList = True
        Else

            TreeList1.OptionsView.ShowColumns = False
            TreeList1.OptionsBehavior.EnableFiltering = False
            TreeList1.OptionsView.ShowAutoFilterRow = False
            TreeList1.OptionsFilter.FilterMode = DevExpress.XtraTreeList.FilterMode.Default
            TreeList1.OptionsFilter.AllowMRUFilterList = False

        End If

    End Sub
    Private Sub BTreeList1_PopupMenuShowing(sender As Object, e As DevExpress.XtraTreeList.PopupMenuShowingEventArgs) Handles TreeList1.PopupMenuShowing
        ZobrazPopupMenu(sender, e)
    End Sub
    ''' <summary>
    ''' GetDataRecordByNode returns the bound tKategorieStrom, which is kept for SetGetFocusedNode.
    ''' </summary>
    Private Sub TreeList1_AfterFocusNode(sender As Object, e As NodeEventArgs) Handles TreeList1.AfterFocusNode

        If TreeList1.FocusedNode IsNot Nothing Then

            AktualnyStromPolozka = TreeList1.GetDataRecordByNode(TreeList1.FocusedNode)
            If AktualnyStromPolozka IsNot Nothing Then

            End If

        End If


    End Sub

    ''' <summary>
    ''' Deletes the focused category and its whole subtree after confirmation, then commits at once
    ''' instead of waiting for Save.
    ''' </summary>
    Private Sub VymazNodes()

        If TreeList1.FocusedNode IsNot Nothing Then

            Dim kategoria As tKategorieStrom = TreeList1.GetDataRecordByNode(TreeList1.FocusedNode)
            If Info.Yn($"Naozaj odstrániť {TreeList1.FocusedNode.GetDisplayText(0)} a jej podkategórie?") Then
                VymazKategoriuStromu(kategoria)
                Uow.CommitChanges()
            End If

        End If

    End Sub

    ''' <summary>
    ''' VymazDeti already deletes kategoria itself, so the IsDeleted check keeps it from being
    ''' deleted a second time.
    ''' </summary>
    Private Sub VymazKategoriuStromu(kategoria As tKategorieStrom)

        If kategoria Is Nothing Then Exit Sub
        VymazDeti(kategoria)

        If Not kategoria.IsDeleted Then
            DirectCast(kategoria, XPObjectObneDor).Delete()
        End If

    End Sub

    ''' <summary>
    ''' Deletes bottom-up, each child subtree first and then rodic. The child count is read before
    ''' the loop and the first remaining child is taken on each pass, so the loop runs once per
    ''' child rodic had at the start.
    ''' </summary>
    Private Sub VymazDeti(rodic As tKategorieStrom)

        If rodic.Deti.Count = 0 Then
            DirectCast(rodic, XPObjectObneDor).Delete()

        Else

            Dim Maxobjects = rodic.Deti.Count
            For i = 1 To Maxobjects
                VymazDeti(rodic.Deti.Object(0))
            Next
            DirectCast(rodic, XPObjectObneDor).Delete()
        End If

    End Sub

    ''' <summary>
    ''' Off is the browsing state that Naloaduj sets: read-only cells, incremental search, and
    ''' Delete bound to the delete button. On makes cells editable, unbinds Delete and stops
    ''' incremental search so keystrokes reach the cell editor, and enables the details dialog.
    ''' </summary>
    Private Sub ZapniEditmod(ByVal zapnut As Boolean)

        EditMod = zapnut

        If Not zapnut Then
            TreeList1.OptionsBehavior.Editable = False
            TreeList1.OptionsView.ShowIndicator = False
            TreeList1.OptionsFind.AllowIncrementalSearch = True
            BarButtonItemDetailyPreWeb.Enabled = False
            BarButtonItemDelete.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.Delete)

        Else
            TreeList1.OptionsView.ShowIndicator = True
            TreeList1.OptionsBehavior.Editable = True
            TreeList1.OptionsFind.AllowIncrementalSearch = False
            BarButtonItemDetailyPreWeb.Enabled = True
            BarButtonItemDelete.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)
        End If

    End Sub
    ''' <summary>
    ''' Adds the Nazov column, and Kod when the Wood flag is set, only if they are missing, so
    ''' repeated calls do not duplicate them. It then finds or creates the group and binds the tree.
    ''' </summary>
    Public Sub InicializujZoznam()
        Dim wood As Boolean = oAplikaciaData.SpolocneAppData.Wood

        If Not TreeList1.Columns.Any(Function(x) x.FieldName = "Nazov") Then
            Dim Col = New TreeListColumn
            TreeList1.Columns.AddRange(New TreeListColumn() {Col})
            Col.Caption = "Názov"
            Col.FieldName = "Nazov"
            Col.Name = "colFullName"
            Col.Visible = True
            Col.VisibleIndex = 0
        End If
        If wood Then
            If Not TreeList1.Columns.Any(Function(x) x.FieldName = "Kod") Then
                Dim Col = New TreeListColumn
                TreeList1.Columns.AddRange(New TreeListColumn() {Col})
                Col.Caption = "Kód"
                Col.FieldName = "Kod"
                Col.Name = "colFullName"

                Col.Visible = True
                Col.VisibleIndex = 1
                Col.Width = 50
            End If
        End If

        colOid = New TreeListColumn
        colOid.Caption = "Oid"
        colOid.FieldName = "Oid"
        colOid.Name = "colOid"
        colOid.Visible = False
        colOid.VisibleIndex = -1
        colOid.Width = 350

        ' The lookup is by the data type's full name, so each data type gets its own tree; a
        ' missing group is created and committed at once.
        SkupinaStromu = Uow.FindObject(Of tKategorieStromSkupina)(CriteriaOperator.Parse("Nazov = ? ", AkyTypDat.FullName))

        If SkupinaStromu Is Nothing Then
            SkupinaStromu = New tKategorieStromSkupina(Uow)
            SkupinaStromu.Nazov = AkyTypDat.FullName
            Uow.CommitChanges()
        End If
        ' An empty group is seeded with one root category, so a new group opens with one node.
        If SkupinaStromu?.Strom.Count = 0 Then

            Dim kategoria As New tKategorieStrom(Uow)
            kategoria.Nazov = "Prvá kategória"
            kategoria.Oid = Guid.NewGuid
            kategoria.Hlavny = True
            SkupinaStromu.Strom.Add(kategoria)

            Uow.CommitChanges()

        End If

        HlavnaKolekcia = New XPCollectionSun(Uow, GetType(tKategorieStrom))
        ' Rows are limited to this group and exclude the category named ' Všetky položky',
        ' including its leading space.
        HlavnaKolekcia.Criteria = CriteriaOperator.And(CriteriaOperator.Parse("Skupina.Oid = ?", SkupinaStromu.Oid), CriteriaOperator.Parse("Nazov <> ?", " Všetky položky"))
        If wood Then
            ' This is the object itself and Rodic! is the parent reference as an object, which
            ' lets the tree link rows by object identity below.
            HlavnaKolekcia.DisplayableProperties = "Nazov;Kod;Popis;Rodic!;Polozky;This"
        Else
            HlavnaKolekcia.DisplayableProperties = "Nazov;Popis;Rodic!;Polozky;This"
        End If

        ' A node's parent is the row whose object equals its Rodic; categories with no Rodic match
        ' RootValue Nothing and become roots.
        HlavnyTreeList.KeyFieldName = "This"
        HlavnyTreeList.ParentFieldName = "Rodic!"
        HlavnyTreeList.RootValue = Nothing
        HlavnyTreeList.DataSource = HlavnaKolekcia
        ' The setting decides whether ticking a node also ticks or unticks its children through
        ' the TreeList's recursive checking.
        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.OznacovatUzlyVMultikategoriach Then
            HlavnyTreeList.OptionsBehavior.AllowRecursiveNodeChecking = True
        Else
            HlavnyTreeList.OptionsBehavior.AllowRecursiveNodeChecking = False
        End If

        HlavnyTreeList.OptionsView.ShowCaption = False
        ' Without the Wood flag the first column is sorted ascending by display text; with it,
        ' column headers are shown instead.
        If Not oAplikaciaData.SpolocneAppData.Wood Then
            HlavnyTreeList.Columns(0).SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
            HlavnyTreeList.Columns(0).SortOrder = SortOrder.Ascending
        Else

            HlavnyTreeList.OptionsView.ShowColumns = True

        End If
        Loaded = True
    End Sub


    ''' <summary>
    ''' Skipped in the designer. Starts in browsing mode, focuses the first root node and collapses
    ''' deeper levels; uzNacitane only records that this ran.
    ''' </summary>
    Public Sub Naloaduj()

        If Systemove.IsDesignMode Then Exit Sub

        ZapniEditmod(False)


        If HlavnyTreeList.Nodes.Count > 0 Then
            HlavnyTreeList.FocusedNode = HlavnyTreeList.Nodes(0)
            TreeList1.CollapseToLevel(1)
        End If

        uzNacitane = True

    End Sub


    Public Overrides Sub SaveControls(ByVal AkySubor As String)

    End Sub

    ''' <summary>
    ''' With daj True it returns the last focused record and changes nothing. Otherwise it focuses
    ''' the node whose Oid equals oidecko, falling back to the first root node for an empty or
    ''' unknown Guid, and returns lpolozkastromu unchanged. That branch expects at least one root
    ''' node.
    ''' </summary>
    Public Function SetGetFocusedNode(ByVal daj As Boolean, lpolozkastromu As tKategorieStrom, oidecko As Guid) As tKategorieStrom

        If daj Then

            lpolozkastromu = AktualnyStromPolozka

        Else

            If Not oidecko.Equals(Guid.Empty) Then

                Dim focN As TreeListNode = TreeList1.FindNodeByFieldValue("Oid", oidecko)

                If focN IsNot Nothing Then
                    TreeList1.SetFocusedNode(focN)
                Else
                    TreeList1.SetFocusedNode(TreeList1.Nodes(0))
                End If
            Else

                TreeList1.SetFocusedNode(TreeList1.Nodes(0))
            End If
        End If

        Return lpolozkastromu

    End Function

    ''' <summary>
    ''' Dispatches popup items by the Tag set in ZobrazPopupMenu: 5 sibling category, 6 subcategory,
    ''' 7 delete, 8 toggle edit mode. akutalnyNodes is the node right-clicked when the menu opened.
    ''' </summary>
    Public Overrides Sub ZbalTree(ByVal sender As Object, ByVal e As EventArgs)
        Dim Item As DXMenuItem = CType(sender, DXMenuItem)

        If Item.Tag Is Nothing Then Exit Sub

        Select Case CType(Item.Tag, Integer)
            Case 5 : NovaKategoria(akutalnyNodes)

            Case 6 : NovaPodkategoria(akutalnyNodes)

            Case 7 : VymazNodes()


            Case 8 : BarCheckItemEdit.Checked = Not BarCheckItemEdit.Checked : ZapniEditmod(BarCheckItemEdit.Checked)

        End Select

    End Sub

    ''' <summary>
    ''' Creates a sibling of node by copying node's Rodic; a node without Rodic yields a new root
    ''' marked Hlavny. The category is only added to the collection and stays uncommitted in Uow
    ''' until a later CommitChanges, and finding it by Oid moves focus to it.
    ''' </summary>
    Private Sub NovaKategoria(node As TreeListNode)
        If node IsNot Nothing Then

            Dim kategoria As New tKategorieStrom(Uow)
            kategoria.Nazov = "Nová kategória"
            kategoria.Oid = Guid.NewGuid
            kategoria.Skupina = SkupinaStromu
            Dim pomNodes As tKategorieStrom = TreeList1.GetDataRecordByNode(node)
            If pomNodes.Rodic Is Nothing Then
                kategoria.Hlavny = True
                kategoria.Rodic = Nothing
            Else
                kategoria.Rodic = pomNodes.Rodic
                kategoria.Hlavny = False
            End If
            HlavnaKolekcia.Add(kategoria)

            Dim newNode = TreeList1.FindNodeByFieldValue("Oid", kategoria.Oid)
            If newNode IsNot Nothing Then TreeList1.FocusedNode = newNode
        End If

    End Sub
    ''' <summary>
    ''' Creates a child of node, never a root, and expands node so the new row is visible before it
    ''' receives focus.
    ''' </summary>
    Private Sub NovaPodkategoria(node As TreeListNode)

        If node IsNot Nothing Then

            Dim kategoria As New tKategorieStrom(Uow)
            kategoria.Nazov = "Nová podkategória"
            kategoria.Oid = Guid.NewGuid
            kategoria.Skupina = SkupinaStromu
            kategoria.Hlavny = False

            Dim pomNodes As tKategorieStrom = TreeList1.GetDataRecordByNode(node)

            kategoria.Rodic = pomNodes

            HlavnaKolekcia.Add(kategoria)

            node.Expanded = True
            Dim Novy As TreeListNode = TreeList1.FindNodeByFieldValue("Oid", kategoria.Oid)
            If Novy IsNot Nothing Then TreeList1.FocusedNode = Novy

        End If


    End Sub

    ''' <summary>
    ''' Builds the menu only outside Filter mode and only when the click hits a node; that node is
    ''' focused and kept in akutalnyNodes for ZbalTree.
    ''' </summary>
    Public Sub ZobrazPopupMenu(sender As Object, e As DevExpress.XtraTreeList.PopupMenuShowingEventArgs)
        If Rezim = eRezimPaneluStromKat.Filter Then Exit Sub


        Dim treeList = DirectCast(sender, TreeList)
        odkazTreeList1 = TreeList1
        HitInfol = treeList.CalcHitInfo(e.Point)


        If HitInfol.Node Is Nothing Then Exit Sub
        akutalnyNodes = HitInfol.Node
        treeList.SetFocusedNode(akutalnyNodes)
        Dim Item As DXMenuItem = Nothing

        Item = New DXMenuItem("Nová hlavná kategória", AddressOf ZbalTree)
        Item.Tag = 5
        Item.Image = My.Resources.MenuBar_New
        e.Menu.Items.Add(Item)

        akutalnyNodes = HitInfol.Node

        treeList.SetFocusedNode(akutalnyNodes)
        Item = New DXMenuItem("Nová podkategória", AddressOf ZbalTree)
        Item.Tag = 6
        Item.Image = My.Resources.add
        e.Menu.Items.Add(Item)


        Item = New DXMenuItem("Vymazať", AddressOf ZbalTree)
        Item.Image = My.Resources.MenuBar_Delete
        Item.Tag = 7
        e.Menu.Items.Add(Item)

        Item = New DXMenuItem("EditMod", AddressOf ZbalTree)
        Item.Image = My.Resources.edit_16x16
        Item.Tag = 8
        Item.BeginGroup = True
        e.Menu.Items.Add(Item)

    End Sub

    Private Sub BarButtonItemNovaPodkategoria_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNovaPodkategoria.ItemClick
        NovaPodkategoria(TreeList1.FocusedNode)
    End Sub

    ''' <summary>
    ''' Collects the Oid of every ticked node, parents before children, into ZoznamChecked;
    ''' UlozZavri resets the list before calling.
    ''' </summary>
    Private Sub NastavNode(nodes As TreeListNodes)

        For Each node As TreeListNode In nodes
            If node.CheckState = CheckState.Checked Then

                Dim kategoria As tKategorieStrom = TreeList1.GetDataRecordByNode(node)
                ZoznamChecked.Add(kategoria.Oid)
            End If

            If node.HasChildren Then
                NastavNode(node.Nodes)
            End If

        Next

    End Sub
    ''' <summary>
    ''' Ticks each node whose Oid is in ZoznamChecked and removes that Oid, so each Guid ticks at
    ''' most one node. Exit For leaves only the current level, but once the list is empty every
    ''' outer level stops at the same check on its next node.
    ''' </summary>
    Private Sub NastavChecked(nodes As TreeListNodes)

        For Each node As TreeListNode In nodes

            If ZoznamChecked.Count = 0 Then Exit For

            Dim kategoria As tKategorieStrom = TreeList1.GetDataRecordByNode(node)
            If ZoznamChecked.Contains(kategoria.Oid) Then
                ZoznamChecked.Remove(kategoria.Oid)
                node.CheckState = CheckState.Checked
            End If

            If node.HasChildren Then
                NastavChecked(node.Nodes)
            End If

        Next

    End Sub
    Private Sub BarButtonItemSave_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSave.ItemClick
        UlozZavri()
    End Sub

    ''' <summary>
    ''' Carries out Save for the current mode and always closes through BarButtonItemKoniec. In
    ''' Zaznam mode two ticked nodes give 'guid1;guid2', and no ticks give an empty string.
    ''' </summary>
    Private Sub UlozZavri()

        Select Case Rezim
            Case eRezimPaneluStromKat.Ciselnik : Uow.CommitChanges()

            Case eRezimPaneluStromKat.Zaznam

                If Zaznam IsNot Nothing Then
                    ZoznamChecked = New List(Of Guid)
                    NastavNode(TreeList1.Nodes)
                    Zaznam.CheckedOid = String.Join(";", ZoznamChecked.ConvertAll(Of String)(Function(x As Guid) x.ToString).ToArray)

                    Uow.CommitChanges()
                End If

            Case eRezimPaneluStromKat.Filter
                ' Without a grid panel or a focused node nothing is filtered, but the panel still
                ' closes.
                If Panel Is Nothing Then Exit Select

                If TreeList1.FocusedNode IsNot Nothing Then
                    Dim polozka As tKategorieStrom = TreeList1.GetDataRecordByNode(TreeList1.FocusedNode)

                    ' The grid's current filter goes through CriteriaPatcherSkipProperties.Patch
                    ' with PolePreFiltraciu, and the result is ANDed with the new branch
                    ' condition.
                    Dim CriteriaPatchSkip = CriteriaPatcherSkipProperties.Patch(Panel.GridView.ActiveFilterCriteria, PolePreFiltraciu)
                    Dim listOid As New List(Of Guid)
                    UrobZoznamOid(TreeList1.FocusedNode, listOid)

                    ' With % on both sides the match succeeds when the Guid text appears anywhere
                    ' in the field, which fits a semicolon-joined list. For a focused node A with
                    ' leaves B and C the condition is A or B or C; a focused leaf gives only its
                    ' own Oid, since UrobZoznamOid then adds nothing.
                    Dim filterCrit As CriteriaOperator = CriteriaOperator.Parse($"{PolePreFiltraciu} like '%{polozka.Oid.ToString}%'")

                    For Each Oid As Guid In listOid
                        filterCrit = CriteriaOperator.Or(filterCrit, CriteriaOperator.Parse($"{PolePreFiltraciu} like '%{Oid}%'"))
                    Next

                    Panel.GridView.ActiveFilterCriteria = CriteriaOperator.And(CriteriaPatchSkip, filterCrit)
                End If
        End Select

        BarButtonItemKoniec.PerformClick()
    End Sub

    ''' <summary>
    ''' Adds the Oids of leaf descendants only: nodes with children are descended into but not
    ''' added, and Contains keeps each Oid once.
    ''' </summary>
    Private Sub UrobZoznamOid(AktualnyNode As TreeListNode, ByRef zoznamOid As List(Of Guid))


        If AktualnyNode.Nodes.Count > 0 Then
            For Each node As TreeListNode In AktualnyNode.Nodes

                Dim OidNode As Guid = TreeList1.GetDataRecordByNode(node).Oid

                If node.Nodes.Count = 0 Then
                    If Not zoznamOid.Contains(OidNode) Then zoznamOid.Add(OidNode)
                Else
                    UrobZoznamOid(node, zoznamOid)

                End If

            Next

        End If

    End Sub
    Private Sub BarButtonItemZrusit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZrusit.ItemClick
        BarButtonItemKoniec.PerformClick()
    End Sub
    ''' <summary>
    ''' Enter saves only in Filter mode, Ctrl+Enter saves in every mode, and Escape closes through
    ''' BarButtonItemKoniec. A handled key's message is cleared before the base call, whose result
    ''' is returned in every case.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        Dim handled = False
        Select Case keyData
            Case Keys.Enter
                If Rezim = eRezimPaneluStromKat.Filter Then
                    handled = True
                    UlozZavri()
                End If
            Case Keys.Control + Keys.Enter
                handled = True
                UlozZavri()
            Case Keys.Escape
                BarButtonItemKoniec.PerformClick()
            Case Else

        End Select
        If handled Then msg = Nothing
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Opens the details dialog only in edit mode and only for a focused node; outside edit mode
    ''' the toolbar button is disabled as well.
    ''' </summary>
    Private Sub BarButtonItemDetaily_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDetailyPreWeb.ItemClick

        If Not EditMod Then Exit Sub
        If TreeList1.FocusedNode Is Nothing Then Exit Sub

        Dim kategoria As tKategorieStrom = TreeList1.GetDataRecordByNode(TreeList1.FocusedNode)
        Dim Foma As New EditStromKarty(oAplikaciaWin, FindForm(), kategoria)
        Foma.ShowDialog()

    End Sub

    Private Sub TreeList1_CellValueChanging(sender As Object, e As DevExpress.XtraTreeList.CellValueChangedEventArgs) Handles TreeList1.CellValueChanging

    End Sub
    Private Sub FocusCol()
        TreeList1.FocusedColumn = TreeList1.Columns(0)

    End Sub
    ''' <summary>
    ''' Caps a category name at 100 characters: a 130-character entry is cut to its first 100, which
    ''' are written both to the event value and to the focused cell. Names of 100 characters or
    ''' fewer pass unchanged.
    ''' </summary>
    Private Sub TreeList1_CellValueChanged(sender As Object, e As DevExpress.XtraTreeList.CellValueChangedEventArgs) Handles TreeList1.CellValueChanged


        If e.Column Is Nothing Then Exit Sub
        If e.Column.FieldName <> "Nazov" Then Exit Sub

        Dim Hodnota As String = e.Value.ToString()
        Dim delka As Integer = Hodnota.Length
        Dim napovolenu As Integer = 100
        If delka > napovolenu Then

            Dim s As String = Hodnota.Substring(0, napovolenu)
            e.Value = s
            TreeList1.SetFocusedValue(s)


            Exit Sub


        End If


    End Sub


    ''' <summary>
    ''' Applies the current tick set to each record picked from the grid panel, calling UlozZavri
    ''' once per record with Zaznam set to it; for card rows the card's Katalog is the target, so
    ''' cards of one catalog write the same record again. The button is hidden in Filter mode.
    ''' </summary>
    Private Sub BarButtonItemSaveSelected_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSaveSelected.ItemClick
        If Panel IsNot Nothing Then

            Dim Karty = Panel.DajOznacene("Výber kariet na uloženie multigategórií", "OK", Nothing, False, False, False, False, eTypVyberu.Standard)
            If Karty Is Nothing Then Exit Sub

            If Panel.objectType Is GetType(ObneDor.EcoSun.Data.tKatalog) Then

                For Each Katalog As ObneDor.EcoSun.Data.tKatalog In Karty
                    Zaznam = Katalog
                    UlozZavri()


                Next
            Else
                For Each karta As ObneDor.EcoSun.Data.tKarta In Karty

                    Zaznam = karta.Katalog

                    UlozZavri()
                Next
            End If

        End If
    End Sub

    ''' <summary>
    ''' Collects the records of all leaf nodes in node order into zoznamPoloziek; inner nodes are
    ''' only descended into.
    ''' </summary>
    Private Sub DajKoncovePolozky(ByVal nodes As TreeListNodes, ByRef zoznamPoloziek As List(Of tKategorieStrom))


        If nodes.Count > 0 Then
            For Each node As TreeListNode In nodes
                If node.Nodes.Count = 0 Then

                    Dim kategoria = DirectCast(TreeList1.GetDataRecordByNode(node), tKategorieStrom)

                    zoznamPoloziek.Add(kategoria)

                Else
                    DajKoncovePolozky(node.Nodes, zoznamPoloziek)

                End If

            Next

        End If


    End Sub

    Private Function DajDataMultiKategorie() As DataMultiKategorie
        Dim zoznamTemp As New List(Of tKategorieStrom)
        DajKoncovePolozky(TreeList1.Nodes, zoznamTemp)
        Return New DataMultiKategorie(zoznamTemp)
    End Function

    ''' <summary>
    ''' Writes a semicolon CSV built from the tree's leaves, overwriting csvSubor. With assignments,
    ''' each tKatalog with a non-empty CheckedOid gives one row per Guid, and Guids not found in the
    ''' tree are gathered into a block written last. Any exception goes to the debug output and is
    ''' reported as False.
    ''' </summary>
    Private Function ExportDoExcelu(ByVal csvSubor As String, exportovatPriradeniaKariet As Boolean) As Boolean
        Try


            Using writer As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(csvSubor, False)
                Dim dataMultiKategorie As DataMultiKategorie = DajDataMultiKategorie()
                Dim hlavickaCsv = dataMultiKategorie.DajCsvHlavicku(exportovatPriradeniaKariet)
                writer.WriteLine(hlavickaCsv)
                If exportovatPriradeniaKariet Then

                    Dim katalogy = (
                        From k In New XPQuery(Of tKatalog)(Uow)
                        Where Not String.IsNullOrEmpty(k.CheckedOid)
                        Select New DataKatalog With {
                            .StromKategoriiOid = k.CheckedOid,
                            .Cislo = k.Cislo,
                            .Nazov = k.Nazov
                        }
                    ).ToList

                    For Each dataKatalog As DataKatalog In katalogy
                        dataMultiKategorie.ZapisDoCsv(dataKatalog, writer)
                    Next

                    dataMultiKategorie.ZapisChybneDataCsv(writer)
                Else
                    dataMultiKategorie.ZapisDoCsv(writer)
                End If


                Return True
            End Using
        Catch ex As Exception
            Debug.WriteLine(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Asks for a file and options, exports under a wait cursor, and opens the file with its
    ''' associated program only when the export succeeded and the option is set.
    ''' </summary>
    Private Sub OnExportDoExceluClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExport.ItemClick
        Dim myform As New FormExportMultikategorie(oAplikaciaWin)

        If myform.ShowDialog() = DialogResult.OK Then
            Cursor = Cursors.WaitCursor

            Dim csvSubor = myform.CsvSubor
            Dim Vysledok = ExportDoExcelu(csvSubor, myform.ExportovatPriradeniaKariet)

            If Vysledok And myform.OtvorCsvSubor Then Process.Start(csvSubor)

            Cursor = Cursors.Default

        End If
    End Sub
    ''' <summary>
    ''' Keeps tKategorieStromPolozky links in step with ticks: a ticked node gets one link with ID
    ''' lGuid if it has none, and an unticked node loses its link plus matching links below it
    ''' through VymazPolozkuRekurzia. This branch uses the node's current Checked for any change
    ''' type; only the parent ticking below looks at ChangeType. Each call after loading ends in
    ''' CommitChanges.
    ''' </summary>
    Private Sub TreeList1_NodeChanged(sender As Object, e As DevExpress.XtraTreeList.NodeChangedEventArgs) Handles TreeList1.NodeChanged
        If Not Loaded Then Exit Sub
        Dim kategoria As tKategorieStrom = TreeList1.GetDataRecordByNode(e.Node)
        Dim najdene As Boolean = False
        If e.Node.Checked Then

            For Each polozka In kategoria.Polozky

                If TryCast(polozka, tKategorieStromPolozky).ID = lGuid Then
                    najdene = True
                    Exit For
                End If

            Next
            If Not najdene Then

                Dim item As New tKategorieStromPolozky(Uow)
                item.SetMemberValue("ID", lGuid)
                kategoria.Polozky.Add(item)
            End If

        Else
            Dim Criteri As CriteriaOperator = Nothing
            Dim Polozka As tKategorieStromPolozky = Nothing
            If kategoria IsNot Nothing Then
                Criteri = CriteriaOperator.Parse("Strom =? and ID = ? ", kategoria.Oid, lGuid)
                Polozka = Uow.FindObject(GetType(tKategorieStromPolozky), Criteri)
            End If
            If Polozka IsNot Nothing Then

                Polozka.ID = Guid.Empty
                Polozka.Strom = Nothing
                Polozka.Save()
                Polozka.Delete()
                VymazPolozkuRekurzia(kategoria, lGuid)

            End If
        End If
        Uow.CommitChanges()
        ' With this setting, ticking a node also ticks all its ancestors through
        ' UpdateParentNodes.
        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.OznacovatVyssieUzlyVMultikategoriach Then
            If e.ChangeType = DevExpress.XtraTreeList.NodeChangeTypeEnum.CheckedChanged Then
                If e.Node.Checked Then
                    UpdateParentNodes(e.Node)
                End If
            End If
        End If


    End Sub
    ''' <summary>
    ''' Ticks each ancestor up to the root, nearest first.
    ''' </summary>
    Private Sub UpdateParentNodes(node As TreeListNode)
        Dim parent As TreeListNode = node.ParentNode
        If parent IsNot Nothing Then
            parent.Checked = True
            UpdateParentNodes(parent)
        End If
    End Sub
    ''' <summary>
    ''' Deletes the links with ID lGuid from the child categories and, depth-first, from their
    ''' descendants. The descent happens only when some direct child's own Oid equals lGuid, and the
    ''' Return at the end of the While body means it runs at most once.
    ''' </summary>
    Private Sub VymazPolozkuRekurzia(lQualityTree As tKategorieStrom, lGuid As Guid)
        While lQualityTree.Deti.Count > 0
            If lQualityTree.Deti.Any(Function(item) item.Oid = lGuid) Then

                For Each subTree As tKategorieStrom In lQualityTree.Deti
                    VymazPolozkuRekurzia(subTree, lGuid)
                    Dim Criteri = CriteriaOperator.Parse("Strom =? and ID = ? ", subTree.Oid, lGuid)
                    Dim LangItem = TryCast(Uow.FindObject(GetType(tKategorieStromPolozky), Criteri), tKategorieStromPolozky)
                    If LangItem IsNot Nothing Then
                        LangItem.ID = Guid.Empty
                        LangItem.Strom = Nothing
                        LangItem.Save()
                        LangItem.Delete()
                    End If
                Next
            End If
            Return
        End While
    End Sub
    ''' <summary>
    ''' Holds the leaf categories for one export and computes the deepest path length once, which
    ''' fixes the number of level columns in every row; rows for unknown Guids wait in chybneData
    ''' until the end.
    ''' </summary>
    Private Class DataMultiKategorie
        Private ReadOnly zoznamPoloziek As IReadOnlyList(Of tKategorieStrom)
        Private ReadOnly maxUrovenKategorii As Integer
        Private ReadOnly chybneData As List(Of String)

        Public Sub New(zoznamPoloziek As IReadOnlyList(Of tKategorieStrom))

            chybneData = New List(Of String)()

            Me.zoznamPoloziek = zoznamPoloziek
            Me.maxUrovenKategorii = DajMaxUrovenKategorii(zoznamPoloziek)
        End Sub

        ''' <summary>
        ''' One header column per level, U1 to Un, then the data columns: with 3 levels and
        ''' assignments the header reads 'U1;U2;U3;Cislo;Nazov;Oid'.
        ''' </summary>
        Public Function DajCsvHlavicku(exportovatPriradeniaKariet As Boolean) As String
            Dim maxUrovne = String.Join(";", Enumerable.Range(1, maxUrovenKategorii).Select(Function(u) $"U{u}"))
            If exportovatPriradeniaKariet Then
                Return $"{maxUrovne};Cislo;Nazov;Oid"
            Else
                Return $"{maxUrovne};Oid"
            End If
        End Function

        ''' <summary>
        ''' One row per leaf, its padded path then its Oid: leaf B under A with 3 levels gives
        ''' 'A;B;;' followed by the Oid.
        ''' </summary>
        Public Sub ZapisDoCsv(writer As StreamWriter)
            For Each polozka In zoznamPoloziek
                Dim nazvyKategorii = DajNazvyKategorii(polozka)
                writer.WriteLine($"{nazvyKategorii};{polozka.Oid}")
            Next
        End Sub

        ''' <summary>
        ''' Writes one row per Guid in the catalog's CheckedOid, looking each Guid up among the
        ''' leaves and their ancestors. A Guid not in the tree adds the catalog's number and name to
        ''' chybneData instead, once per missing Guid.
        ''' </summary>
        Public Sub ZapisDoCsv(dataKatalog As DataKatalog, writer As StreamWriter)
            Dim datata = $"{dataKatalog.Cislo};{dataKatalog.Nazov}"
            Dim oidecka = dataKatalog.StromKategoriiOid.Split(";").Select(Function(x) Guid.Parse(x)).ToList
            For Each oid As Guid In oidecka
                Dim pol = DajKategoriu(oid)
                If pol IsNot Nothing Then
                    Dim nazvyKategorii = DajNazvyKategorii(pol)
                    writer.WriteLine($"{nazvyKategorii};{datata};{oid}")
                Else
                    chybneData.Add(datata)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Each unmatched entry gets '?' in the first level column and empty remaining levels: with
        ''' 3 levels the prefix is '?;;', giving '?;;;Cislo;Nazov' with no Oid. With no leaves
        ''' maxUrovenKategorii is 0 and the negative count makes New String throw, which
        ''' ExportDoExcelu turns into False.
        ''' </summary>
        Public Sub ZapisChybneDataCsv(writer As StreamWriter)
            If chybneData.Count > 0 Then
                Dim nastaveniaCsv = $"?{New String(";", maxUrovenKategorii - 1)}"

                For Each polozka In chybneData
                    writer.WriteLine($"{nastaveniaCsv};{polozka}")
                Next
            End If
        End Sub

        ''' <summary>
        ''' A leaf's depth counts the steps to the root including itself, so a root leaf has 1; the
        ''' result is the largest depth, or 0 for an empty list.
        ''' </summary>
        Private Shared Function DajMaxUrovenKategorii(polozky As IReadOnlyList(Of tKategorieStrom)) As Integer
            Dim result As Integer = 0
            For Each polozka In polozky
                Dim uroven As Integer = 0
                While polozka IsNot Nothing
                    uroven += 1
                    polozka = polozka.Rodic
                End While
                If uroven > result Then result = uroven
            Next
            Return result
        End Function

        ''' <summary>
        ''' Walks each leaf up to the root, so any category on a leaf path, inner ones included, can
        ''' be found; the first match wins and Nothing means the Guid is not in this tree.
        ''' </summary>
        Private Function DajKategoriu(oid As Guid) As tKategorieStrom
            For Each polozka In zoznamPoloziek
                While polozka IsNot Nothing
                    If polozka.Oid = oid Then Return polozka
                    polozka = polozka.Rodic
                End While
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Builds the root-to-node path of names and pads it to maxUrovenKategorii columns: for
        ''' path A, B and 3 levels, 'A;B' gets one extra ';' and becomes 'A;B;'.
        ''' </summary>
        Private Function DajNazvyKategorii(kategoria As tKategorieStrom) As String
            Dim list As New List(Of String)()
            While kategoria IsNot Nothing
                list.Add(kategoria.Nazov)
                kategoria = kategoria.Rodic
            End While

            list.Reverse()

            Dim result As String = String.Join(";", list)

            'dopln ostatne urovne o bodkociarky
            Dim pocetUrovni = maxUrovenKategorii - list.Count
            If pocetUrovni > 0 Then
                result = result & New String(";", pocetUrovni)
            End If

            Return result
        End Function
    End Class

    ''' <summary>
    ''' Switches the custom row filter in one update and, when it turns on, expands ancestors of
    ''' ticked nodes so the kept branches are open.
    ''' </summary>
    Private Sub BarCheckItemIbaVybrateVetvy_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemIbaVybrateVetvy.CheckedChanged
        TreeList1.BeginUpdate()
        TreeList1.ActiveFilterEnabled = BarCheckItemIbaVybrateVetvy.Checked
        TreeList1.EndUpdate()

        If BarCheckItemIbaVybrateVetvy.Checked Then
            OtvorStromPoZaskrtnuneNode(TreeList1)
        End If
    End Sub

    ''' <summary>
    ''' While the option is checked, a node stays visible only if it or any descendant is ticked;
    ''' otherwise the TreeList's own filtering decides.
    ''' </summary>
    Private Sub TreeList1_CustomRowFilter(sender As Object, e As DevExpress.XtraTreeList.CustomRowFilterEventArgs) Handles TreeList1.CustomRowFilter
        If BarCheckItemIbaVybrateVetvy.Checked Then
            e.Visible = JeNiecoZaskrtnute(e.Node)
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Function JeNiecoZaskrtnute(node As TreeListNode) As Boolean
        Return PrehladavajNodes(node) IsNot Nothing
    End Function

    ''' <summary>
    ''' Projection of a tKatalog for export: its CheckedOid text, number and name.
    ''' </summary>
    Private Class DataKatalog
        Public Property StromKategoriiOid As String
        Public Property Cislo As String
        Public Property Nazov As String
    End Class
End Class
