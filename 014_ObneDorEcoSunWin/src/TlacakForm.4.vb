' Runs the print dialog's interactive side. Three tree tabs (all reports, current reports,
' favourites) pick a report, and the print, preview, designer, print-with-selection and export
' buttons each send a request to the active parameter object. Tab Shown handlers build each tree
' once, guarded by the UzPrepol flags, and later only re-apply the focused item through
' PrepniAktualne. The right-click handler stores the clicked node in NodePopup, and every
' context-menu handler reads that shared field, so MouseUp must run before them. Custom reports
' and favourites are kept in the paired item and node dictionaries of oTlacakObjekt, which the
' tree changes here keep in step.
Option Explicit On
Option Strict On
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraBars

Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Diagram.Core.Themes
Imports System.ComponentModel
Imports DevExpress.XtraPrinting
Imports DevExpress.Spreadsheet

Partial Public Class TlacakForm
    Inherits bXtraFormEcoSun

#Region "Poprepájanie node, Random Node, skrytné node"

    ''' <summary>
    ''' Chooses a start node from the given helper's dictionary: first the NastaveniePoStarte key,
    ''' otherwise the PrvyVzozname key. If one is found, its TlacakTreeItem tag goes to
    ''' PrepniAktualne for that helper's tree. The focus and expand steps at the end work on
    ''' oNodeHelper, not on the lAktivnyNode argument.
    ''' </summary>
    Private Sub Poprepinaj(lAktivnyNode As TlacakNodeHelper)

        Dim lNode As TreeListNode = Nothing

        If lAktivnyNode.ZoznamNode.ContainsKey(lAktivnyNode.NastaveniePoStarte) Then
            lNode = lAktivnyNode.ZoznamNode(lAktivnyNode.NastaveniePoStarte)
        Else

            ' The -1 value is replaced by 100000 inside the helper object itself, so later calls
            ' with the same helper see 100000.
            If lAktivnyNode.PrvyVzozname = -1 Then
                lAktivnyNode.PrvyVzozname = 100000
            End If

            If lAktivnyNode.ZoznamNode.ContainsKey(lAktivnyNode.PrvyVzozname) Then
                lNode = lAktivnyNode.ZoznamNode(lAktivnyNode.PrvyVzozname)
            End If

        End If

        ' If neither key exists, lNode stays Nothing and no item is switched, but the focus and
        ' visibility steps below still run.
        If lNode IsNot Nothing Then
            'práve iba prepínač
            PrepniAktualne(DirectCast(lNode.Tag, TlacakTreeItem), lAktivnyNode.TreeList, False)

        End If

        ' PrepniNod ignores keys that are not in the dictionary, so a missing start key only
        ' leaves focus unchanged.
        PrepniNod(oNodeHelper.NastaveniePoStarte)
        NastavViditelnostStromu()
    End Sub


    ''' <summary>
    ''' Acts only when OtvorNodeCislo is positive; zero or a negative value leaves the tree
    ''' untouched. In Poprepinaj this runs after PrepniNod, so the node opened here takes focus over
    ''' the start node.
    ''' </summary>
    Public Overridable Sub NastavViditelnostStromu()
        'ekpandni ak treba
        If oNodeHelper.OtvorNodeCislo > 0 Then
            ExpandNod(oNodeHelper.OtvorNodeCislo, True)
            PrepniNod(oNodeHelper.OtvorNodeCislo)
        End If

    End Sub


    ''' <summary>
    ''' Looks the key up in oNodeHelper.ZoznamNode and ignores a missing key or a Nothing entry.
    ''' True expands the node and False collapses it.
    ''' </summary>
    Public Sub ExpandNod(koho As Integer, ZapVyp As Boolean)
        If oNodeHelper.ZoznamNode.ContainsKey(koho) Then
            Dim lnode = oNodeHelper.ZoznamNode(koho)
            If lnode IsNot Nothing Then
                lnode.Expanded = ZapVyp
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same key guard as ExpandNod, then makes the node the focused node of the helper's
    ''' TreeList.
    ''' </summary>
    Public Sub PrepniNod(koho As Integer)
        If oNodeHelper.ZoznamNode.ContainsKey(koho) Then
            Dim lnode = oNodeHelper.ZoznamNode(koho)
            If lnode IsNot Nothing Then
                oNodeHelper.TreeList.SetFocusedNode(lnode)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same key guard, then shows the node (True) or hides it (False).
    ''' </summary>
    Private Sub SchovajNod(koho As Integer, ZapVyp As Boolean)
        If oNodeHelper.ZoznamNode.ContainsKey(koho) Then
            Dim lnode = oNodeHelper.ZoznamNode(koho)
            If lnode IsNot Nothing Then
                lnode.Visible = ZapVyp
            End If
        End If
    End Sub

#End Region

#Region "Tlacitka"

#Region " Tlac"


    ''' <summary>
    ''' Sends a direct-print request. AktualneParametre is preferred and AktualneParametreZgridu is
    ''' used only when the first is Nothing, so at most one of them prints; if both are Nothing,
    ''' nothing happens. Preview, designer, print-with-selection and export follow the same pattern
    ''' and differ only in the eTypTlace value.
    ''' </summary>
    Private Sub TlacTlacitko()

        ' Every print path calls LostPage on the helper parameters before Tlac; the
        ' null-conditional skips the call when no helper object is set.
        AktualnePomocneParametre?.LostPage()

        If AktualneParametre IsNot Nothing Then
            AktualneParametre.Tlac(AktivnyTypParametrov, eTypTlace.TlacitPriamo)
        ElseIf AktualneParametreZgridu IsNot Nothing Then
            AktualneParametreZgridu.Tlac(AktivnyTypParametrov, eTypTlace.TlacitPriamo)
        End If

    End Sub

    ''' <summary>
    ''' Wired to cmdTlacimTlacakom, whatever the handler's name suggests.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdTlacimTlacakom.Click
        TlacTlacitko()
    End Sub

#End Region


#Region "Menenie nodov a tabov"

    ''' <summary>
    ''' Shown can fire for a tab page that is not selected, so the name comparison exits unless
    ''' GroupVsetky is the selected page. The first show builds the nodes; later shows only re-apply
    ''' the focused item.
    ''' </summary>
    Private Sub GroupVsetky_Shown(sender As Object, e As EventArgs) Handles GroupVsetky.Shown

        If Not (CType(GroupTreeListy.SelectedTabPage, DevExpress.XtraLayout.BaseLayoutItem).Name.Equals(GroupVsetky.Name)) Then Exit Sub

        ZmenAktivnyNode(eTlacakZalozka.Všetky)

        If Not UzPrepolSpolocne Then
            UzPrepolSpolocne = True
            UrobNodes(oNodeHelper)

        Else

            ' Passing the already focused item back through PrepniAktualne re-applies it for this
            ' tab without rebuilding the tree.
            Dim ltrItemV As TlacakTreeItem = CType(TreeListVsetky.FocusedNode.Tag, TlacakTreeItem)
            PrepniAktualne(ltrItemV, TreeListVsetky, False)
            TreeListVsetky.Select()

        End If

    End Sub


    ''' <summary>
    ''' Also exits while pTlacakParametreEcoSun.Panel is Nothing. Both branches set
    ''' AktivnyTypParametrov to PodlaGridu, so print requests made while this tab is active pass the
    ''' grid-based type.
    ''' </summary>
    Private Sub GroupAktualne_Shown(sender As Object, e As EventArgs) Handles GroupAktualne.Shown

        If Not (CType(GroupTreeListy.SelectedTabPage, DevExpress.XtraLayout.BaseLayoutItem).Name.Equals(GroupAktualne.Name)) Then Exit Sub

        If pTlacakParametreEcoSun.Panel Is Nothing Then Exit Sub

        'urob menenie aktivneho nodu!
        ZmenAktivnyNode(eTlacakZalozka.Aktuálne)

        If Not UzPrepolAktualne Then
            AktivnyTypParametrov = eGroupNastavenieTlace.PodlaGridu
            UzPrepolAktualne = True
            UrobNodes(oNodeHelper)
            ' Focus treba vynutit - inak sa nesprava spravne!
            GroupNastavenia.SelectedTabPageIndex = 0

        Else
            AktivnyTypParametrov = eGroupNastavenieTlace.PodlaGridu
            ' On a repeat show the tree may have no focused node; the re-apply is then skipped,
            ' but the tree still gets keyboard focus.
            If TreeListAktualne.FocusedNode IsNot Nothing Then
                Dim ltrItemA As TlacakTreeItem = CType(TreeListAktualne.FocusedNode.Tag, TlacakTreeItem)
                PrepniAktualne(ltrItemA, TreeListAktualne, False)

            End If
            TreeListAktualne.Select()

        End If


    End Sub

    ''' <summary>
    ''' Besides the selected-page check, it exits when the favourites tab is hidden
    ''' (LayoutVisibility.Never), so a hidden tab never builds its nodes.
    ''' </summary>
    Private Sub GroupOblubene_Shown(sender As Object, e As EventArgs) Handles GroupOblubene.Shown

        If Not (CType(GroupTreeListy.SelectedTabPage, DevExpress.XtraLayout.BaseLayoutItem).Name.Equals(GroupOblubene.Name)) Then Exit Sub

        If GroupOblubene.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub

        ZmenAktivnyNode(eTlacakZalozka.Obľúbené)

        If Not UzPrepolOblubene Then
            UzPrepolOblubene = True
            UrobNodes(oNodeHelper)

        Else

            If TreeListOblubene.FocusedNode IsNot Nothing Then
                Dim ltrItemV As TlacakTreeItem = CType(TreeListOblubene.FocusedNode.Tag, TlacakTreeItem)
                PrepniAktualne(ltrItemV, TreeListOblubene, False)
                TreeListOblubene.Select()
            End If


        End If

    End Sub


    ''' <summary>
    ''' Opens the designer through the same routing as printing. The designer kind comes from
    ''' oTypExportuRpt.TypDesigneru, which the designer menu items set; any value other than
    ''' RibbonDesigner uses the plain Designer type.
    ''' </summary>
    Private Sub BSimpleButtonDesigner_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDesigner.Click

        AktualnePomocneParametre?.LostPage()

        Dim lTypTlace As eTypTlace = eTypTlace.Designer
        If oTypExportuRpt.TypDesigneru = TypExportuRpt.eTypDesigneru.RibbonDesigner Then
            lTypTlace = eTypTlace.DesignerRibon
        End If

        If AktualneParametre IsNot Nothing Then
            AktualneParametre.Tlac(AktivnyTypParametrov, lTypTlace)
        ElseIf AktualneParametreZgridu IsNot Nothing Then
            AktualneParametreZgridu.Tlac(AktivnyTypParametrov, lTypTlace)
        End If


    End Sub

#End Region


#Region "Nahľad - preview TOTO"

    ''' <summary>
    ''' Sends a preview request (eTypTlace.Report). It is also triggered by a double-click or by
    ''' Enter in any of the three trees.
    ''' </summary>
    Private Sub PreviewTlacitko()

        AktualnePomocneParametre?.LostPage()

        If AktualneParametre IsNot Nothing Then
            AktualneParametre.Tlac(AktivnyTypParametrov, eTypTlace.Report)
        ElseIf AktualneParametreZgridu IsNot Nothing Then
            AktualneParametreZgridu.Tlac(AktivnyTypParametrov, eTypTlace.Report)
        End If

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles cmdNahlad.Click
        PreviewTlacitko()
    End Sub

#End Region

#End Region

#Region "Pravy Button a popupy"

    ''' <summary>
    ''' Shared by all three trees. A right click hit-tests the cursor, focuses the hit node and
    ''' shows a menu. Clicking empty space exits with NodePopup left as Nothing. The favourites tree
    ''' has its own menu; the other two share PopupMenuVsetky, whose items are shown or hidden for
    ''' the clicked node.
    ''' </summary>
    Private Sub TreeListVsetky_MouseUp(sender As Object, e As MouseEventArgs) Handles TreeListVsetky.MouseUp, TreeListAktualne.MouseUp, TreeListOblubene.MouseUp

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Dim atree As TreeList = CType(sender, TreeList)
            Dim pt As Point = atree.PointToClient(System.Windows.Forms.Control.MousePosition)
            Dim hi As TreeListHitInfo = atree.CalcHitInfo(pt)
            ' NodePopup keeps the last right-clicked node for the menu item handlers, which act on
            ' it after the menu closes.
            NodePopup = hi.Node

            If NodePopup Is Nothing Then
                Exit Sub
            End If

            ' Focusing the node makes the selection match the node the menu will act on.
            atree.FocusedNode = NodePopup

            If atree Is TreeListOblubene Then
                PopupMenuOblubene.ShowPopup(Cursor.Position)
            Else
                Dim lTlacakTree As TlacakTreeItem
                ' When the node has no Tag, the three visibilities below keep whatever the
                ' previous right click set.
                If NodePopup.Tag IsNot Nothing Then
                    lTlacakTree = CType(NodePopup.Tag, TlacakTreeItem)

                    If nechcemOblubene Then
                        BarBtnPridatDoOblubenych.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    Else
                        BarBtnPridatDoOblubenych.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

                    End If

                    ' Only MaVlastne items offer adding a custom report and only jeVlastny items
                    ' offer deleting one; an item in state Nic shows neither.
                    If lTlacakTree.TypStav = eTypStav.MaVlastne Then
                        BarButtonItemPridajNovyVlastny.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    Else
                        BarButtonItemPridajNovyVlastny.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    End If

                    If lTlacakTree.TypStav = eTypStav.jeVlastny Then
                        BarButtonItemDelVlastny.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    Else
                        BarButtonItemDelVlastny.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    End If

                End If

                PopupMenuVsetky.ShowPopup(Cursor.Position)
            End If


        End If


    End Sub

    ''' <summary>
    ''' Opens FormPridajVlastneRpx, and shows it only when PrazdneJe is False. On OK with a
    ''' non-Nothing record, the record is registered under the clicked item's ParentIndex, and the
    ''' new item is added to the all-reports and current-reports trees. The dialog is disposed on
    ''' every path, including when it is never shown.
    ''' </summary>
    Public Sub pridavamVlastne(lTlacakTree As TlacakTreeItem, akyreport As String)

        Dim t As New FormPridajVlastneRpx(AplikaciaWin, lTlacakTree, oTlacakObjekt, akyreport)

        If t.PrazdneJe = False Then

            If t.ShowDialog = DialogResult.OK Then

                Dim ltrVlastneItemNe As TlacakTreeItem

                Dim lZnVlastne As tZoznamRepX = t.ltZaznamRepX

                If lZnVlastne Is Nothing Then

                Else
                    ltrVlastneItemNe = oTlacakObjekt.PridajtZoznamRepX(lZnVlastne, lTlacakTree.ParentIndex)

                    Dim NodeKop As TreeListNode
                    Dim NodeParent As TreeListNode

                    ' A tree gets the new node only if the new index is found by this check after
                    ' PridajtZoznamRepX. The parent node is looked up by the new item's
                    ' ParentIndex.
                    If oTlacakObjekt.ZoznamNodeVsetky.ContainsKey(ltrVlastneItemNe.Index) Then

                        NodeParent = oTlacakObjekt.ZoznamNodeVsetky.Item(ltrVlastneItemNe.ParentIndex)
                        If NodeParent IsNot Nothing Then
                            NodeKop = TreeListVsetky.NodePridaj(oTlacakObjekt.ZoznamVsetky.Item(ltrVlastneItemNe.Index), NodeParent, False)
                            NodeParent.Expanded = True
                            ' Storing the created node under its index lets
                            ' BarButtonItemDelVlastny find and delete it later.
                            oTlacakObjekt.ZoznamNodeVsetky(ltrVlastneItemNe.Index) = NodeKop
                        End If


                    End If

                    If oTlacakObjekt.ZoznamAktualne.ContainsKey(ltrVlastneItemNe.Index) Then

                        NodeParent = oTlacakObjekt.ZoznamNodeAktualne.Item(ltrVlastneItemNe.ParentIndex)
                        If NodeParent IsNot Nothing Then
                            NodeKop = TreeListAktualne.NodePridaj(oTlacakObjekt.ZoznamAktualne.Item(ltrVlastneItemNe.Index), NodeParent, False)
                            NodeParent.Expanded = True
                            oTlacakObjekt.ZoznamNodeAktualne(ltrVlastneItemNe.Index) = NodeKop
                        End If


                    End If

                End If
            End If

        End If

        t.Dispose()

    End Sub

#Region "obľúbené"
    ''' <summary>
    ''' Adds the right-clicked item to favourites. A node with children whose state is Nic is
    ''' refused with a warning. For example, a folder with three reports in state Nic is refused,
    ''' but a node with children in state MaVlastne passes. An index already in ZoznamNodeOblubene
    ''' is skipped, so an item is not added twice. New nodes go under the node stored at key -900 in
    ''' the favourites dictionary.
    ''' </summary>
    Private Sub BarBtnPridatDoOblubenych_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnPridatDoOblubenych.ItemClick

        'oblubene iba jednotky;
        If NodePopup Is Nothing Then Exit Sub

        Dim lTrItem As TlacakTreeItem = CType(NodePopup.Tag, TlacakTreeItem)

        If NodePopup.Nodes.Count > 0 And lTrItem.TypStav = eTypStav.Nic Then
            Info.Vystraha("Do obľúbených je možné pridať len konkrétne zostavy, nie skupiny")
            Exit Sub
        End If


        If Not oTlacakObjekt.ZoznamNodeOblubene.ContainsKey(lTrItem.Index) Then
            Dim NodeParent As TreeListNode = oTlacakObjekt.ZoznamNodeOblubene(-900)
            Dim NodeKop As TreeListNode = TreeListOblubene.NodePridaj(lTrItem, NodeParent, True)
            NodeParent.Expanded = True

        End If

    End Sub


    ''' <summary>
    ''' Refuses to remove a node that still has children, so a group must be emptied first. Deletion
    ''' happens only in the tree control; this handler does not change the favourites dictionaries.
    ''' </summary>
    Private Sub BarBtnOdstranit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnOdstranit.ItemClick

        If NodePopup.Nodes.Count > 0 Then
            Info.Vystraha("Skupinu je možné odstrániť, Len keď je prázdna")
            Exit Sub
        End If

        TreeListOblubene.DeleteNode(NodePopup)

    End Sub

    ''' <summary>
    ''' Info.ZadajText returns the entered name through lMeno; an empty or cancelled name adds
    ''' nothing. Group keys grow downward from the smallest existing key. For example, with keys
    ''' -900, -901 and 5, the new group gets -902. The group is added at the root (parent Nothing).
    ''' </summary>
    Private Sub BarBtnNovaSkupina_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnNovaSkupina.ItemClick

        Dim lMeno As String = String.Empty
        Info.ZadajText("Nová skupina", "Názov", lMeno, "", False)

        If Not String.IsNullOrEmpty(lMeno) Then

            Dim lCislo As Integer = oTlacakObjekt.ZoznamNodeOblubene.Keys.Min() - 1
            oTlacakObjekt.pridajRiadokOblubene(lCislo, 0, lMeno)
            TreeListOblubene.NodePridaj(oTlacakObjekt.ZoznamOblubene.Item(lCislo), Nothing, False)

        End If

    End Sub

    Private Sub BarBtnPremenovatSkupinu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnPremenovatSkupinu.ItemClick

        Dim lTrItem As TlacakTreeItem = CType(NodePopup.Tag, TlacakTreeItem)

        ' Only items with a negative Index, which is how group keys are made in BarBtnNovaSkupina,
        ' may be renamed; zero or positive indexes get a warning.
        If lTrItem.Index < 0 Then
            ' bude sa to pokúšať premenovať , dáme sem kontrolu - lebo na otvorne to nemá byť možné a ani tu.. 
        Else
            Info.Vystraha("Premenovať je možné len skupiny")
            Exit Sub

        End If

        Dim lMeno As String = String.Empty

        Info.ZadajText("Premenovanie skupiny", "Nový názov", lMeno, "", False)

        If Not String.IsNullOrEmpty(lMeno) Then
            ' The new name is written to column 0 of the node only; the TlacakTreeItem behind it
            ' is not changed here.
            NodePopup.SetValue(0, lMeno)
        End If

    End Sub


    ''' <summary>
    ''' Resets favourites: the tree is cleared, oTlacakObjekt refills the default favourites
    ''' (NaplnDefaultOblubene with True), and VytvorStrom rebuilds the nodes for oNodeHelper.
    ''' </summary>
    Private Sub BarBtnObnovit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnObnovit.ItemClick

        TreeListOblubene.ClearNodes()
        oTlacakObjekt.NaplnDefaultOblubene(True)
        VytvorStrom(oNodeHelper)

    End Sub



#Region "Drag and drop"

    ''' <summary>
    ''' Allows Move only when there is a dragged node, there is a node under the cursor, and they
    ''' differ. Dropping onto empty space or onto the dragged node itself gives None.
    ''' </summary>
    Private Function GetDragDropEffect(tl As TreeList, dragNode As TreeListNode) As DragDropEffects
        Dim pt As Point = tl.PointToClient(System.Windows.Forms.Control.MousePosition)
        Dim node As TreeListNode = tl.CalcHitInfo(pt).Node
        Return If((dragNode Is Nothing OrElse node Is Nothing OrElse dragNode Is node), DragDropEffects.None, DragDropEffects.Move)
    End Function

    ''' <summary>
    ''' Recomputes the effect on every DragOver, so the cursor shows whether the current point is a
    ''' valid target.
    ''' </summary>
    Private Sub treeList1_DragOver(sender As Object, e As DragEventArgs) Handles TreeListOblubene.DragOver
        Dim dragNode As TreeListNode = TryCast(e.Data.GetData(GetType(TreeListNode)), TreeListNode)
        e.Effect = GetDragDropEffect(TryCast(sender, TreeList), dragNode)
    End Sub

    ''' <summary>
    ''' e.X and e.Y are screen coordinates, so they are converted to client coordinates before the
    ''' hit test. A root-level target becomes the new parent; a deeper target hands over its own
    ''' parent, so the dragged node becomes its sibling.
    ''' </summary>
    Private Sub treeList1_DragDrop(sender As Object, e As DragEventArgs) Handles TreeListOblubene.DragDrop
        Dim tl As TreeList = TryCast(sender, TreeList)
        Dim pt As Point = tl.PointToClient(New Point(e.X, e.Y))

        Dim dragNode As TreeListNode = TryCast(e.Data.GetData(GetType(TreeListNode)), TreeListNode)
        Dim node As TreeListNode = tl.CalcHitInfo(pt).Node ' toto je cieľový, a ak NULL? tak Root ale node.parentNode

        Dim lParent As TreeListNode

        If node.Level = 0 Then
            'klasicky sa skončí pri root - level = 0
            lParent = node
        Else
            lParent = node.ParentNode

        End If

        ' Root-level nodes (groups) are never reparented; they are only reordered by the
        ' SetNodeIndex call below.
        If dragNode.Level <> 0 Then
            tl.MoveNode(dragNode, lParent)

        End If

        ' Puts the dragged node at the target's current position among its new siblings.
        tl.SetNodeIndex(dragNode, tl.GetNodeIndex(node))
        e.Effect = DragDropEffects.None
    End Sub

    ''' <summary>
    ''' Uses the focused node as the dragged node. Image index -1 shows no drag image where a drop
    ''' is not allowed; index 1 is used where it is.
    ''' </summary>
    Private Sub treeList1_CalcNodeDragImageIndex(sender As Object, e As CalcNodeDragImageIndexEventArgs) Handles TreeListOblubene.CalcNodeDragImageIndex

        Dim lTree As TreeList = TryCast(sender, TreeList)
        If GetDragDropEffect(lTree, lTree.FocusedNode) = DragDropEffects.None Then
            e.ImageIndex = -1
        Else
            e.ImageIndex = 1
        End If

    End Sub

#End Region


#End Region

#End Region

#Region "Procedury , funkcie"

#Region "Shown form"
    ''' <summary>
    ''' After preparation, the preview button takes keyboard focus, so Enter on the open form starts
    ''' a preview.
    ''' </summary>
    Private Sub TlacakForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        'tu zavoláme zakladne prepinanie
        PripravPriShown()

        cmdNahlad.Select()

    End Sub


    ''' <summary>
    ''' Marks the form as shown, saves the current cursor in saveCursor and clears NeprepinajNic
    ''' before switching to LAke in the simple parameter tree list.
    ''' </summary>
    Private Sub PripravPriShown()

        UzJeShown = True
        saveCursor = Cursor.Current
        ' prepiname

        NeprepinajNic = False

        PrepniAktualne(LAke, lbTreeListSimpleParametre, False)

    End Sub

    ''' <summary>
    ''' NechcemGroupVsetky hides the all-reports tab completely; otherwise the tab is always
    ''' visible.
    ''' </summary>
    Private Sub SkryGroupVsetky()
        If NechcemGroupVsetky Then
            GroupVsetky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            GroupVsetky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

    End Sub


#End Region

    ''' <summary>
    ''' Sets the same flags as PripravPriShown without the form being shown. It switches to the
    ''' OtvorNodeCisloAktualne item in the all-reports tree with the third flag True, but only when
    ''' the list exists and contains that key.
    ''' </summary>
    Private Sub PripravPreBezShown()

        UzJeShown = True
        NeprepinajNic = False

        If oTlacakObjekt.ZoznamVsetky IsNot Nothing AndAlso oTlacakObjekt.ZoznamVsetky.ContainsKey(oTlacakObjekt.OtvorNodeCisloAktualne) Then
            PrepniAktualne(oTlacakObjekt.ZoznamVsetky(oTlacakObjekt.OtvorNodeCisloAktualne), TreeListVsetky, True)
        End If


    End Sub


#Region "Nahľad a tlác"

#Region "Tlač s výberom"

    ''' <summary>
    ''' Sends a print request that offers a choice (TlacitZVyberom), with the same helper, form and
    ''' grid order as the other print paths.
    ''' </summary>
    Private Sub TlaczVyberomTlacitko()

        AktualnePomocneParametre?.LostPage()

        If AktualneParametre IsNot Nothing Then
            AktualneParametre.Tlac(AktivnyTypParametrov, eTypTlace.TlacitZVyberom)
        ElseIf AktualneParametreZgridu IsNot Nothing Then
            AktualneParametreZgridu.Tlac(AktivnyTypParametrov, eTypTlace.TlacitZVyberom)
        End If


    End Sub

    Private Sub BSimpleButtonVyberTlace_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVyberTlace.Click
        TlaczVyberomTlacitko()
    End Sub
#End Region

#Region "Export do"


    ''' <summary>
    ''' Sends an export request. The format and the send-by-email mode are read from oTypExportuRpt,
    ''' which the export menu items set.
    ''' </summary>
    Private Sub ExportTlacitko()

        AktualnePomocneParametre?.LostPage()

        If AktualneParametre IsNot Nothing Then
            AktualneParametre.Tlac(AktivnyTypParametrov, eTypTlace.ExportTo)
        ElseIf AktualneParametreZgridu IsNot Nothing Then
            AktualneParametreZgridu.Tlac(AktivnyTypParametrov, eTypTlace.ExportTo)
        End If


    End Sub

    Private Sub DropDownButtonExport_Click(sender As Object, e As EventArgs) Handles DropDownButtonExport.Click
        ExportTlacitko()

    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Hands the add-custom request to ChcemPridatVlastne on the active parameter object,
    ''' preferring the form parameters over the grid ones.
    ''' </summary>
    Private Sub BarButtonItemPridajNovyVlastny_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPridajNovyVlastny.ItemClick

        If AktualneParametre IsNot Nothing Then
            AktualneParametre.ChcemPridatVlastne()
        ElseIf AktualneParametreZgridu IsNot Nothing Then
            AktualneParametreZgridu.ChcemPridatVlastne()
        End If

    End Sub

    ''' <summary>
    ''' Deletes a custom report only when the right-clicked item is jeVlastny. After OdstranVlastne,
    ''' each of the three trees is cleaned the same way: delete the node, then drop the index from
    ''' the node dictionary and from the item dictionary. The item dictionary is cleaned only inside
    ''' the node branch, and a tree that never held the item is skipped by ContainsKey.
    ''' </summary>
    Private Sub BarButtonItemDelVlastny_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDelVlastny.ItemClick

        Dim lTlacakTree As TlacakTreeItem
        lTlacakTree = CType(NodePopup.Tag, TlacakTreeItem)

        If lTlacakTree.TypStav = eTypStav.jeVlastny Then

            oTlacakObjekt.OdstranVlastne(lTlacakTree)

            If oTlacakObjekt.ZoznamNodeVsetky.ContainsKey(lTlacakTree.Index) Then
                TreeListVsetky.DeleteNode(oTlacakObjekt.ZoznamNodeVsetky(lTlacakTree.Index))
                oTlacakObjekt.ZoznamNodeVsetky.Remove(lTlacakTree.Index)
                If oTlacakObjekt.ZoznamVsetky.ContainsKey(lTlacakTree.Index) Then
                    oTlacakObjekt.ZoznamVsetky.Remove(lTlacakTree.Index)
                End If
            End If

            If oTlacakObjekt.ZoznamNodeAktualne.ContainsKey(lTlacakTree.Index) Then
                TreeListAktualne.DeleteNode(oTlacakObjekt.ZoznamNodeAktualne(lTlacakTree.Index))
                oTlacakObjekt.ZoznamNodeAktualne.Remove(lTlacakTree.Index)
                If oTlacakObjekt.ZoznamAktualne.ContainsKey(lTlacakTree.Index) Then
                    oTlacakObjekt.ZoznamAktualne.Remove(lTlacakTree.Index)
                End If
            End If

            If oTlacakObjekt.ZoznamNodeOblubene.ContainsKey(lTlacakTree.Index) Then
                TreeListOblubene.DeleteNode(oTlacakObjekt.ZoznamNodeOblubene(lTlacakTree.Index))
                oTlacakObjekt.ZoznamNodeOblubene.Remove(lTlacakTree.Index)
                If oTlacakObjekt.ZoznamOblubene.ContainsKey(lTlacakTree.Index) Then
                    oTlacakObjekt.ZoznamOblubene.Remove(lTlacakTree.Index)

                End If
            End If

        End If


    End Sub

#Region "Koniec"

    Private Sub ukonc()


        KoncimOkno()

    End Sub

    ''' <summary>
    ''' Unlike the print paths, which call only one parameter object, closing saves the values of
    ''' both the form and the grid parameter objects, after LostPage on the helper.
    ''' </summary>
    Private Sub KoncimOkno()

        AktualnePomocneParametre?.LostPage()
        AktualneParametre?.HodnotyUlozVsetky()
        AktualneParametreZgridu?.HodnotyUlozVsetky()

    End Sub

#End Region

#Region "Helpery"

#Region "Export"

#End Region

#End Region


#Region "Uz netreba buttony .. Dve a pol tlačidla... rozmienné"

    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click

    End Sub

#End Region

    ''' <summary>
    ''' Builds one line per parameter object that is set (grid, then form, then helper) and shows
    ''' them in an Info.Oznam message. For example, with only AktualneParametre set, the message is
    ''' that object's Name, " - ", and its NazovPreHodnoty.
    ''' </summary>
    Private Sub LabelZostava_Click(sender As Object, e As EventArgs) Handles LabelZostava.Click

        Dim lName As String = String.Empty

        If AktualneParametreZgridu IsNot Nothing Then
            lName += AktualneParametreZgridu.Name + " - " + AktualneParametreZgridu.NazovPreHodnoty + vbNewLine
        End If

        If AktualneParametre IsNot Nothing Then
            lName += AktualneParametre.Name + " - " + AktualneParametre.NazovPreHodnoty + vbNewLine
        End If

        If AktualnePomocneParametre IsNot Nothing Then
            lName += AktualnePomocneParametre.Name + vbNewLine
        End If

        Info.Oznam(lName)

    End Sub


#Region "Ikonky pre export to"

    ''' <summary>
    ''' Uses two modes chosen by SendEmail. In export mode the items show export glyphs, the verb is
    ''' save or open according to NeotvaratPoExporte, and the toggle item offers email. In send mode
    ''' the items show send glyphs, the verb is send, and the toggle item offers save or open
    ''' according to the same user setting.
    ''' </summary>
    Private Sub nastavIkonyExportu()

        Dim lKuda As String = String.Empty

        If oTypExportuRpt.SendEmail = False Then
            Me.BarButtonExpPdF.Glyph = My.Resources.exporttopdf_16x16

            Me.BarButtonExpXls.Glyph = My.Resources.exporttoxlsx_16x16
            Me.BarButtonExpWord.Glyph = My.Resources.exporttortf_16x16

            If AplikaciaData.NastaveniaFw.Uzivatel.NeotvaratPoExporte Then
                lKuda = "Uložiť"
            Else
                lKuda = "Otvoriť"
            End If
            Me.BarButtonPosielanieExportu.Caption = "Poslať emailom"
            Me.BarButtonPosielanieExportu.Glyph = My.Resources.Mail_Attach

        Else

            Me.BarButtonExpPdF.Glyph = My.Resources.sendpdf_16x16

            Me.BarButtonExpXls.Glyph = My.Resources.sendxlsx_16x16
            Me.BarButtonExpWord.Glyph = My.Resources.SendRTF_16x16

            If AplikaciaData.NastaveniaFw.Uzivatel.NeotvaratPoExporte Then
                Me.BarButtonPosielanieExportu.Caption = "Uložiť súbor"
                Me.BarButtonPosielanieExportu.Glyph = My.Resources.Action_Save
            Else
                Me.BarButtonPosielanieExportu.Caption = "Otvoriť súbor"
                Me.BarButtonPosielanieExportu.Glyph = My.Resources.MenuBar_Open
            End If


            lKuda = "Poslať"
        End If

        ' The drop-down reuses the glyph just assigned to the matching menu item, so this block
        ' must stay after the glyph assignments above. For example, SendEmail True with XLSX shows
        ' the send-xlsx glyph and the text "Poslať Xlsx".
        Dim lIkonaExportTo As Image = Nothing
        Dim lTypExport As String = String.Empty

        Select Case oTypExportuRpt.TypExportTo

            Case TypExportuRpt.eTypExportType.PDF
                lIkonaExportTo = Me.BarButtonExpPdF.Glyph
                lTypExport = "Pdf"

            Case TypExportuRpt.eTypExportType.RichText
                lIkonaExportTo = Me.BarButtonExpWord.Glyph
                lTypExport = "Rtf"

            Case TypExportuRpt.eTypExportType.XLSX
                lIkonaExportTo = Me.BarButtonExpXls.Glyph
                lTypExport = "Xlsx"

            ' An unknown export type falls back to the PDF glyph with an empty type text, so the
            ' caption is only the verb followed by a space.
            Case Else
                lIkonaExportTo = Me.BarButtonExpPdF.Glyph
        End Select


        Me.DropDownButtonExport.Image = lIkonaExportTo
        Me.DropDownButtonExport.Text = lKuda + " " + lTypExport


    End Sub

    ''' <summary>
    ''' Flips SendEmail between true and false and redraws the export icons and captions to match.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonPosielanieExportu.ItemClick

        If oTypExportuRpt.SendEmail = False Then
            oTypExportuRpt.SendEmail = True

        Else
            oTypExportuRpt.SendEmail = False
        End If

        nastavIkonyExportu()

    End Sub

    ''' <summary>
    ''' Shared by the three format items; each item's Tag holds its eTypExportType. An item without
    ''' a Tag changes nothing.
    ''' </summary>
    Private Sub BarButtonExpPdF_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonExpPdF.ItemClick,
        BarButtonExpWord.ItemClick, BarButtonExpXls.ItemClick

        If e.Item.Tag IsNot Nothing Then
            oTypExportuRpt.TypExportTo = CType(e.Item.Tag, TypExportuRpt.eTypExportType)

            nastavIkonyExportu()
        End If


    End Sub

#End Region


#Region "Designer"
    ''' <summary>
    ''' Shared by both designer items; each Tag holds an eTypDesigneru value, which
    ''' BSimpleButtonDesigner_Click reads on its next click.
    ''' </summary>
    Private Sub BarButtonItemRibbonDesigner_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemClasicDesigner.ItemClick, BarButtonItemRibbonDesigner.ItemClick

        If e.Item.Tag IsNot Nothing Then
            oTypExportuRpt.TypDesigneru = CType(e.Item.Tag, TypExportuRpt.eTypDesigneru)

            nastavIkonyDesigneru()

        End If

    End Sub

    ''' <summary>
    ''' Copies the glyph of the chosen designer item onto the designer button; any other value falls
    ''' back to the classic designer glyph.
    ''' </summary>
    Private Sub nastavIkonyDesigneru()

        Dim lIkonadesigneru As Image = Nothing
        Dim lTypdesigneru As String = String.Empty

        Select Case oTypExportuRpt.TypDesigneru

            Case TypExportuRpt.eTypDesigneru.ClasicDesigner
                lIkonadesigneru = Me.BarButtonItemClasicDesigner.Glyph
                lTypdesigneru = "Klasic"

            Case TypExportuRpt.eTypDesigneru.RibbonDesigner
                lIkonadesigneru = Me.BarButtonItemRibbonDesigner.Glyph
                lTypdesigneru = "Ribbon"

            Case Else
                lIkonadesigneru = Me.BarButtonItemClasicDesigner.Glyph

        End Select

        Me.BSimpleButtonDesigner.Image = lIkonadesigneru

    End Sub
#End Region


#End Region


    ''' <summary>
    ''' A double-click in any of the three trees starts a preview of the focused report.
    ''' </summary>
    Private Sub TreeListVsetky_DoubleClick(sender As Object, e As EventArgs) Handles TreeListVsetky.DoubleClick, TreeListAktualne.DoubleClick, TreeListOblubene.DoubleClick
        PreviewTlacitko()
    End Sub

    ''' <summary>
    ''' Reacts on KeyUp, so the preview starts when Enter is released.
    ''' </summary>
    Private Sub TreeListVsetky_KeyUp(sender As Object, e As KeyEventArgs) Handles TreeListVsetky.KeyUp, TreeListAktualne.KeyUp, TreeListOblubene.KeyUp
        If e.KeyCode = Keys.Return Then
            PreviewTlacitko()
        End If
    End Sub

    ''' <summary>
    ''' First copies DatumZistovaniaStavu to the report parameters unless it equals Nothing, which
    ''' is its default value. It then exits on a null or DBNull selection. Aktuálny sets today in
    ''' the editor and Date.Now in the user setting and the report, then hides the editor. Žiadny
    ''' clears all three and hides the editor. Vlastný only shows and enables the editor, so the
    ''' date itself comes from what the user enters.
    ''' </summary>
    Private Sub BLookUpEditTypVyberu_SelectedIndexChanged(Sender As Object, e As EventArgs) Handles BImageComboBoxEditEnumDatumuTlace.SelectedIndexChanged

        If DatumZistovaniaStavu <> Nothing Then
            objtParametreReport.DatumZistovaniaStavu = DatumZistovaniaStavu
        End If

        If IsDBNull(BImageComboBoxEditEnumDatumuTlace.EditValue) Or BImageComboBoxEditEnumDatumuTlace.EditValue Is Nothing Then

            Exit Sub

        End If

        Select Case CType(BImageComboBoxEditEnumDatumuTlace.EditValue, eTlacDaumuNaTlacovke)

            Case eTlacDaumuNaTlacovke.Aktuálny
                'default funkcie
                BDateEditDatumTlace.EditValue = Today
                VlastnyUow.AplikaciaDataEcoSun.Nastavenia.Uzivatel.DatumNaTlacovke = Date.Now

                'Nastavim obja tlace ktovy posielam do oAktivnaNadradenaForma.AktualnyparametreReport.DatumTlace
                'ak su rózne != tak premente vo formulari, vyber, zgrid
                objtParametreReport.DatumTlace = Date.Now

                BLayoutControlItemDatumTlace.ContentVisible = False
            Case eTlacDaumuNaTlacovke.Žiadny
                BDateEditDatumTlace.EditValue = Nothing
                BLayoutControlItemDatumTlace.ContentVisible = False
                VlastnyUow.AplikaciaDataEcoSun.Nastavenia.Uzivatel.DatumNaTlacovke = Nothing

                objtParametreReport.DatumTlace = Nothing

            Case eTlacDaumuNaTlacovke.Vlastný
                BLayoutControlItemDatumTlace.ContentVisible = True
                BDateEditDatumTlace.Enabled = True

        End Select

    End Sub


End Class
