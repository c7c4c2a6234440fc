' Shows a card's component structure as a tree and fills in each node's unit price, quantity,
' total and material value. InitPanel must run first: it sets the main card, the multiplier
' `pocet` and the top-level component collection that every rebuild reads. AddNodeParent throws
' the tree away and rebuilds it recursively in a fresh unit of work, starting from the main card,
' through AddNodeKartu and AddNodeKomponenty. Each edit, delete, new component, refresh or
' batch-size toggle ends with that rebuild. Focus is restored afterwards through guids saved
' before the nodes are cleared. Context menu items carry an eTreeMenu tag and are dispatched in
' ZbalTree against the hit info saved when the menu opened.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Fenrevel
Public Class uPanelKomponentTree
    Inherits ObneDor.Fw.Win.uPanelFreeTree
    ''' <summary>
    ''' Unit of work owned by the panel. It is disposed and replaced on every rebuild, so the
    ''' objects in the tree's tags belong to the latest one only.
    ''' </summary>
    Dim uow As UnitOfWorkEcoSun
    Private HlavnaKarta As tKarta
    Private VolajuciPanel As ObneDor.Fw.Win.uPanelGrid
    Dim prvyKrat As Boolean
    Public Nadpis As String = ""
    Dim parentForRootNodes As TreeListNode = Nothing
    ''' <summary>
    ''' Price parameters attached to the unit of work as its PomocnyObjekt. AddNodeKartu overwrites
    ''' the store fields on this single shared instance for each non-set, non-product card.
    ''' </summary>
    Dim _lParametrePreCeny As CenyNaKarte
    ''' <summary>
    ''' Both guids start as fresh random values, so no node matches them on the first build and
    ''' nothing gets refocused.
    ''' </summary>
    Private FocusedGuid As Guid = Guid.NewGuid()
    Dim FocusedParentGuid As Guid = Guid.NewGuid()
    ''' <summary>
    ''' Set during a rebuild when a new node matches both saved guids; stays Nothing when no node
    ''' matches.
    ''' </summary>
    Dim focusedNode As TreeListNode
    ''' <summary>
    ''' Quantity multiplier passed to the product price and material calculations. It holds either
    ''' VyrobokPocet or VyrobokPocetOptimalny of the main card.
    ''' </summary>
    Dim pocet As Decimal = 0
    ''' <summary>
    ''' Components shown directly under the root node. They may differ from the main card's own
    ''' collection.
    ''' </summary>
    Dim Komponenty As XPCollectionSun(Of tKomponentar)

#Region "nastavovacie veci"
    ''' <summary>
    ''' The order of adding fixes the StateImageIndex values used in AddNodeKartu: 1 for Sada, 2 for
    ''' VÝROBOK, 3 for other cards and 4 for a cycle.
    ''' </summary>
    Private Sub PripravObrazky()
        ImageList1.Images.Add(My.Resources.katalog)
        ImageList1.Images.Add(My.Resources.SkladKomis)
        ImageList1.Images.Add(My.Resources.SkladNeskl)
        ImageList1.Images.Add(My.Resources.sklad)
        ImageList1.Images.Add(My.Resources.Action_Close)
    End Sub
#End Region

