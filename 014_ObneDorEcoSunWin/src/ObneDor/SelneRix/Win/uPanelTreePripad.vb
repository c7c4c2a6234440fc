' Shows a tree of tPripad cases rooted at the topmost ancestor of a focused case, and lets the
' user open, create or locate cases from it. InitPanel or RefreshPanel hands the focused case to
' AddNodeParent, which resolves the root through DajPraOtcaPripadu and, only when the root
' changed, rebuilds the tree depth-first with AddNodePripady. Each node's Tag holds the case Oid,
' and dictnodeoid maps Oids back to nodes; DajPripad turns a node back into a case through uow.
' Context-menu items carry numeric tags that ZbalTree dispatches, using the hit info that
' ZobrazPopupMenu stored in HitInfol.
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Imports DevExpress.XtraTreeList.Columns

Namespace Global.ObneDor.EcoSun.Win
Public Class uPanelTreePripad
    Inherits ObneDor.Fw.Win.uPanelFreeTree

    ''' <summary>
    ''' Taken from the focused case; every query and Oid lookup in this panel runs through it.
    ''' </summary>
    Private uow As UnitOfWorkSelneRix
    Private FocusedObj As tPripad
    ''' <summary>
    ''' Optional grid that opened this panel; when set, the go-to-record menu item is offered and
    ''' the grid is refreshed after a new case is created.
    ''' </summary>
    Private VolajuciPanel As ObneDor.Fw.Win.uPanelGrid
    Public Nadpis As String = String.Empty
    Private parentForRootNodes As TreeListNode = Nothing
    ''' <summary>
    ''' Root of the tree now shown; comparing its Oid with a newly resolved root decides whether
    ''' AddNodeParent rebuilds the nodes. Setting it to Nothing forces a rebuild.
    ''' </summary>
    Private lProjekt As tPripad = Nothing
    ''' <summary>
    ''' Oid to node for everything in the tree; also used to spot an Oid that is met twice while
    ''' building, which is skipped with a warning.
    ''' </summary>
    Dim dictnodeoid As Dictionary(Of Guid, DevExpress.XtraTreeList.Nodes.TreeListNode)
    ''' <summary>
    ''' Parent Oids recorded while DajPraOtcaPripadu climbs the parent chain; cleared before each
    ''' climb.
    ''' </summary>
    Dim dictnoderodic As Dictionary(Of Guid, Boolean)
    ''' <summary>
    ''' Node last painted bold by the custom draw handler, i.e. the node of FocusedObj.
    ''' </summary>
    Private BoldNode As TreeListNode

    ''' <summary>
    ''' Image order fixes the indices used in AddNodePripady: 0 clip, 1 project, 2 service, 3 lead,
    ''' 4 order.
    ''' </summary>
    Private Sub PripravObrazky()
        ImageList1.Images.Add(My.Resources.Paper_Clip)
        ImageList1.Images.Add(My.Resources.Project_Centre1)
        ImageList1.Images.Add(My.Resources.BO_servis)
        ImageList1.Images.Add(My.Resources.BO_Lead)
        ImageList1.Images.Add(My.Resources.zakazka)
    End Sub

    ''' <summary>
    ''' Must run before RefreshPanel or the refresh button, because it creates both dictionaries
    ''' that AddNodeParent clears.
    ''' </summary>
    Public Sub InitPanel(ByVal lfocusedObj As tPripad, ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lpanel As ObneDor.Fw.Win.uPanelGrid)
        Me.HlavnyTreeList = bTreeList1
        dictnodeoid = New Dictionary(Of Guid, DevExpress.XtraTreeList.Nodes.TreeListNode)
        dictnoderodic = New Dictionary(Of Guid, Boolean)
        PripravObrazky()
        bTreeList1.StateImageList = ImageList1
        VolajuciPanel = lpanel
        Me.oAplikaciaWin = lAplikaciaWin


        If Not lfocusedObj Is Nothing Then
            Me.FocusedObj = lfocusedObj
            Me.uow = FocusedObj.Uow

            AddNodeParent()

        End If

        ' After the nodes exist, the first column is freed and best-fitted to the longest
        ' description.
        HlavnyTreeList.Columns.Item(0).OptionsColumn.FixedWidth = False
        HlavnyTreeList.Columns.Item(0).BestFit()
    End Sub

    ''' <summary>
    ''' Same data path as InitPanel without the one-time setup; Nothing leaves the tree untouched.
    ''' </summary>
    Public Sub RefreshPanel(ByVal lfocusedObj As tPripad)
        If Not lfocusedObj Is Nothing Then
            Me.FocusedObj = lfocusedObj
            Me.uow = FocusedObj.Uow
            AddNodeParent()
        End If
    End Sub

    Private Sub AddNodeParent()
        bTreeList1.BeginUpdate()

        ' The focused case is re-fetched through uow; if that gives Nothing, everything down to
        ' EndUpdate is skipped.
        Me.FocusedObj = uow.GetObjectByOid(Of tPripad)(FocusedObj)
        If (Not Me.FocusedObj Is Nothing) Then

            ktoBolFocused = FocusedObj

            dictnoderodic.Clear()
            Dim lnewProjekt As tPripad
            lnewProjekt = DajPraOtcaPripadu(FocusedObj)
            ' True when there was no root yet or the resolved root has another Oid. Example:
            ' moving focus between two cases under the same project keeps the tree and only moves
            ' focus and caption.
            Dim lProjektNULL As Boolean = False
            If lProjekt Is Nothing Then
                lProjekt = lnewProjekt
                lProjektNULL = True
            Else
                If Not lnewProjekt.Oid.Equals(lProjekt.Oid) Then
                    lProjekt = lnewProjekt
                    lProjektNULL = True
                End If
            End If

            If lProjektNULL Then
                dictnodeoid.Clear()
                bTreeList1.ClearNodes()
                ' parentForRootNodes is Nothing, so the root case becomes a top-level node and its
                ' descendants follow recursively.
                AddNodePripady(parentForRootNodes, lProjekt.Oid, True)

            End If

            Nadpis = String.Format(My.Resources.Pro_uPanelTreePripad_Pripad0, FocusedObj.CisloPopis)

            bTreeList1.ExpandAll()

            bTreeList1.FixedLineWidth = 1
            bTreeList1.OptionsView.AutoWidth = True
            BarStaticItemText.Caption = Nadpis

            ' The focused case may be absent from the tree if it was skipped as a repeated Oid;
            ' then focus is not moved.
            If dictnodeoid.ContainsKey(FocusedObj.Oid) Then
                ShowNode(dictnodeoid(FocusedObj.Oid))

            End If

        End If
        bTreeList1.EndUpdate()

    End Sub

    ''' <summary>
    ''' Climbs the Pripad parent links recursively and returns the case with no parent. Example: C
    ''' under B under A returns A, recording A's Oid and then B's. If a parent Oid is already
    ''' recorded, a warning is shown and the current case is returned as root. Returns Nothing only
    ''' for a Nothing input.
    ''' </summary>
    Private Function DajPraOtcaPripadu(ByVal lProjekt As tPripad) As tPripad
        Dim rodicprojekt As tPripad, retval As tPripad

        rodicprojekt = Nothing
        retval = Nothing


        If Not lProjekt Is Nothing Then
            If Not lProjekt.Pripad Is Nothing Then
                If Not dictnoderodic.ContainsKey(lProjekt.Pripad.Oid) Then
                    rodicprojekt = DajPraOtcaPripadu(lProjekt.Pripad)
                    dictnoderodic.Add(lProjekt.Pripad.Oid, False)
                Else
                    Info.Vystraha({String.Format(My.Resources.Pro_uPanelTreePripad_PozorZistenaRekurziaNaPripade0, lProjekt.CisloPopis)})
                    rodicprojekt = lProjekt
                End If
            Else
                rodicprojekt = lProjekt
            End If

            retval = rodicprojekt
        End If

        Return retval

    End Function

    ''' <summary>
    ''' With start True it loads the single case whose Oid is lOid; otherwise it loads the children
    ''' whose parent Oid is lOid, ordered by CisloPopis. Each row is appended under rootNode with
    ''' its Oid as Tag, and its own children are loaded before the next sibling.
    ''' </summary>
    Private Sub AddNodePripady(ByVal rootNode As TreeListNode, ByVal lOid As Guid, ByVal start As Boolean)
        Dim child As TreeListNode
        Dim textPripady As String
        Dim imageIndex As Integer
        ' Only four fields are projected, so each node is built without loading whole tTripad
        ' objects; rows are read late-bound as Object below.
        Dim rVystup = From p In New DevExpress.Xpo.XPQuery(Of tPripad)(uow)
                      Order By p.CisloPopis
                      Select p.CisloPopis, p.Oid, p.Typ, pOid = p.Pripad.Oid

        If start Then
            rVystup = From x In rVystup Where x.Oid = lOid
        Else
            rVystup = From x In rVystup Where x.pOid = lOid
        End If
        textPripady = MLString.ml_string(626, "Prípad")
        imageIndex = 0
        ' ToList materialises the rows before the recursive calls run further queries on the same
        ' uow.
        For Each data As Object In rVystup.ToList()
            ' An Oid already in the tree gets a warning and no node, which also stops its subtree
            ' from being walked again.
            If dictnodeoid.ContainsKey(data.Oid) Then
                Info.Vystraha({String.Format(My.Resources.Pro_uPanelTreePripad_PozorZistenaRekurziaNaPripade0, data.CisloPopis)})
            Else
                ' Types not listed here keep the text and image index of the previous row.
                Select Case data.Typ
                    Case eTypPripadu.Zákazka
                        textPripady = My.Resources.Zákazka
                        imageIndex = 4

                    Case eTypPripadu.Servis
                        textPripady = MLString.ml_string(1906, "Servis")
                        imageIndex = 2
                    Case eTypPripadu.Obchod
                        textPripady = MLString.ml_string(1905, "Obchod")
                        imageIndex = 3
                    Case eTypPripadu.Projekt
                        textPripady = MLString.ml_string(80, "Projekt")
                        imageIndex = 1
                End Select
                child = bTreeList1.AppendNode(New Object() {data.CisloPopis}, rootNode, data.Oid)
                dictnodeoid.Add(data.Oid, child)
                child.StateImageIndex = imageIndex
                ' Receives the Oid of the case remembered in ktoBolFocused so the base class can
                ' compare it with each new node.
                zistiStaryFocusedNodu(data.Oid, child, ktoBolFocused.Oid, bTreeList1)


                AddNodePripady(child, data.Oid, False)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Paints the node whose Tag equals FocusedObj's Oid in black bold, and remembers it in
    ''' BoldNode; Handled stays False so the default drawing still uses this appearance.
    ''' </summary>
    Private Sub Treelist1_CustomDrawNodeCell(sender As Object, e As CustomDrawNodeCellEventArgs) Handles bTreeList1.CustomDrawNodeCell
        Dim lpripad As Object
        If Not e.Node.Tag Is Nothing Then
            lpripad = e.Node.Tag
            If FocusedObj.Oid.Equals(lpripad) Then
                e.Appearance.ForeColor = Color.Black
                BoldNode = e.Node
                Dim f As New Font(e.Appearance.Font.Name, e.Appearance.Font.Size, FontStyle.Bold)
                e.Appearance.Font = f
                e.Handled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scrolls to the node and focuses it; a Nothing node is ignored.
    ''' </summary>
    Private Sub ShowNode(ByVal rootNode As TreeListNode)
        If rootNode Is Nothing Then Exit Sub

        bTreeList1.MakeNodeVisible(rootNode)
        bTreeList1.SetFocusedNode(rootNode)

    End Sub

    Private Sub BTreeList1_PopupMenuShowing(sender As Object, e As DevExpress.XtraTreeList.PopupMenuShowingEventArgs) Handles bTreeList1.PopupMenuShowing
        ZobrazPopupMenu(sender, e)
    End Sub

    ''' <summary>
    ''' Stores hit info in HitInfol and the node in akutalnyNodes because the menu click handler
    ''' only receives the item. Items appear only for a node with a Tag: 6 opens, 10 creates a
    ''' sub-case, and 7 locates the row in the calling grid when one exists.
    ''' </summary>
    Public Sub ZobrazPopupMenu(sender As Object, e As DevExpress.XtraTreeList.PopupMenuShowingEventArgs)

        Dim tree As TreeList
        Dim item As DevExpress.Utils.Menu.DXMenuItem
        Dim menu As DevExpress.XtraTreeList.Menu.TreeListMenu = DirectCast(e.Menu, DevExpress.XtraTreeList.Menu.TreeListMenu)

        tree = DirectCast(sender, TreeList)

        odkazTreeList1 = Me.bTreeList1

        HitInfol = tree.CalcHitInfo(e.Point)

        'Inizializacia

        If HitInfol.Node Is Nothing Then Exit Sub

        akutalnyNodes = HitInfol.Node
        item = Nothing

        If Not HitInfol.Node.Tag Is Nothing Then

            item = New DevExpress.Utils.Menu.DXMenuItem(MLString.ml_string(2502, "Otvoriť záznam"), AddressOf Me.ZbalTree)
            item.Tag = 6
            item.Image = My.Resources.MenuBar_Open
            menu.Items.Add(item)

            item = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Pro_uPanelTreePripad_NovyPodpripad, AddressOf Me.ZbalTree)
            item.Tag = 10
            item.Image = My.Resources.MenuBar_New
            menu.Items.Add(item)

            If Not VolajuciPanel Is Nothing Then
                item = New DevExpress.Utils.Menu.DXMenuItem(MLString.ml_string(2503, "Prejsť na záznam"), AddressOf Me.ZbalTree)
                item.Image = My.Resources.up
                item.Tag = 7
                item.BeginGroup = True
                menu.Items.Add(item)
            End If

        End If

        ' item is the last one added, or Nothing for a node without a Tag.
        ZobrazPopupMenuPreTree(item, menu, AddressOf Me.ZbalTree)
    End Sub

    ''' <summary>
    ''' Runs the base handling first, then acts on the item Tag set in ZobrazPopupMenu; tag 5 does
    ''' nothing and tag 9 creates a case that is not a sub-case.
    ''' </summary>
    Public Overrides Sub ZbalTree(sender As Object, e As System.EventArgs)

        MyBase.ZbalTree(sender, e)
        Dim item As DevExpress.Utils.Menu.DXMenuItem

        item = DirectCast(sender, DevExpress.Utils.Menu.DXMenuItem)

        If Not item.Tag Is Nothing Then
            Select Case CInt(item.Tag)

                Case 5

                Case 6
                    ZavolajEditOkno(HitInfol)

                Case 9
                    ZavolajNovyPripad(HitInfol, False)
                Case 10
                    ZavolajNovyPripad(HitInfol, True)

                Case 7
                    If Not VolajuciPanel Is Nothing Then
                        If Not HitInfol.Node Is Nothing Then
                            If Not HitInfol.Node.Tag Is Nothing Then
                                Dim lOid As Guid = DirectCast(HitInfol.Node.Tag, Guid)
                                Dim r As Integer
                                ' LocateByValue gives a data-source index, negative when the Oid
                                ' is not in the grid; it is turned into a row handle before
                                ' focusing and selecting.
                                r = VolajuciPanel.GridView.LocateByValue("Oid", lOid)
                                If r >= 0 Then
                                    VolajuciPanel.GridView.FocusedRowHandle = VolajuciPanel.GridView.GetRowHandle(r)
                                    VolajuciPanel.GridView.SelectRow(VolajuciPanel.GridView.GetRowHandle(r))
                                End If

                            End If

                        End If

                    End If

            End Select
        End If

    End Sub

    ''' <summary>
    ''' A double-click off any node gives a hit with no node, so DajPripad returns Nothing and no
    ''' form opens.
    ''' </summary>
    Private Sub bTreeList1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles bTreeList1.MouseDoubleClick
        Dim hi As TreeListHitInfo = DirectCast(sender, TreeList).CalcHitInfo(New Point(e.X, e.Y))

        ZavolajEditOkno(hi)
    End Sub


    ''' <summary>
    ''' The user first chooses a case type; its integer value goes to the edit form in PomParam. For
    ''' a sub-case the parent is the case in ktoBolFocused, passed in PomGuid.
    ''' </summary>
    Private Sub ZavolajNovyPripad(hi As TreeListHitInfo, ByVal podprojekt As Boolean)
        FocusedObj = DajPripad(hi.Node)

        Dim novypripad As tPripad = Nothing
        Dim FP As New FormParam(oAplikaciaWin.AplikaciaData.ROT.Aplikacia, "")

        If podprojekt Then
            FP.PomGuid = CType(ktoBolFocused, tPripad).Oid
        End If

        Dim frm As New FormVyberNovehoPripadu(Nothing, oAplikaciaWin.AplikaciaData)

        Dim VysledokDlg As DialogResult

        VysledokDlg = frm.ShowDialog()

        If VysledokDlg = DialogResult.OK Then
            FP.PomParam = CInt(frm.TypPripadu).ToString()

            oAplikaciaWin.MainForm.SpustEditOknoEditObj(Nothing, Nothing, oAplikaciaWin,
                                          Nothing, EditMod.NewStart, GetType(tPripad),
                                          novypripad, "", FP, SpolFunES.DajPripadEditFormType(frm.TypPripadu, oAplikaciaWin.AplikaciaData),
                                          Nothing, True)

            ' When novypripad is set after the edit form, it becomes the focus. lProjekt is
            ' cleared so AddNodeParent rebuilds the whole tree, after the calling grid is
            ' refreshed.
            If Not novypripad Is Nothing Then
                FocusedObj = novypripad
                ktoBolFocused = FocusedObj

                lProjekt = Nothing

                If Not VolajuciPanel Is Nothing Then
                    VolajuciPanel.RefreshGrid()
                End If

                AddNodeParent()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens the edit form matching the case's type; nothing happens when the node has no case.
    ''' </summary>
    Private Sub ZavolajEditOkno(hi As TreeListHitInfo)
        ktoBolFocused = DajPripad(hi.Node)

        If Not ktoBolFocused Is Nothing Then
            oAplikaciaWin.MainForm.SpustEditOknoEditObj(ktoBolFocused, Nothing, oAplikaciaWin,
                                                     Nothing, EditMod.EditStart, Nothing,
                                                     Nothing, "", Nothing, SpolFunES.DajPripadEditFormType(CType(ktoBolFocused, tPripad).Typ, oAplikaciaWin.AplikaciaData),
                                                     Nothing, True)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the focused node's case for re-focusing, then reloads; the nodes are rebuilt only if
    ''' the root changed.
    ''' </summary>
    Private Sub BarButtonItemRefresh_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRefresh.ItemClick
        If Not bTreeList1.FocusedNode Is Nothing Then
            ktoBolFocused = DajPripad(bTreeList1.FocusedNode)
        End If

        AddNodeParent()
    End Sub

    ''' <summary>
    ''' Reads the Guid stored in the node Tag and loads the case by key through uow; Nothing for a
    ''' missing node or Tag.
    ''' </summary>
    Private Function DajPripad(ByVal lNode As TreeListNode) As tPripad
        Dim lGuid As Guid
        Dim retval As tPripad
        retval = Nothing
        If Not lNode Is Nothing Then
            If Not lNode.Tag Is Nothing Then
                lGuid = lNode.Tag
                retval = uow.GetObjectByKey(Of tPripad)(lGuid)

            End If
        End If

        Return retval
    End Function

    ''' <summary>
    ''' Extra bar items, including refresh, are hidden for this panel.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        BarSubItemDalsie.Visibility = BarItemVisibility.Never
        BarButtonItemKoniec.Visibility = BarItemVisibility.Never
        BarButtonItemRefresh.Visibility = BarItemVisibility.Never
        NechcemNacitavatPohlady = True
    End Sub
    

    ''' <summary>
    ''' Every selection change moves focus back to the bold node of FocusedObj.
    ''' </summary>
    Private Sub bTreeList1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bTreeList1.SelectionChanged
        ShowNode(BoldNode)
    End Sub
    
End Class
End Namespace
