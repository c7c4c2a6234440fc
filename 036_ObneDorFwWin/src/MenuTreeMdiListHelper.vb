' Builds and drives a DevExpress TreeList used as the MDI window's side menu. The tree has a
' top-level favourites node, whose children are saved through UlozOblubeneDoXML and read back
' through NacitajOblubeneZXML, followed by one node per form from bMDIMain.Okna with its basic,
' own and shared layout files and its subforms. InicializujTreeMdi creates the tree on first use,
' wires the click, popup-menu and state-image handlers, and rebuilds every node; it is the only
' place that assigns FavoritNode, which the favourites methods rely on. All images go into one
' ImageCollection used as the tree's StateImageList, and each node's TreeStruct Tag holds the
' IconIndex into it. A right-click stores the hit node in HitInfolTree; the later menu actions
' rename, move, remove or add relative to that node and then save the favourites.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Menu
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class MenuTreeMdiListHelper : Inherits MdiMenuHelper


    ''' <summary>
    ''' Reference to the main window's tree; it stays Nothing until InicializujTreeMdi creates the
    ''' tree if the main window had none yet.
    ''' </summary>
    Dim TreeMdiList As DevExpress.XtraTreeList.TreeList
    ''' <summary>
    ''' Serves as the tree's StateImageList, so a node's IconIndex is a position in this collection
    ''' and must match the order in which images were added.
    ''' </summary>
    Public ImageCollectionTreeMdiList As DevExpress.Utils.ImageCollection = Nothing
    ''' <summary>
    ''' Top-level favourites header node; its children are the favourite entries plus, when there
    ''' are any, one trailing empty item.
    ''' </summary>
    Dim FavoritNode As TreeListNode
    ''' <summary>
    ''' Hit info of the node under the last right-click, used afterwards by dajTreeStruct,
    ''' OdstranPolozku, RiesMenuPolozku, Premenuj and AddFavorites.
    ''' </summary>
    Private HitInfolTree As TreeListHitInfo

    ''' <summary>
    ''' Maps a window key to the image index already added for it in AddFavorites, so repeated adds
    ''' of the same key reuse one image.
    ''' </summary>
    Public zoznamIndexImage As Dictionary(Of String, Integer)

    ''' <summary>
    ''' Takes the tree reference from the main window, which may still be Nothing at this point.
    ''' </summary>
    Public Sub New(lMdiOkno As bMDIMain)
        MyBase.New(lMdiOkno)
        Me.TreeMdiList = oMdiOkno.TreeMdiList
    End Sub

    ''' <summary>
    ''' Collects the Tag of each child of the given node in display order, with a default TreeStruct
    ''' for a missing Tag, so the saved list follows the current order of the favourites, including
    ''' the trailing empty item.
    ''' </summary>
    Public Sub UlozOblubene(FavoritNode As TreeListNode)
        Dim _oblubene = New List(Of TreeStruct)
        For i = 0 To FavoritNode.Nodes.Count - 1
            Dim _strom = FavoritNode.Nodes.Item(i).Tag
            Dim _newStrom As TreeStruct = If(_strom Is Nothing, New TreeStruct(), CType(_strom, TreeStruct))
            _oblubene.Add(_newStrom)
        Next
        UlozOblubeneDoXML(_oblubene)
        ' Refreshes the toolbar favourites from the tree after saving.
        Me.BarToolFavoritSet()
    End Sub


    ''' <summary>
    ''' Loads saved favourites and appends one child per entry, continuing the caller's counters:
    ''' lIconIndex advances once per image added and lcounter once per node appended, both ByRef, so
    ''' InicializujTreeMdi can go on numbering after this returns.
    ''' </summary>
    Public Sub NacitajOblubene(FavoritNode As TreeListNode, ByRef lIconIndex As Integer, ByRef lcounter As Integer)
        Dim _oblubene As List(Of TreeStruct)
        _oblubene = NacitajOblubeneZXML(lIconIndex)
        If Not _oblubene Is Nothing Then
            For Each strom As TreeStruct In _oblubene
                ' Each saved Key is looked up in bMDIMain.Okna to get the form image for the
                ' entry.
                Dim okno As bMDIMain.Okno = bMDIMain.Okna(strom.Key)
                ' The entry takes the next free image position, which matches the collection count
                ' only because the image is added on the next line.
                strom.IconIndex = lIconIndex
                ImageCollectionTreeMdiList.AddImage(okno.FormImage)
                lIconIndex += 1
                ' The node text is textNadpis, the name the user may have given the favourite, not
                ' its original Caption.
                oMdiOkno.TreeMdiList.AppendNode(New Object() {strom.textNadpis}, FavoritNode, strom)
                lcounter += 1
            Next
            ' Expansion of the favourites node follows the user setting on every load.
            FavoritNode.Expanded = Not (oAplikaciaData.NastaveniaFw.Uzivatel.NerozbalovatOblubeneVLavomMenu)
        End If
        Me.BarToolFavoritSet()
    End Sub

    ''' <summary>
    ''' Returns the Tags of the favourites children, or an empty list when the favourites node has
    ''' not been created or has no children.
    ''' </summary>
    Private Function NacitajTreeZFavNodu() As List(Of TreeStruct)
        Dim _oblubene As New List(Of TreeStruct)
        If Not FavoritNode Is Nothing Then
            If Me.FavoritNode.Nodes.Count > 0 Then
                For Each strom In Me.FavoritNode.Nodes
                    _oblubene.Add(strom.Tag)
                Next
            End If
        End If
        Return _oblubene
    End Function
    ''' <summary>
    ''' Feeds the favourites currently in the tree to the base overload that fills the toolbar.
    ''' </summary>
    Public Overrides Sub BarToolFavoritSet()
        Me.BarToolFavoritSet(NacitajTreeZFavNodu)
    End Sub
    ''' <summary>
    ''' Rebuilds the whole tree for the menu given by lMenuAke. _icounter follows the image
    ''' collection: every AddImage is paired with _icounter += 1, so each IconIndex points at its
    ''' own image. _urovenMenu is raised after each top-level block and used as the Uroven of the
    ''' entries built in that block.
    ''' </summary>
    Public Sub InicializujTreeMdi(lMenuAke As String)
        Me.MenuAke = lMenuAke
        Me.oAplikaciaWin = Me.oMdiOkno.AplikaciaWin
        Me.oAplikaciaData = Me.oMdiOkno.AplikaciaData
        Dim _urovenMenu As Integer = 0
        Dim _appTyp As eAplikaciaTyp = oAplikaciaWin.ROT.Aplikacia
        Dim _icounter As Integer = 0
        Dim _iIconEmptyIndex As Integer = -1
        ' First call only: creates the image collection, the index dictionary and the tree, docks
        ' it in the main window's panel and attaches the handlers that disposuj later removes.
        If IsNothing(oMdiOkno.TreeMdiList) Then
            ImageCollectionTreeMdiList = New DevExpress.Utils.ImageCollection()
            zoznamIndexImage = New Dictionary(Of String, Integer)
            oMdiOkno.TreeMdiList = New bTreeListSimple With {.Parent = oMdiOkno.DockPanel1_Container, .Dock = DockStyle.Fill, .Width = 150}
            oMdiOkno.TreeMdiList.StateImageList = ImageCollectionTreeMdiList
            oMdiOkno.TreeMdiList.ToolTipController = oMdiOkno.ToolTipController1
            oMdiOkno.TreeMdiList.AutoSize = True
            Me.TreeMdiList = oMdiOkno.TreeMdiList
            Me.TreeMdiList.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            Me.TreeMdiList.Padding = New Padding(5)
            Me.TreeMdiList.OptionsBehavior.AutoNodeHeight = False
            AddHandler Me.TreeMdiList.Click, AddressOf Me.TreeMdiList_Click
            AddHandler Me.TreeMdiList.PopupMenuShowing, AddressOf PopupMenuOblubeneStromu
            AddHandler Me.TreeMdiList.GetStateImage, AddressOf Me.TreeMdiList_GetStateImage
        End If
        ' Before the nodes are cleared, the current expanded state of each top-level node with a
        ' caption is stored in the shared dictionary under its caption.
        For Each tNode As TreeListNode In TreeMdiList.Nodes
            If Not tNode.Tag.Caption Is Nothing AndAlso bMDIMain.NavBarExpanded.ContainsKey(tNode.Tag.Caption.ToString) Then
                bMDIMain.NavBarExpanded(tNode.Tag.Caption.ToString) = tNode.Expanded
            Else
                If Not tNode.Tag.Caption Is Nothing Then
                    bMDIMain.NavBarExpanded.Add(tNode.Tag.Caption.ToString, tNode.Expanded)
                End If
            End If
        Next
        TreeMdiList.Nodes.Clear()
        Dim rootStrom As TreeStruct = New TreeStruct()
        Dim _stromList As New List(Of TreeStruct)

        ' The image collection is emptied together with the nodes, so indices restart at 0 and the
        ' favourites image added below lands at index 0, matching favStruct.IconIndex.
        ImageCollectionTreeMdiList.Clear()
        zoznamIndexImage.Clear()
        ' A leading empty item with IconIndex -1 adds no image, so _icounter stays at 0.
        AddEmptyItem(TreeMdiList, _urovenMenu)
        _urovenMenu += 1
        Dim favStruct As TreeStruct = New TreeStruct()
        favStruct.Caption = MenuNavBarMdiListHelper.FAVORITE_NODE_CAPTION
        favStruct.Uroven = _urovenMenu
        favStruct.Name = "BarFavorits"
        favStruct.Key = favStruct.Name
        favStruct.ParentGroupLink = ""
        favStruct.IconIndex = _icounter
        favStruct.Typ = etypStruct.BarFav
        _icounter += 1
        favStruct.TooltipText = MenuNavBarMdiListHelper.FAVORITE_NODE_CAPTION
        ImageCollectionTreeMdiList.AddImage(My.Resources.favorite)

        ' The favourites header is the only top-level node kept in FavoritNode.
        FavoritNode = TreeMdiList.AppendNode(New Object() {favStruct.Caption}, favStruct.Uroven, favStruct)
        _urovenMenu += 1
        ' _urovenMenu is 2 here and is passed as lcounter, so it comes back raised by the number
        ' of favourites loaded.
        Me.NacitajOblubene(FavoritNode, _icounter, _urovenMenu)
        ' A value above 2 means at least one favourite was loaded; for example three favourites
        ' give 5, then the trailing empty child is appended and the counter moves to 6.
        If _urovenMenu > 2 Then

            Me.AddChildEmptyItem(TreeMdiList, FavoritNode, 0)
            _urovenMenu += 1
        End If

        ' With this user setting only the empty item and the favourites are shown, and the rest of
        ' the rebuild, including restoring expansion, is skipped.
        If oAplikaciaData.NastaveniaFw.Uzivatel.SkrytIneOkremOblubenych Then
            Me.TreeMdiList.Visible = True
            Exit Sub
        End If
        ' First pass: forms with a type and no parent group whose NavBar contains the menu name
        ' case-insensitively, or that have no NavBar at all.
        For Each _okno As System.Collections.Generic.KeyValuePair(Of String, bMDIMain.Okno) In bMDIMain.Okna
            Dim lokno As bMDIMain.Okno = _okno.Value
            If ((Not IsNothing(lokno.NavBar) AndAlso lokno.NavBar.ToLower.Contains(lMenuAke.ToLower)) Or IsNothing(lokno.NavBar)) And
                       IsNothing(lokno.ParentGroup) And Not IsNothing(lokno.FormType) Then
                ' A True result from NastavOkna leaves the form out of the menu.
                If oMdiOkno.NastavOkna(lokno) Then
                    Continue For
                End If
                ' rootStrom is reused for every entry; each field that matters is set again before
                ' the struct is appended or added to _stromList.
                rootStrom.rozlozenie = ""
                rootStrom.Caption = lokno.FormCaption
                rootStrom.Uroven = _urovenMenu
                rootStrom.Typ = etypStruct.Okno
                rootStrom.GroupName = lokno.FormType.Name
                rootStrom.Key = _okno.Key
                rootStrom.TypApp = _appTyp
                ' A form without an image gets IconIndex -1 and uses no slot in the image
                ' collection.
                If IsNothing(lokno.FormImage) Then
                    rootStrom.IconIndex = -1
                Else
                    rootStrom.IconIndex = _icounter
                    _icounter += 1
                    ImageCollectionTreeMdiList.AddImage(lokno.FormImage)
                End If
                rootStrom.TooltipText = String.Format(My.Resources.Formulár_0_s_definovanými_pohľ, lokno.FormCaption)
                ' The form node itself is appended right away; its layouts, subforms and the empty
                ' separator are only collected in _stromList and appended after both passes.
                TreeMdiList.AppendNode(New Object() {rootStrom.Caption}, rootStrom.Uroven, rootStrom)

                ' Builds the form's own layout folder from the folder path of LayNew by replacing
                ' that form's name with this form type's name, with "_" and FormId2 appended when
                ' FormId2 is set, e.g. type Orders with FormId2 "2" gives Orders_2.
                Dim _aformLayNewPath As String = Replace(Me.oMdiOkno.LayNew.Cesta, Me.oMdiOkno.LayNew.Formular.Name, lokno.FormType.Name & If(Not String.IsNullOrEmpty(lokno.FormId2), String.Format("_{0}", lokno.FormId2), String.Empty))
                Dim _aformMyProjectPath As String
                ' The shared layout folder is the same path with the login name replaced by
                ' "(All)"; with SpolocneNastavenia the group's login name is replaced instead of
                ' the user's.
                If oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Skupina.SpolocneNastavenia Then
                    _aformMyProjectPath = Replace(_aformLayNewPath,
                                                 oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Skupina.LoginMeno, "(All)")
                Else
                    _aformMyProjectPath = Replace(_aformLayNewPath,
                                                 oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno, "(All)")
                End If

                ' Every form always gets one basic layout entry, even when no layout folder
                ' exists.
                rootStrom.Caption = My.Resources.ZakladneRozlozenie
                rootStrom.rozlozenie = My.Resources.ZakladneRozlozenie
                rootStrom.Typ = etypStruct.Okno_Layout_Zakladny
                rootStrom.GroupName = lokno.FormType.Name
                rootStrom.GroupCaption = lokno.FormCaption
                rootStrom.Uroven = _urovenMenu
                rootStrom.Key = _okno.Key
                rootStrom.TypApp = _appTyp
                ' The generic layout image is added once per rebuild on first need, and its index
                ' is reused for every layout entry of every form.
                If _iIconEmptyIndex = -1 Then
                    ImageCollectionTreeMdiList.AddImage(My.Resources.NavBarImgSmall)
                    _iIconEmptyIndex = _icounter
                    _icounter += 1
                End If
                rootStrom.IconIndex = _iIconEmptyIndex
                rootStrom.TooltipText = String.Format(My.Resources.Otvorí_základný_pohľad_formulá, lokno.FormCaption)
                _stromList.Add(rootStrom)
                If My.Computer.FileSystem.DirectoryExists(_aformLayNewPath) Then
                    Dim aa = FastDirectoryEnumerator.GetFiles(_aformLayNewPath)
                    For Each _file As String In aa
                        ' Only files whose name contains "upanel" in any letter case count as
                        ' layouts; the basic layout's file is skipped here because it already has
                        ' its entry above.
                        If _file.ToLower.Contains("upanel") And Not _file.Contains(My.Resources.ZakladneRozlozenie) Then
                            Dim _filename As String = My.Computer.FileSystem.GetName(_file)
                            ' The caption is the file name up to its first dot, e.g.
                            ' "Monthly.upanel.xml" gives "Monthly".
                            _filename = _filename.Substring(0, _filename.IndexOf("."))
                            rootStrom.Caption = _filename
                            rootStrom.rozlozenie = _filename
                            rootStrom.Typ = etypStruct.Okno_Layout_Vlastný
                            rootStrom.Uroven = _urovenMenu
                            rootStrom.GroupName = lokno.FormType.Name
                            rootStrom.GroupCaption = lokno.FormCaption
                            rootStrom.IconIndex = _iIconEmptyIndex
                            rootStrom.Key = _okno.Key
                            rootStrom.TypApp = _appTyp
                            rootStrom.TooltipText = String.Format(My.Resources.Otvorí_vlastný_pohľad_0_formul, _filename, lokno.FormCaption)
                            _stromList.Add(rootStrom)
                        End If
                    Next
                End If

                If My.Computer.FileSystem.DirectoryExists(_aformMyProjectPath) Then
                    For Each _file As String In FastDirectoryEnumerator.GetFiles(_aformMyProjectPath)
                        ' In the shared folder the basic layout file is not excluded, and each
                        ' caption gets the _Spoločné resource suffix so it can be told apart from
                        ' the user's own layout.
                        If _file.ToLower.Contains("upanel") Then
                            Dim _filename As String = My.Computer.FileSystem.GetName(_file)
                            _filename = _filename.Substring(0, _filename.IndexOf("."))
                            rootStrom.Caption = _filename & My.Resources._Spoločné
                            rootStrom.rozlozenie = _filename
                            rootStrom.Typ = etypStruct.Okno_Layout_Spolocny
                            rootStrom.GroupName = lokno.FormType.Name
                            rootStrom.GroupCaption = lokno.FormCaption
                            rootStrom.IconIndex = _iIconEmptyIndex
                            rootStrom.Key = _okno.Key
                            rootStrom.TypApp = _appTyp
                            rootStrom.TooltipText = String.Format(My.Resources.Otvorí_spoločný_pohľad_0_formu, _filename, lokno.FormCaption)
                            _stromList.Add(rootStrom)
                        End If
                    Next
                End If
                For Each sokno As System.Collections.Generic.KeyValuePair(Of String, bMDIMain.Okno) In bMDIMain.Okna
                    Dim lSokno As bMDIMain.Okno = sokno.Value
                    ' Without a caption the parent cannot be matched by ParentGroup, so no
                    ' subforms are collected for it.
                    If lokno.FormCaption Is Nothing Then
                        Continue For
                    End If
                    ' A subform belongs to this form when its ParentGroup text contains the form
                    ' caption; this is a substring test, so one ParentGroup can match several
                    ' forms.
                    If Not IsNothing(lSokno.ParentGroup) AndAlso lSokno.ParentGroup.Contains(lokno.FormCaption) Then
                        rootStrom.Caption = lSokno.FormCaption
                        rootStrom.Uroven = _urovenMenu
                        rootStrom.Typ = etypStruct.Okno_Subform
                        rootStrom.Name = lokno.FormId
                        rootStrom.GroupCaption = Nothing
                        rootStrom.GroupName = Nothing
                        rootStrom.ParentGroup = lSokno.ParentGroup
                        rootStrom.ParentGroupLink = lokno.ParentGroupLink
                        rootStrom.IconIndex = _icounter
                        rootStrom.Key = sokno.Key
                        rootStrom.TypApp = _appTyp
                        _icounter += 1
                        ' Each subform adds its own image, so _icounter is raised alongside it.
                        ImageCollectionTreeMdiList.AddImage(lSokno.FormImage)
                        rootStrom.TooltipText = String.Format("{0} ({1})", lSokno.FormCaption, lokno.FormCaption)
                        _stromList.Add(rootStrom)

                    End If
                Next

                ' Pridanie prazdnej polozky
                _stromList.Add(GetEmptyItem(_urovenMenu))
                _urovenMenu += 1
            End If
        Next
        ' zobrazenie okien ....ktore su sice zadefinovane ale niesu priradene do navbar-u
        For Each _okno As System.Collections.Generic.KeyValuePair(Of String, bMDIMain.Okno) In bMDIMain.Okna
            Dim lokno As bMDIMain.Okno = _okno.Value
            If IsNothing(lokno.FormType) And IsNothing(lokno.ParentGroup) And (
                (Not IsNothing(lokno.NavBar) AndAlso lokno.NavBar.ToLower.Contains(lMenuAke.ToLower)) Or IsNothing(lokno.NavBar)) Then
                If oMdiOkno.NastavOkna(lokno) Then
                    Continue For
                End If
                rootStrom.Caption = lokno.FormCaption
                rootStrom.Uroven = _urovenMenu
                rootStrom.rozlozenie = ""
                rootStrom.Name = lokno.FormId
                rootStrom.ParentGroupLink = lokno.ParentGroupLink
                rootStrom.IconIndex = _icounter
                rootStrom.Typ = etypStruct.Okno_Sam
                rootStrom.Key = _okno.Key
                rootStrom.TypApp = _appTyp
                rootStrom.TooltipText = String.Format("{0}", lokno.FormCaption)
                _icounter += 1
                ImageCollectionTreeMdiList.AddImage(lokno.FormImage)
                ' These entries are appended right away, like the form nodes of the first pass.
                TreeMdiList.AppendNode(New Object() {rootStrom.Caption}, rootStrom.Uroven, rootStrom)
                For Each sokno As System.Collections.Generic.KeyValuePair(Of String, bMDIMain.Okno) In bMDIMain.Okna
                    Dim lSokno As bMDIMain.Okno = sokno.Value
                    ' False only for the pair ParentGroup "eFaktúry" and parent caption "Faktúry";
                    ' since "eFaktúry" contains "Faktúry", the substring test below would
                    ' otherwise place those subforms under "Faktúry" as well.
                    Dim extraFilterForFaktury = lSokno.ParentGroup <> "eFaktúry" OrElse lokno.FormCaption <> "Faktúry"
                    ' Here the subform's NavBar must equal lMenuAke after lowercasing the NavBar
                    ' only, not merely contain it as in the parent test.
                    If Not IsNothing(lSokno.ParentGroup) AndAlso lSokno.NavBar.ToLower = lMenuAke AndAlso lSokno.ParentGroup.Contains(lokno.FormCaption) AndAlso extraFilterForFaktury Then
                        If oMdiOkno.NastavOkna(lSokno) Then
                            Continue For

                        End If
                        rootStrom.Caption = lSokno.FormCaption
                        rootStrom.Uroven = _urovenMenu
                        rootStrom.rozlozenie = ""
                        rootStrom.ParentGroup = lSokno.ParentGroup
                        rootStrom.ParentGroupLink = lSokno.ParentGroupLink
                        rootStrom.GroupCaption = Nothing
                        rootStrom.GroupName = Nothing
                        rootStrom.IconIndex = _icounter
                        rootStrom.Typ = etypStruct.Okno_Subform_standalone
                        rootStrom.Key = sokno.Key
                        rootStrom.TypApp = _appTyp
                        _icounter += 1
                        ImageCollectionTreeMdiList.AddImage(lSokno.FormImage)
                        rootStrom.TooltipText = String.Format("{0} ({1})", lSokno.FormCaption, lokno.FormCaption)
                        ' Collected as Okno_Subform_standalone, which tells these apart from
                        ' first-pass subforms when clicked.
                        _stromList.Add(rootStrom)

                    End If
                Next
                ' Pridanie prazdnej polozky
                _stromList.Add(GetEmptyItem(_urovenMenu))
                _urovenMenu += 1
            End If
        Next
        ' Appends everything collected in both passes, in the order collected, each with the
        ' Uroven recorded when it was built.
        For Each strom In _stromList
            TreeMdiList.AppendNode(New Object() {strom.Caption}, strom.Uroven, strom)
        Next
        ' _urovenMenu is reused below as an index into the top-level nodes.
        _urovenMenu = 0

        If Not IsNothing(oMdiOkno.BNavBarControl1) Then

            ' The tree takes the place of the navigation bar control, which is hidden.
            oMdiOkno.BNavBarControl1.Visible = False
        End If

        If TreeMdiList.Nodes.Count > 0 Then
            Me.TreeMdiList.Visible = True
            ' The loop over Okna only bounds how many steps are taken; the index walks the
            ' top-level nodes, restores each captioned node's expanded state from the key caption
            ' plus MenuAke, and stops when the index reaches the node count.
            For Each sokno As System.Collections.Generic.KeyValuePair(Of String, bMDIMain.Okno) In bMDIMain.Okna
                If TreeMdiList.Nodes(_urovenMenu).Tag.Caption Is Nothing Then ' nie vsetky polozky maju caption
                Else
                    If bMDIMain.NavBarExpanded.ContainsKey(TreeMdiList.Nodes(_urovenMenu).Tag.Caption.ToString & MenuAke) Then
                        TreeMdiList.Nodes(_urovenMenu).Expanded = bMDIMain.NavBarExpanded(TreeMdiList.Nodes(_urovenMenu).Tag.Caption.ToString & MenuAke)
                    End If

                    _urovenMenu += 1
                    If _urovenMenu = TreeMdiList.Nodes.Count Then
                        Exit For
                    End If

                End If
            Next
            Me.TreeMdiList.Visible = True
        Else
            Me.TreeMdiList.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Appends an empty item under FavoritNode; the node parameter is not used, and the text comes
    ''' from textNadpis of the new item.
    ''' </summary>
    Private Sub AddChildEmptyItem(lTreeList As TreeList, lParnetNode As TreeListNode, lUroven As Integer)
        Dim fav_StromEmpty As TreeStruct = GetEmptyItem(lUroven)
        lTreeList.AppendNode(New Object() {fav_StromEmpty.textNadpis}, Me.FavoritNode, fav_StromEmpty)

    End Sub
    ''' <summary>
    ''' Appends an empty item at top level with its Uroven passed to AppendNode.
    ''' </summary>
    Private Sub AddEmptyItem(lTreeList As TreeList, lUroven As Integer)

        Dim fav_StromEmpty As TreeStruct = GetEmptyItem(lUroven)
        lTreeList.AppendNode(New Object() {fav_StromEmpty.Caption}, fav_StromEmpty.Uroven, fav_StromEmpty)

    End Sub

    ''' <summary>
    ''' Keeps the empty item last after a favourite is appended. With children [A, Empty], appending
    ''' B gives [A, Empty, B], and moving B one index up gives [A, B, Empty]; when B is the only
    ''' child, the empty item is appended after it instead. The result is saved in either case.
    ''' </summary>
    Private Sub UpravPoradie(lTreeList As TreeList, lStruct As TreeStruct)

        If Me.FavoritNode.Nodes.Count > 1 Then
            ' The new node is found by matching both Caption and Key of its Tag.
            Dim lnode = Me.FavoritNode.Nodes.Where(Function(n) CType(n.Tag, TreeStruct).Caption = lStruct.Caption And CType(n.Tag, TreeStruct).Key = lStruct.Key).FirstOrDefault
            lTreeList.SetNodeIndex(lnode, lTreeList.GetNodeIndex(lnode) - 1)
        Else
            AddChildEmptyItem(lTreeList, Me.FavoritNode, 0)
        End If
        UlozOblubeneStrom()
    End Sub
    ''' <summary>
    ''' When only one child remains, which after a removal is the trailing empty item, all children
    ''' are cleared so the favourites node does not hold a lone separator.
    ''' </summary>
    Private Sub RemoveEmptyIfLast(lTreeList As TreeList)
        If Me.FavoritNode.Nodes.Count = 1 Then
            Me.FavoritNode.Nodes.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Empty items carry IconIndex -1 so the state-image handler shows no image, and Key "Empty"
    ''' marks them as separators.
    ''' </summary>
    Private Function GetEmptyItem(lUroven As Integer) As TreeStruct
        Return New TreeStruct() With {.Uroven = lUroven, .IconIndex = -1, .Key = "Empty"}
    End Function
    ''' <summary>
    ''' Runs as the tree's popup menu opens: it records the node under the pointer for later menu
    ''' actions, then lets UkazMenu fill the menu. No menu is built when the pointer is not over a
    ''' node.
    ''' </summary>
    Private Sub PopupMenuOblubeneStromu(sender As Object, e As DevExpress.XtraTreeList.PopupMenuShowingEventArgs)
        Me.HitInfolTree = Me.TreeMdiList.CalcHitInfo(e.Point)
        If Me.HitInfolTree.Node Is Nothing Then
            Exit Sub
        End If
        Dim _strom As TreeStruct = New TreeStruct
        If TypeOf HitInfolTree.Node.Tag Is TreeStruct Then
            Dim _stromX = HitInfolTree.Node.Tag
            _strom = If(_stromX Is Nothing, New TreeStruct(), CType(_stromX, TreeStruct))
        End If
        Dim popupMenu_Bar As TreeListMenu = e.Menu
        Dim jeFav As Boolean
        Dim nieJeFavDeti As Boolean
        Dim displText As String
        ' jeFav is True whenever the favourites node has any child, wherever the click was.
        If FavoritNode.Nodes.Count > 0 Then
            jeFav = True
        End If
        ' True only when the clicked node has a children collection and it is empty.
        If HitInfolTree.Node.Nodes?.Count = 0 Then
            nieJeFavDeti = True
        End If
        displText = HitInfolTree.Node.GetDisplayText(0)
        ' Menu choices come back through StromOblubeneMenuHandler, which this helper passes to
        ' UkazMenu.
        Dim cb As EventHandler = New EventHandler(AddressOf Me.StromOblubeneMenuHandler)
        BPopupMenuHL = popupMenu_Bar
        Me.UkazMenu(_strom, popupMenu_Bar, jeFav, nieJeFavDeti, cb, displText)

    End Sub
    ''' <summary>
    ''' Saves the favourites only once the favourites node exists.
    ''' </summary>
    Public Overrides Sub UlozOblubeneStrom()
        If Not IsNothing(Me.FavoritNode) Then
            Me.UlozOblubene(Me.FavoritNode)
        End If

    End Sub

    ''' <summary>
    ''' Returns the Tag of the last right-clicked node, or a default TreeStruct when the Tag is not
    ''' a TreeStruct.
    ''' </summary>
    Public Overrides Function dajTreeStruct() As TreeStruct
        Dim lStrom = New TreeStruct
        Dim _todBar = Me.HitInfolTree.Node.Tag
        If TypeOf _todBar Is TreeStruct Then
            lStrom = If(_todBar Is Nothing, New TreeStruct(), CType(_todBar, TreeStruct))
        End If
        Return lStrom
    End Function

    ''' <summary>
    ''' Removes the right-clicked node and returns how many favourites children remain, which is 0
    ''' when only the empty item was left and got cleared.
    ''' </summary>
    Public Overrides Function OdstranPolozku() As Integer
        Me.FavoritNode.Nodes.Remove(Me.HitInfolTree.Node)
        Me.RemoveEmptyIfLast(Me.TreeMdiList)
        Return Me.FavoritNode.Nodes.Count
    End Function
    ''' <summary>
    ''' Carries out the popup-menu choice given in cosadeje on the right-clicked node; the move and
    ''' expand choices save the favourites afterwards so the stored order matches the tree.
    ''' </summary>
    Public Overrides Sub RiesMenuPolozku(cosadeje As Integer, lStruct As TreeStruct)
        Select Case cosadeje
            Case eVybraneMenu.Premenuj_default
                Me.Premenuj(lStruct, lStruct.PovodnyNadpis)
            Case eVybraneMenu.Premenuj_free
                Dim _nazovNodu As String
                ' DajNazov gets a new name, starting from the node's current text.
                _nazovNodu = Me.DajNazov(HitInfolTree.Node.GetDisplayText(0))
                Me.Premenuj(lStruct, _nazovNodu)
            Case eVybraneMenu.OdstranVsetky
                Me.FavoritNode.Nodes.Clear()
            Case eVybraneMenu.Hore
                If Not IsNothing(Me.HitInfolTree.Node.PrevNode) Then
                    ' Moves the node to the index of its previous sibling, one step up; nothing
                    ' happens on the first node.
                    Me.TreeMdiList.SetNodeIndex(Me.HitInfolTree.Node, Me.TreeMdiList.GetNodeIndex(Me.HitInfolTree.Node.PrevNode))
                    UlozOblubeneStrom()
                End If
            Case eVybraneMenu.Dole
                If Not IsNothing(Me.HitInfolTree.Node.NextNode) Then
                    Me.TreeMdiList.SetNodeIndex(Me.HitInfolTree.Node, Me.TreeMdiList.GetNodeIndex(Me.HitInfolTree.Node.NextNode))
                    UlozOblubeneStrom()
                End If
            Case eVybraneMenu.NaVrch
                ' Moves the node to the index of the first sibling under the same parent, unless
                ' it is already first.
                If Not HitInfolTree.Node.ParentNode.Nodes.FirstNode.Equals(HitInfolTree.Node) Then
                    Me.TreeMdiList.SetNodeIndex(Me.HitInfolTree.Node, Me.TreeMdiList.GetNodeIndex(Me.HitInfolTree.Node.ParentNode.Nodes.FirstNode))
                    UlozOblubeneStrom()
                End If
            Case eVybraneMenu.Dohola
                If Not HitInfolTree.Node.ParentNode.Nodes.LastNode.Equals(HitInfolTree.Node) Then
                    Me.TreeMdiList.SetNodeIndex(Me.HitInfolTree.Node, Me.TreeMdiList.GetNodeIndex(Me.HitInfolTree.Node.ParentNode.Nodes.LastNode))
                    UlozOblubeneStrom()
                End If
            Case eVybraneMenu.CollapseAll
                Me.TreeMdiList.CollapseAll()
                UlozOblubeneStrom()
            Case eVybraneMenu.ExpandAll
                Me.TreeMdiList.ExpandAll()
                UlozOblubeneStrom()
        End Select

    End Sub

    ''' <summary>
    ''' Renames the right-clicked node in the tree, in its Tag's textNadpis and on the toolbar; null
    ''' or empty input changes nothing.
    ''' </summary>
    Private Sub Premenuj(lStruct As TreeStruct, MyInput As String)
        If Not String.IsNullOrEmpty(MyInput) Then
            HitInfolTree.Node.SetValue(0, MyInput)
            Dim _fav_Strom As TreeStruct = If(HitInfolTree.Node.Tag Is Nothing, New TreeStruct(), CType(HitInfolTree.Node.Tag, TreeStruct))
            _fav_Strom.textNadpis = MyInput
            ' The changed struct is written back into Tag so the following save stores the new
            ' name.
            HitInfolTree.Node.Tag = _fav_Strom
            UlozOblubeneStrom()
            PremenujToolBarItem(lStruct, MyInput)
        End If
    End Sub

    ''' <summary>
    ''' Removes the first favourites child whose Tag is a TreeStruct with the same Key, then runs
    ''' the base removal.
    ''' </summary>
    Public Overrides Sub RemoveFromFavorites(lStruct As TreeStruct)
        Dim _fav_Strom As TreeStruct
        Dim _fullCaption As String
        Dim favNodeText As String

        favNodeText = lStruct.Caption
        ' Jedna sa o okna zobrazenie v navbare a teda doplnime aj navbar
        If lStruct.Typ <> etypStruct.Okno Then
            If Not String.IsNullOrEmpty(lStruct.GroupCaption) Then
                ' For layout and subform entries with a group caption, the text becomes "group -
                ' caption" with the caption lowercased, e.g. Orders and My View give "Orders - my
                ' view".
                favNodeText = String.Concat(lStruct.GroupCaption, " - ", favNodeText.ToLower)
            End If
        End If


        Dim lNode As TreeListNode = Nothing
        For Each _node As TreeListNode In Me.FavoritNode.Nodes
            If _node.Tag IsNot Nothing AndAlso TypeOf _node.Tag Is TreeStruct Then
                _fav_Strom = If(_node.Tag Is Nothing, New TreeStruct(), CType(_node.Tag, TreeStruct))
                ' A node matches on Key; _fullCaption is built from lStruct by the same rule as
                ' favNodeText.
                If _fav_Strom.Key = lStruct.Key Then
                    _fullCaption = lStruct.Caption
                    ' Jedna sa o okna zobrazenie v navbare a teda doplnime aj navbar
                    If lStruct.Typ <> etypStruct.Okno Then
                        If Not String.IsNullOrEmpty(lStruct.GroupCaption) Then
                            _fullCaption = String.Concat(lStruct.GroupCaption, " - ", _fullCaption.ToLower)
                        End If
                    End If

                    If _fullCaption = favNodeText Then
                        lNode = _node
                        Exit For
                    End If
                End If
            End If

        Next
        If Not lNode Is Nothing Then
            Me.FavoritNode.Nodes.Remove(lNode)
        End If
        MyBase.RemoveFromFavorites(lStruct)

    End Sub

    ''' <summary>
    ''' Appends a favourite under FavoritNode and orders it before the trailing empty item. When
    ''' zvonka is True the tree is changed without saving.
    ''' </summary>
    Public Overrides Sub AddFavorites(lStruct As TreeStruct, zvonka As Boolean, Optional nemenikonu As Boolean = False)
        Dim favNodeText As String
        ' ak je to priamo nejaky okna treba doplnit aj cestu k layoutom
        If (lStruct.Typ = etypStruct.Okno_Layout_Zakladny Or lStruct.Typ = etypStruct.Okno_Layout_Vlastný Or lStruct.Typ = etypStruct.Okno_Layout_Spolocny) And Not Me.HitInfolTree?.Node.ParentNode Is Nothing Then
            If Not nemenikonu Then
                Dim _fav_Strom As TreeStruct = If(Me.HitInfolTree.Node.ParentNode.Tag Is Nothing, New TreeStruct(), CType(Me.HitInfolTree.Node.ParentNode.Tag, TreeStruct))
                lStruct.IconIndex = _fav_Strom.IconIndex
            End If
        End If
        ' An entry that jeVFavorites reports as present is not added again.
        If Me.jeVFavorites(lStruct) Then
            ' Uz je zobrazna
            Exit Sub

        End If
        ' For keys starting with "BI_" that exist in Okna, the form image is added once and its
        ' index cached in zoznamIndexImage; later adds of the same key reuse that index.
        If lStruct.Key.StartsWith("BI_") Then
            If bMDIMain.Okna.ContainsKey(lStruct.Key) Then
                Dim _okno As bMDIMain.Okno = bMDIMain.Okna.Item(lStruct.Key)
                If Not _okno Is Nothing AndAlso Not Me.zoznamIndexImage.ContainsKey(lStruct.Key) Then
                    Me.ImageCollectionTreeMdiList.Images.Add(_okno.FormImage)
                    ' The new image is last in the collection, so its index is Count - 1.
                    lStruct.IconIndex = ImageCollectionTreeMdiList.Images.Count - 1
                    Me.zoznamIndexImage.Add(lStruct.Key, lStruct.IconIndex)
                Else
                    lStruct.IconIndex = zoznamIndexImage(lStruct.Key)
                End If
            End If

        End If
        favNodeText = lStruct.Caption
        ' Jedna sa o okna zobrazenie v navbare a teda doplnime aj navbar
        If lStruct.Typ <> etypStruct.Okno Then
            If Not String.IsNullOrEmpty(lStruct.GroupCaption) Then
                favNodeText = String.Concat(lStruct.GroupCaption, " - ", favNodeText.ToLower)
            End If
        End If

        lStruct.Favorit = True
        ' The application type is appended in brackets to the tooltip, e.g. "Orders" becomes
        ' "Orders [type]".
        lStruct.TooltipText = String.Format("{1} [{0}]", oAplikaciaWin.ROT.Aplikacia, lStruct.TooltipText)
        lStruct.textNadpis = favNodeText
        ' PovodnyNadpis keeps the first display text so the default rename choice can restore it.
        lStruct.PovodnyNadpis = favNodeText
        TreeMdiList.AppendNode(New Object() {favNodeText}, Me.FavoritNode, lStruct)

        Me.UpravPoradie(Me.TreeMdiList, lStruct)
        Me.FavoritNode.Expanded = Not (oAplikaciaData.NastaveniaFw.Uzivatel.NerozbalovatOblubeneVLavomMenu)

        If zvonka Then
        Else
            UlozOblubeneStrom()
        End If

    End Sub

    ''' <summary>
    ''' Handles left clicks only. Top-level nodes have their expanded state recorded, the favourites
    ''' header does nothing, standalone entries without a group link toggle their expansion, and any
    ''' other entry is opened through ClickSpustFavMenu.
    ''' </summary>
    Private Sub TreeMdiList_Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim arg As System.Windows.Forms.MouseEventArgs = CType(e, System.Windows.Forms.MouseEventArgs)

        ' The hit test runs on sender before the button check, and sender is assumed to be a tree
        ' with CalcHitInfo.
        Dim lClick As TreeListHitInfo = sender.CalcHitInfo(arg.Location)
        If arg.Button <> MouseButtons.Left Then
            Exit Sub
        End If
        If IsNothing(lClick.Node) Then
            Exit Sub
        End If
        ' A held CTRL is passed on to the main window through MouseRight.
        If bMDIMain.JeStlacenyCTRL Then
            Me.oMdiOkno.MouseRight = True
        Else
            Me.oMdiOkno.MouseRight = False
        End If

        ' A click on a top-level cell while NavBarClick is set only records the expanded state and
        ' stops.
        If lClick.HitInfoType = DevExpress.XtraTreeList.HitInfoType.Cell And lClick.Node.Level = 0 Then
            If oMdiOkno.NavBarClick Then
                NavBarExpandedSet(lClick)
                Exit Sub
            End If

        End If
        ' On the expand indent of a top-level node, NavBarClick sets KlickaNoNavbar instead of
        ' toggling; otherwise the node's expansion is flipped by hand.
        If lClick.HitInfoType = DevExpress.XtraTreeList.HitInfoType.Indent And lClick.Node.Level = 0 Then
            If oMdiOkno.NavBarClick Then
                Me.oMdiOkno.KlickaNoNavbar = True
            Else
                lClick.Node.Expanded = Not lClick.Node.Expanded
            End If

        End If
        If lClick.Node.Level = 0 Then
            NavBarExpandedSet(lClick)
        End If
        If Not FavoritNode Is Nothing Then
            If Me.FavoritNode.Equals(lClick.Node) Then
                ' Toto je iba header
                Exit Sub
            End If
        End If
        Dim lTreeList = CType(sender, bTreeListSimple)
        ' aktualny struct 
        Dim _AkStrom As TreeStruct
        Dim _Strom As TreeStruct
        ' A node without a Tag gives a default TreeStruct, which is passed on to
        ' ClickSpustFavMenu.
        _Strom = If(lClick.Node.Tag Is Nothing, New TreeStruct(), CType(lClick.Node.Tag, TreeStruct))
        _AkStrom = _Strom
        If _AkStrom.Typ = etypStruct.Okno_Sam And _AkStrom.ParentGroupLink Is Nothing Then
            lClick.Node.Expanded = Not lClick.Node.Expanded
            Exit Sub
        Else
            Me.oMdiOkno.ClickSpustFavMenu(_AkStrom)
        End If

    End Sub

    ''' <summary>
    ''' Writes the node's expanded state under the key caption plus MenuAke, adding the key if
    ''' missing; a node with no caption is stored under MenuAke alone.
    ''' </summary>
    Private Sub NavBarExpandedSet(hInfo_in As TreeListHitInfo)
        Dim lkey_toInfoType As String = hInfo_in.Node.Tag.Caption?.ToString & Me.MenuAke
        If bMDIMain.NavBarExpanded.ContainsKey(lkey_toInfoType) Then
            bMDIMain.NavBarExpanded(lkey_toInfoType) = hInfo_in.Node.Expanded
        Else
            bMDIMain.NavBarExpanded.Add(lkey_toInfoType, hInfo_in.Node.Expanded)
        End If
    End Sub

    ''' <summary>
    ''' Supplies each node's image from its Tag's IconIndex; empty items give -1, so no image is
    ''' drawn.
    ''' </summary>
    Private Sub TreeMdiList_GetStateImage(ByVal sender As Object, ByVal e As EventArgs)
        Dim args As GetStateImageEventArgs = CType(e, GetStateImageEventArgs)
        args.NodeImageIndex = args.Node.Tag.IconIndex

    End Sub
    ''' <summary>
    ''' Appends an image at the end of the collection, so its index is the previous image count.
    ''' </summary>
    Public Overrides Sub PridajObrazokCoDictionary(lImage As Image)
        Me.ImageCollectionTreeMdiList.AddImage(lImage)
    End Sub
    ''' <summary>
    ''' Releases the base helper first, then empties and disposes the image collection, detaches the
    ''' three handlers attached in InicializujTreeMdi, disposes the tree and drops the references.
    ''' </summary>
    Public Overrides Sub disposuj()
        MyBase.disposuj()
        If Me.ImageCollectionTreeMdiList IsNot Nothing Then
            Me.ImageCollectionTreeMdiList.Clear()
            Me.ImageCollectionTreeMdiList.Dispose()
        End If
        If Not IsNothing(Me.TreeMdiList) Then
            RemoveHandler Me.TreeMdiList.Click, AddressOf Me.TreeMdiList_Click
            RemoveHandler Me.TreeMdiList.PopupMenuShowing, AddressOf Me.PopupMenuOblubeneStromu
            RemoveHandler Me.TreeMdiList.GetStateImage, AddressOf Me.TreeMdiList_GetStateImage
            Me.TreeMdiList.Dispose()
        End If


        Me.TreeMdiList = Nothing
        oAplikaciaData = Nothing
        oAplikaciaWin = Nothing
    End Sub

End Class