#Region "Inicializacne veci"
    ''' <summary>
    ''' The fields must be set in this order, because AddNodeParent reads HlavnaKarta, pocet and
    ''' Komponenty.
    ''' </summary>
    Public Sub InitPanel(ByVal lfocusedObj As tKarta, ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lpanel As ObneDor.Fw.Win.uPanelGrid)
        HlavnaKarta = lfocusedObj
        pocet = HlavnaKarta.VyrobokPocet
        VolajuciPanel = lpanel
        Me.AplikaciaWin = lAplikaciaWin
        Me.HlavnyTreeList = bTreeList1
        ' When called from the production order item grid with a row focused, the root shows that
        ' item's components instead of the card's own.
        If TypeOf VolajuciPanel Is ObneDor.EcoSun.Win.Fenrevel.uPanelGridVpPol AndAlso VolajuciPanel.FocusedObject IsNot Nothing Then
            Komponenty = CType(VolajuciPanel.FocusedObject, ObneDor.EcoSun.Data.tVyrobnyPrikazPol).Komponenty
        Else
            Komponenty = HlavnaKarta.Komponenty
        End If

        bTreeList1.Inicializuj(AplikaciaWin)
        AddNodeParent()
        prvyKrat = True
    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree. It recreates the unit of work and price parameters, saves the
    ''' focus, clears the nodes, recurses from the root and then restores focus and column layout.
    ''' </summary>
    Private Sub AddNodeParent()

        If _lParametrePreCeny IsNot Nothing Then
            _lParametrePreCeny = Nothing
        End If
        ' A new unit of work per rebuild makes the tree re-read data committed elsewhere, for
        ' example by the edit dialogs.
        If uow IsNot Nothing Then
            uow.Dispose()
            uow = Nothing
        End If
        uow = New UnitOfWorkEcoSun(Me.AplikaciaData)

        _lParametrePreCeny = New CenyNaKarte(False)
        _lParametrePreCeny.ZaDatum = Now
        _lParametrePreCeny.CenaVypocet = eDphVypocet.Nepočítať
        uow.PomocnyObjekt = _lParametrePreCeny

        focusedNode = Nothing
        ' The root card is fetched again by Oid so that every object in the tree comes from the
        ' new unit of work.
        Dim rootKartulocal As tKarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Oid = ? ", HlavnaKarta.Oid))
        ' The focused node's guid and its parent's guid must be read before ClearNodes destroys
        ' the nodes.
        If bTreeList1.FocusedNode IsNot Nothing Then
            FocusedGuid = bTreeList1.FocusedNode.Tag.oid
            If bTreeList1.FocusedNode.ParentNode IsNot Nothing Then
                FocusedParentGuid = bTreeList1.FocusedNode.ParentNode.Tag.oid
            End If
        End If

        If ktoBolFocused Is Nothing Then
            ktoBolFocused = rootKartulocal
        End If

        bTreeList1.ClearNodes()
        PripravObrazky()
        bTreeList1.StateImageList = ImageList1
        ' Passing Nothing as the component marks the root. AddNodeKartu then uses quantity 1 and
        ' price type Kalkulačná, and AddNodeKomponenty uses the panel's Komponenty.
        AddNodeKartu(parentForRootNodes, rootKartulocal, Nothing)

        If focusedNode IsNot Nothing Then
            bTreeList1.FocusedNode = focusedNode
        End If

        bTreeList1.FixedLineWidth = 1
        bTreeList1.OptionsView.AutoWidth = True

        ' Numeric columns are right-aligned.
        bTreeList1.Columns("Cena").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        bTreeList1.Columns("Cena").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        bTreeList1.Columns("CenaSpolu").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        bTreeList1.Columns("CenaSpolu").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        bTreeList1.Columns("Kusy").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        bTreeList1.Columns("Kusy").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        bTreeList1.Columns("Material").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        bTreeList1.Columns("Material").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far


        bTreeList1.ExpandAll()
        bTreeList1.EndUpdate()

    End Sub

    ''' <summary>
    ''' Adds one node and returns its total, which is unit price times quantity. The node tag is the
    ''' component when one is given, otherwise the card. Sets and products recurse into their
    ''' components before their own values are filled in.
    ''' </summary>
    Private Function AddNodeKartu(ByVal lparentForRootNodes As TreeListNode, ByVal _Karta As tKarta, ByVal _komponent As tKomponentar) As Decimal
        Dim KomponentNode As TreeListNode

        KomponentNode = bTreeList1.AppendNode(New Object() {String.Format("{0} - ({1})", _Karta.KatalogCisloNazov, _Karta.Sklad.Cislo), "", ""}, lparentForRootNodes, CType(IIf(_komponent IsNot Nothing, _komponent, _Karta), Object))

        Dim SumaZaNode1 As Decimal = 0
        Dim PocetKusov As Decimal = 1
        ' Both the node's guid and its parent's guid must match. This tells apart the same
        ' component shown under different parents. The root, having no parent, is never refocused
        ' this way.
        If CType(KomponentNode.Tag.oid, Guid) = FocusedGuid Then
            If lparentForRootNodes IsNot Nothing AndAlso CType(lparentForRootNodes.Tag.oid, Guid) = FocusedParentGuid Then
                focusedNode = KomponentNode
            End If
        End If

        If _Karta.Typ = eTypKarty.Sada Then
            KomponentNode.StateImageIndex = 1
        ElseIf _Karta.Typ = eTypKarty.VÝROBOK Then
            KomponentNode.StateImageIndex = 2
        Else
            KomponentNode.StateImageIndex = 3
        End If
        Dim _cena As Decimal
        Dim AkaCena As eCenaKomponentu
        Dim SplneMnozstvoMaterialu As Decimal
        ' The card is checked against the node's ancestors. On a match, recursion stops and the
        ' branch returns 0, so a cyclic structure cannot recurse endlessly.
        If zistizacyklenie(lparentForRootNodes, _Karta) Then
            'znalost zacyklenia
            KomponentNode.StateImageIndex = 4
            KomponentNode.SetValue(bTreeList1.Columns("Rozpis").AbsoluteIndex, "problém zacyklenia")
            Return 0

        Else
            ' The price of a set or product comes from VyrobokCena through AddNodeKomponenty. If
            ' it has no components, _cena stays 0 and the total is 0.
            If _Karta.Typ = eTypKarty.Sada Or _Karta.Typ = eTypKarty.VÝROBOK Then
                If _Karta.Komponenty.Count > 0 Then
                    _cena = AddNodeKomponenty(KomponentNode, _Karta, _komponent)
                End If
                If _komponent IsNot Nothing Then
                    PocetKusov = _komponent.Mnozstvo
                    AkaCena = _komponent.AkaCena
                Else
                    AkaCena = eCenaKomponentu.Kalkulačná
                    PocetKusov = 1
                End If

            Else
                ' Any other card takes its unit price from the component record. As the root it
                ' gets price 0 and quantity 1.
                _lParametrePreCeny.OidSkladu = _Karta.Sklad.Oid
                _lParametrePreCeny.SkladNeviazany = _Karta.Sklad.Neviazany

                PocetKusov = 1
                If _komponent IsNot Nothing Then
                    AkaCena = _komponent.AkaCena
                    PocetKusov = _komponent.Mnozstvo
                    _cena = _komponent.Cena
                Else
                    AkaCena = eCenaKomponentu.Kalkulačná
                End If

            End If
            ' The total uses the unrounded price; only the shown unit price is rounded. Example:
            ' quantity 3 and price 2.5 give Rozpis "3 x 2.50000 = 7.50000".
            SumaZaNode1 = _cena * PocetKusov
            _cena = Math.Round(_cena, 6)
            ' The material value is calculated for pocet times this node's quantity. With pocet 10
            ' and quantity 3, VyrobokCenaMaterial gets 30.
            SplneMnozstvoMaterialu = _Karta.VyrobokCenaMaterial(pocet * PocetKusov)
            KomponentNode.SetValue(bTreeList1.Columns("Rozpis").AbsoluteIndex, String.Format("{0} x {1:n5} = {2:n5}", PocetKusov, _cena, SumaZaNode1))
            KomponentNode.SetValue(bTreeList1.Columns("Cena").AbsoluteIndex, String.Format("{0:n5}", _cena))
            KomponentNode.SetValue(bTreeList1.Columns("CenaSpolu").AbsoluteIndex, String.Format("{0:n5}", SumaZaNode1)) 'suma za vsety kuysy.  Sum
            KomponentNode.SetValue(bTreeList1.Columns("Kusy").AbsoluteIndex, String.Format("{0:n5}", PocetKusov))
            KomponentNode.SetValue(bTreeList1.Columns("AkaCena").AbsoluteIndex, String.Format("{0}", AkaCena.ToString))
            KomponentNode.SetValue(bTreeList1.Columns("Material").AbsoluteIndex, String.Format("{0:n5}", SplneMnozstvoMaterialu))
            Return SumaZaNode1
        End If

    End Function

    ''' <summary>
    ''' Walks up from the given node. A tKarta tag is compared by Oid, a tKomponentar tag by its
    ''' Komponent's Oid, and the first match returns True. A node with a tag of any other type ends
    ''' the walk with False.
    ''' </summary>
    Private Function zistizacyklenie(ByVal lNodus As TreeListNode, ByVal _Karta As tKarta) As Boolean
        'ide kus rekurzie hore.  Treba zistit ci som uz v tejto karte nebol

        Dim vysledok As Boolean = False
        If lNodus IsNot Nothing And _Karta IsNot Nothing Then
            If TypeOf lNodus.Tag Is tKarta Then
                If CType(lNodus.Tag, tKarta).Oid = _Karta.Oid Then
                    vysledok = True
                Else
                    If lNodus.ParentNode IsNot Nothing Then
                        vysledok = zistizacyklenie(lNodus.ParentNode, _Karta)
                    End If
                End If
            ElseIf TypeOf lNodus.Tag Is tKomponentar Then
                If CType(lNodus.Tag, tKomponentar).Komponent.Oid = _Karta.Oid Then
                    vysledok = True
                Else
                    If lNodus.ParentNode IsNot Nothing Then
                        vysledok = zistizacyklenie(lNodus.ParentNode, _Karta)
                    End If
                End If
            End If
        End If
        Return vysledok
    End Function

    ''' <summary>
    ''' Adds a child node for each component, then returns the card's VyrobokCena for pocet times
    ''' the component quantity. With pocet 10 and quantity 2 that is VyrobokCena(20). The children's
    ''' returned totals are not summed.
    ''' </summary>
    Private Function AddNodeKomponenty(ByVal lparentForRootNodes As TreeListNode, ByVal _Karta As tKarta, ByVal _komponent As tKomponentar) As Decimal
        Dim kolekcia As XPCollectionSun(Of tKomponentar) = _Karta.Komponenty
        ' For the root, the panel's Komponenty replaces the card's own collection.
        If _komponent Is Nothing Then
            kolekcia = Komponenty
        End If
        Dim Komponent As tKomponentar
        For Each Komponent In kolekcia
            AddNodeKartu(lparentForRootNodes, Komponent.Komponent, Komponent)
        Next

        Return _Karta.VyrobokCena(pocet * If(_komponent Is Nothing, 1, _komponent.Mnozstvo))
    End Function

    ''' <summary>
    ''' Any node whose tagged object has the main card's Oid is drawn bold. An unfinished tUloha row
    ''' gets a MistyRose background.
    ''' </summary>
    Private Sub Treelist1_CustomDrawNodeCell(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.CustomDrawNodeCellEventArgs) Handles bTreeList1.CustomDrawNodeCell
        If e.Node.Tag IsNot Nothing Then
            Dim nTag As Object = e.Node.Tag
            If HlavnaKarta.Oid.Equals(nTag.oid) Then

                e.Appearance.ForeColor = Color.Black
                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Handled = False
            End If
            If TypeOf nTag Is tUloha Then
                If nTag.Dokoncene = False Then
                    e.Appearance.BackColor = Color.MistyRose
                    e.Appearance.ForeColor = Color.Black
                End If
            End If

        End If
    End Sub

    Private Sub BTreeList1_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.PopupMenuShowingEventArgs) Handles bTreeList1.PopupMenuShowing
        ZobrazPopupMenu(sender, e)
    End Sub

    ''' <summary>
    ''' The hit info is kept in HitInfol because ZbalTree later acts on it, after the menu has
    ''' closed. Nothing is added when the click is not on a node.
    ''' </summary>
    Public Overloads Sub ZobrazPopupMenu(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.PopupMenuShowingEventArgs)
        Dim strom As TreeList = CType(sender, TreeList)
        odkazTreeList1 = bTreeList1
        HitInfol = strom.CalcHitInfo(e.Point)
        If HitInfol.Node Is Nothing Then
            Return
        End If
        Dim objectType As String = "object"
        Dim isCustomObject As Boolean = False
        Dim ImageDXMenuItem As DevExpress.Utils.Menu.DXMenuItem = Nothing
        Dim ImageUcet As Bitmap = Nothing
        Dim menu As DevExpress.XtraTreeList.Menu.TreeListMenu = e.Menu


        If HitInfol.Node.Tag IsNot Nothing Then
            ' Component-only items. Any tagged node also gets "Otvoriť kartu".
            If TypeOf HitInfol.Node.Tag Is tKomponentar Then
                Dim nodus As tKomponentar = CType(HitInfol.Node.Tag, tKomponentar)

                ImageDXMenuItem = New DevExpress.Utils.Menu.DXMenuItem("Otvoriť komponent", AddressOf ZbalTree)
                ImageDXMenuItem.Tag = eTreeMenu.OtvorKomponent
                ImageDXMenuItem.Image = My.Resources.katalog
                menu.Items.Add(ImageDXMenuItem)

                ImageDXMenuItem = New DevExpress.Utils.Menu.DXMenuItem("Nový komponent", AddressOf ZbalTree)
                ImageDXMenuItem.Tag = eTreeMenu.NovyKomponent
                ImageDXMenuItem.Image = My.Resources.Action_New
                menu.Items.Add(ImageDXMenuItem)

                ImageDXMenuItem = New DevExpress.Utils.Menu.DXMenuItem("Odstrániť komponent", AddressOf ZbalTree)
                ImageDXMenuItem.Tag = eTreeMenu.VymazKomponent
                ImageDXMenuItem.Image = My.Resources.delete_16x16
                menu.Items.Add(ImageDXMenuItem)

                ' The subtree item appears only for a set or product that has at least one
                ' component.
                If (nodus.Komponent.Typ = eTypKarty.Sada Or nodus.Komponent.Typ = eTypKarty.VÝROBOK) And nodus.Komponent.Komponenty.Count > 0 Then
                    ImageDXMenuItem = New DevExpress.Utils.Menu.DXMenuItem("Ukázať komponentárový strom", AddressOf ZbalTree)
                    ImageDXMenuItem.Tag = eTreeMenu.UkazKompStrom
                    ImageDXMenuItem.Image = My.Resources.TreeView
                    menu.Items.Add(ImageDXMenuItem)

                End If
            End If
            ImageDXMenuItem = New DevExpress.Utils.Menu.DXMenuItem("Otvoriť kartu", AddressOf ZbalTree)
            ImageDXMenuItem.Tag = eTreeMenu.OtvorKartu
            ImageDXMenuItem.Image = My.Resources.sklad
            menu.Items.Add(ImageDXMenuItem)


        End If

        ' The base class adds its common tree items, all routed to ZbalTree as well.
        ZobrazPopupMenuPreTree(ImageDXMenuItem, menu, AddressOf ZbalTree)



    End Sub

    ''' <summary>
    ''' The base class handles the click first. Then the item's Tag, cast to Integer, picks the
    ''' panel's action. Items without a tag, or with an unlisted value, do nothing here.
    ''' </summary>
    Public Overrides Sub ZbalTree(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.ZbalTree(sender, e)
        Dim changeCaptionItem As DevExpress.Utils.Menu.DXMenuItem = CType(sender, DevExpress.Utils.Menu.DXMenuItem)

        If changeCaptionItem.Tag IsNot Nothing Then
            Select Case CInt(changeCaptionItem.Tag)
                Case eTreeMenu.OtvorKartu
                    ZavolajEditOkno(HitInfol, True)
                Case eTreeMenu.OtvorKomponent
                    ZavolajEditOkno(HitInfol, False)
                Case eTreeMenu.VymazKomponent
                    VymazKomponenet(HitInfol)
                Case eTreeMenu.NovyKomponent
                    NovyKomponent(HitInfol)
                Case eTreeMenu.UkazKompStrom
                    UkazKompStrom(HitInfol)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Opens the component's card in its own modal tree dialog, then rebuilds this tree to show any
    ''' changes made there.
    ''' </summary>
    Private Sub UkazKompStrom(ByVal hi As TreeListHitInfo)
        If hi.Node IsNot Nothing Then
            If hi.Node.Tag IsNot Nothing Then
                Dim origObj As Object = hi.Node.Tag
                If TypeOf (origObj) Is tKomponentar Then
                    Dim Karta As tKarta = CType(hi.Node.Tag, tKomponentar).Komponent
                    Dim dialog As New GridKomponentTree(AplikaciaWin, Karta, Nothing)
                    dialog.ShowDialog()
                    AddNodeParent()

                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' A double click opens the clicked node's own object, so a component row opens the component
    ''' record, not its card.
    ''' </summary>
    Private Sub bTreeList1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bTreeList1.MouseDoubleClick
        Dim hi As TreeListHitInfo = CType(sender, DevExpress.XtraTreeList.TreeList).CalcHitInfo(New Point(e.X, e.Y))
        ZavolajEditOkno(hi, False)
    End Sub

    ''' <summary>
    ''' The new component goes under the clicked component's Vyrobok, so it becomes a sibling of the
    ''' clicked node.
    ''' </summary>
    Private Sub NovyKomponent(ByVal hi As TreeListHitInfo)
        If hi.Node IsNot Nothing Then
            If hi.Node.Tag IsNot Nothing Then
                Dim origObj As Object = hi.Node.Tag
                If TypeOf (origObj) Is tKomponentar Then
                    origObj = CType(hi.Node.Tag, tKomponentar).Vyrobok
                    NovyKomponenet(origObj)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The delete is committed in the component's own unit of work after confirmation. The tree is
    ''' rebuilt whenever the node has a tag, even if the user declined.
    ''' </summary>
    Private Sub VymazKomponenet(ByVal hi As TreeListHitInfo)
        If hi.Node IsNot Nothing Then
            If hi.Node.Tag IsNot Nothing Then
                Dim origObj As Object = hi.Node.Tag
                If TypeOf (origObj) Is tKomponentar Then
                    Dim Komp = CType(hi.Node.Tag, tKomponentar)
                    If Info.Yn($"Naozaj vymazať komponentu {Komp.Komponent.KatalogCisloNazov} !") Then
                        Komp.Delete()
                        Komp.Uow.CommitChanges()
                    End If

                End If
                AddNodeParent()

            End If
        End If

    End Sub

    ''' <summary>
    ''' With lenkartu set, a component node opens its Komponent card; otherwise the tag object
    ''' itself is edited. The tree is rebuilt after the edit window returns.
    ''' </summary>
    Private Sub ZavolajEditOkno(ByVal hi As TreeListHitInfo, ByVal lenkartu As Boolean)
        If hi.Node IsNot Nothing Then
            If hi.Node.Tag IsNot Nothing Then
                Dim origObj As Object = hi.Node.Tag
                If lenkartu Then
                    If TypeOf (origObj) Is tKomponentar Then
                        origObj = CType(hi.Node.Tag, tKomponentar).Komponent
                    End If
                End If
                Dim src As XPObjectObneDor = Nothing
                ObneDor.Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(origObj, Nothing, AplikaciaWin, Nothing, EditMod.EditovatExistujuciObjekt, Nothing, src, "", Nothing, Nothing, Nothing, True)
                AddNodeParent()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the focused object in ktoBolFocused before the rebuild.
    ''' </summary>
    Private Sub BarButtonItemRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRefresh.ItemClick

        If bTreeList1.FocusedNode IsNot Nothing Then

            Dim focusedObj = bTreeList1.FocusedNode.Tag
            If focusedObj IsNot Nothing Then
                ktoBolFocused = CType(focusedObj, XPObjectObneDor)
            End If

        End If

        AddNodeParent()
    End Sub

#End Region


    ''' <summary>
    ''' The new button is inserted at the front of Bar2 only at runtime, not in the designer.
    ''' </summary>
    Private Sub uPanelGridOrganizacia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If (Not Systemove.IsDesignMode) Then
            Dim linkBarButtonItemFox As BarItemLink
            linkBarButtonItemFox = Me.Bar2.ItemLinks.Insert(0, Me.BarButtonItemNovy)
            linkBarButtonItemFox.UserPaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Standard
        End If
    End Sub

    ''' <summary>
    ''' Uses a separate unit of work, and the parent card is fetched into it so the new component
    ''' references an object from the same session. Commit is False, so changes are saved here only
    ''' when the dialog returns OK; otherwise nothing is committed and the tree is not rebuilt.
    ''' </summary>
    Private Sub NovyKomponenet(ByVal PridelenaKarta As tKarta)

        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)

        Dim novyParam As EditDetailParametre = New EditDetailParametre
        novyParam.Commit = False
        novyParam.AplikaciaWin = AplikaciaWin
        novyParam.EditMod = EditMod.NovyObjekt
        novyParam.Uow = uow
        novyParam.UseMyUow = True
        novyParam.PanelGrid = Nothing
        novyParam.PomocnyObjekt = Nothing
        novyParam.ParentObject = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Oid=?", PridelenaKarta.Oid))
        novyParam.VolalRodic = True
        novyParam.EditObjectType = GetType(tKomponentar)
        Dim ekn As EditKartaKomponent = New EditKartaKomponent(novyParam)
        If ekn.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ekn.EditUnitOfWork.CommitChanges()
            AddNodeParent()
        End If
    End Sub

    ''' <summary>
    ''' The parent card comes from the focused node: a card directly, or the Vyrobok of a component.
    ''' With no suitable focus nothing happens.
    ''' </summary>
    Private Sub BarButtonItemNovy_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNovy.ItemClick
        Dim karta As tKarta = Nothing

        If bTreeList1.FocusedNode IsNot Nothing Then
            Dim focusedObj As Object = bTreeList1.FocusedNode.Tag
            If TypeOf focusedObj Is tKarta Then
                karta = DirectCast(focusedObj, tKarta)
            ElseIf TypeOf focusedObj Is tKomponentar Then
                karta = CType(focusedObj, tKomponentar).Vyrobok
            End If
        End If
        If karta Is Nothing Then
            Exit Sub
        End If

        NovyKomponenet(karta)



    End Sub

    ''' <summary>
    ''' Zero material values are shown as empty cells.
    ''' </summary>
    Private Sub bTreeList1_CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs) Handles bTreeList1.CustomColumnDisplayText
        If e.Column.Name = "Material" Then
            If CDec(e.Value) = 0 Then
                e.DisplayText = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches the multiplier between the normal and optimal batch size and rebuilds, so every
    ''' price and material value is recalculated.
    ''' </summary>
    Private Sub RepositoryItemCheckEditOptimDavka_CheckedChanged(sender As Object, e As EventArgs) Handles RepositoryItemCheckEditOptimDavka.CheckedChanged
        If CBool(BarEditItemOptimalnaDavka.EditValue) Then
            pocet = HlavnaKarta.VyrobokPocetOptimalny
        Else
            pocet = HlavnaKarta.VyrobokPocet
        End If

        AddNodeParent()
    End Sub
End Class
End Namespace
