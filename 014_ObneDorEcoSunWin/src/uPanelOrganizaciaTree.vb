' Builds a read-only tree of everything linked to one focused record: its organisation with
' branches, people, addresses, contact numbers, devices, cases, tasks and attachments. InitPanel
' stores the focused object and caller, then AddNodeParent rebuilds the whole tree. AddNodeParent
' finds the owning organisation, or falls back to a case or task chain. It then calls the AddNode*
' helpers, which query one entity type each and call further helpers recursively for child
' records. Task counters and the focused-object reference are shared state that every rebuild
' resets or reloads. The context menu, double-click and Refresh handlers all end by calling
' AddNodeParent again, so the tree always reflects the current data.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Menu
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win.DetilOsoba
Imports System.Drawing
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class uPanelOrganizaciaTree
    Inherits uPanelFreeTree

    ''' <summary>
    ''' Created anew on every rebuild, so each rebuild reads fresh data; every collection queried
    ''' while building the tree uses this same unit of work.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Record the tree is centred on; AddNodeParent reloads it into the current unit of work so its
    ''' references belong to the same session as the listed records.
    ''' </summary>
    Private _focusedObj As XPObjectObneDor
    ''' <summary>
    ''' Grid panel that opened this tree; when set, it enables the menu item that jumps back to the
    ''' matching grid row and closes the form.
    ''' </summary>
    Private VolajuciPanel As uPanelGrid
    ''' <summary>
    ''' Tasks-only mode. InitPanel forces it on when SpolocneAppData.Zenrolia is set, whatever the
    ''' caller passed.
    ''' </summary>
    Private LenUlohy As Boolean = False
    ''' <summary>
    ''' Caption text built from a localised prefix plus the focused record's description; the final
    ''' value depends on the focused type.
    ''' </summary>
    Public Nadpis As String = String.Empty
    ''' <summary>
    ''' Stays Nothing, so organisation, case and task chains are added as top-level nodes.
    ''' </summary>
    Dim parentForRootNodes As TreeListNode = Nothing

    ''' <summary>
    ''' Task statistics accumulated by AddNodeUlohy across all recursion levels, including subtasks;
    ''' AddNodeParent resets them before each rebuild and shows them in the status bar afterwards.
    ''' </summary>
    Private PocUlohCelkom As Integer = 0
    Private PocUlohDokoncenych As Integer = 0
    Private PocUlohNeDokoncenych As Integer = 0

    ''' <summary>
    ''' The order of these images defines the StateImageIndex numbers used throughout: 0
    ''' organisation, 1 branch, 2 person, 3 address, 4 phone, 5 project case, 6 trade case, 7
    ''' service case, 8 task, 9 device, 10 activity, 11 fax, 12 shared-task header, 13 cases
    ''' caption, 14 attachment, 15 approval case, 16 order case.
    ''' </summary>
    Private Sub PripravObrazky()
        ImageList1.Images.Add(My.Resources.BO_Organization)
        ImageList1.Images.Add(My.Resources.Meeting)
        ImageList1.Images.Add(My.Resources.BO_Contact)
        ImageList1.Images.Add(My.Resources.BO_Address)
        ImageList1.Images.Add(My.Resources.BO_Phone)
        ImageList1.Images.Add(My.Resources.Project_Centre1)
        ImageList1.Images.Add(My.Resources.BO_servis)
        ImageList1.Images.Add(My.Resources.BO_Lead)
        ImageList1.Images.Add(My.Resources.BO_Task)
        ImageList1.Images.Add(My.Resources.BO_Product)
        ImageList1.Images.Add(My.Resources.document_text_ok)
        ImageList1.Images.Add(My.Resources.Mail1)
        ImageList1.Images.Add(My.Resources.BO_Task1)
        ImageList1.Images.Add(My.Resources.ProjektOP)
        ImageList1.Images.Add(My.Resources.Paper_Clip)
        ImageList1.Images.Add(My.Resources.document_check)
        ImageList1.Images.Add(My.Resources.zakazka)
    End Sub

    ''' <summary>
    ''' Entry point; the caller, the application object and the tree reference must be stored before
    ''' AddNodeParent runs, because AddNodeParent reads the application settings and the
    ''' unit-of-work factory through oAplikaciaWin.
    ''' </summary>
    Public Sub InitPanel(lfocusedObj As XPObjectObneDor, lAplikaciaWin As AplikaciaWin, lpanel As uPanelGrid, Optional lLenUlohy As Boolean = False)
        Me._focusedObj = lfocusedObj
        VolajuciPanel = lpanel
        LenUlohy = lLenUlohy
        Me.oAplikaciaWin = lAplikaciaWin
        HlavnyTreeList = bTreeList1
        If oAplikaciaWin.AplikaciaData.SpolocneAppData.Zenrolia Then LenUlohy = True
        AddNodeParent()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree. It decides which organisation the focused record belongs to and
    ''' sets Nadpis. If an organisation is found, it adds that organisation's subtree. Otherwise it
    ''' adds a case or task chain through AddNodeParentUlohy. Finally it expands all nodes and
    ''' writes the task count.
    ''' </summary>
    Private Sub AddNodeParent()
        uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        _focusedObj = uow.GetObjectByOid(_focusedObj)
        ' Only on the first build does the focused record become the focus target; later rebuilds
        ' keep whatever the double-click or Refresh handlers stored.
        If ktoBolFocused Is Nothing Then ktoBolFocused = _focusedObj

        PocUlohCelkom = 0
        PocUlohDokoncenych = 0
        PocUlohNeDokoncenych = 0

        Dim lorganizacia As tOrganizacia = Nothing

        ' The counters and tree are cleared before any node is added, so repeated rebuilds do not
        ' accumulate nodes or counts.
        bTreeList1.ClearNodes()

        ' Images are appended again on each rebuild; the first seventeen positions keep the order
        ' that the StateImageIndex values rely on.
        Call PripravObrazky()
        bTreeList1.StateImageList = ImageList1

        ' Organisation lookup per focused type: a branch uses its own organisation, and a person,
        ' device or case falls back to its branch's organisation. A case also tries its person,
        ' then the person's branch. A type not listed here leaves lorganizacia Nothing and adds no
        ' nodes.
        If TypeOf (_focusedObj) Is tPrevadzka Then
            lorganizacia = CType(_focusedObj, tPrevadzka).Organizacia
            Nadpis = MLString.ml_string(2494, "prevádzke ") & CType(_focusedObj, tPrevadzka).Nazov
        ElseIf TypeOf (_focusedObj) Is tOrganizacia Then
            lorganizacia = CType(_focusedObj, tOrganizacia)
            Nadpis = MLString.ml_string(2495, "organizácii ") & lorganizacia.Nazov
        ElseIf TypeOf (_focusedObj) Is tOsoba Then
            If (CType(_focusedObj, tOsoba).Organizacia IsNot Nothing) Then
                lorganizacia = CType(_focusedObj, tOsoba).Organizacia
            ElseIf CType(_focusedObj, tOsoba).Prevadzka IsNot Nothing Then
                lorganizacia = CType(_focusedObj, tOsoba).Prevadzka.Organizacia
            End If
            Nadpis = MLString.ml_string(2496, "osobe ") & CType(_focusedObj, tOsoba).CeleMeno
        ElseIf TypeOf (_focusedObj) Is tPripad Then
            If (CType(_focusedObj, tPripad).Organizacia IsNot Nothing) Then
                lorganizacia = CType(_focusedObj, tPripad).Organizacia
            ElseIf (CType(_focusedObj, tPripad).Prevadzka IsNot Nothing) Then
                lorganizacia = CType(_focusedObj, tPripad).Prevadzka.Organizacia
            ElseIf (CType(_focusedObj, tPripad).Osoba IsNot Nothing) Then
                If (CType(_focusedObj, tPripad).Osoba.Organizacia IsNot Nothing) Then
                    lorganizacia = CType(_focusedObj, tPripad).Osoba.Organizacia
                ElseIf (CType(_focusedObj, tPripad).Osoba.Prevadzka IsNot Nothing) Then
                    lorganizacia = CType(_focusedObj, tPripad).Osoba.Prevadzka.Organizacia
                End If
            End If

            ' In tasks-only mode a case never shows its organisation, only its own chain.
            ' AddNodeParentUlohy also runs for a case that has no organisation at all.
            If LenUlohy Then lorganizacia = Nothing

            If lorganizacia Is Nothing Then
                Call AddNodeParentUlohy()
            End If

            Nadpis = MLString.ml_string(2497, "prípadu ") & CType(_focusedObj, tPripad).Popis
        ElseIf TypeOf (_focusedObj) Is tZariadenie Then
            If CType(_focusedObj, tZariadenie).Organizacia IsNot Nothing Then
                lorganizacia = CType(_focusedObj, tZariadenie).Organizacia
            ElseIf CType(_focusedObj, tZariadenie).Prevadzka IsNot Nothing Then
                lorganizacia = CType(_focusedObj, tZariadenie).Prevadzka.Organizacia
            End If
            Nadpis = MLString.ml_string(2498, "zariadeniu ") & CType(_focusedObj, tZariadenie).CelyNazov
        ElseIf TypeOf (_focusedObj) Is tUloha Then
            ' A task is shown inside its organisation only when it has a direct Organizacia and
            ' tasks-only mode is off; otherwise only its case or task chain is shown.
            If LenUlohy Then
                Call AddNodeParentUlohy()
            Else
                lorganizacia = Nothing
                If CType(_focusedObj, tUloha).Organizacia IsNot Nothing Then
                    lorganizacia = CType(_focusedObj, tUloha).Organizacia
                Else
                    Call AddNodeParentUlohy()
                End If
            End If

            ' This overwrites the Nadpis that AddNodeParentUlohy set from Zadanie. An activity
            ' record (Uloha False) uses the activity log text, and a planned task uses its log
            ' text.
            With CType(_focusedObj, tUloha)
                If .Uloha = False Then
                    Nadpis = MLString.ml_string(2499, "úlohy ") & .LogStringAktivita
                Else
                    Nadpis = MLString.ml_string(2499, "úlohy ") & .LogString
                End If
            End With


        End If

        ' With the CC or SG setting, a focused task or case is shown under its organisation only
        ' through its case subtree (approval view). Any other focused type, or the default
        ' setting, gets the full organisation subtree.
        If lorganizacia IsNot Nothing Then
            If oAplikaciaWin.AplikaciaData.SpolocneAppData.CC Or oAplikaciaWin.AplikaciaData.SpolocneAppData.SG Then
                If TypeOf (_focusedObj) Is tUloha Then
                    Call AddNodeOrganizaciaSchvalovanie(parentForRootNodes, lorganizacia, CType(_focusedObj, tUloha).Pripad)
                ElseIf TypeOf (_focusedObj) Is tPripad Then
                    Call AddNodeOrganizaciaSchvalovanie(parentForRootNodes, lorganizacia, CType(_focusedObj, tPripad))
                Else
                    Call AddNodeOrganizacia(parentForRootNodes, lorganizacia)
                End If
            Else
                Call AddNodeOrganizacia(parentForRootNodes, lorganizacia)
            End If
        End If

        Me.bTreeList1.ExpandAll()


        Dim retnode As Boolean

        retnode = True

        bTreeList1.FixedLineWidth = 1
        bTreeList1.OptionsView.AutoWidth = True

        ' Pairs with the tree's update batching so the nodes appended above are painted once.
        bTreeList1.EndUpdate()

        ' The status text appears only when at least one task was added. For example, five tasks
        ' with two finished show five in total and three unfinished.
        If PocUlohCelkom > 0 Then
            Me.BarStaticItemText.Caption = String.Format(MLString.ml_string(2500, "Počet úloh: {0}, nedokončených: {1}"), PocUlohCelkom, PocUlohNeDokoncenych)
        Else
            Me.BarStaticItemText.Caption = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Adds the chain for a task or case that is shown without an organisation. A task with no case
    ''' is replaced by its topmost parent task, and that root is listed together with the other root
    ''' tasks of the same shared task. A task with a case, or a focused case, shows the whole case
    ''' subtree instead.
    ''' </summary>
    Private Sub AddNodeParentUlohy()
        Dim luloha As tUloha
        Dim lpripad As tPripad = Nothing

        If TypeOf (_focusedObj) Is tUloha Then
            luloha = CType(_focusedObj, tUloha)
            lpripad = luloha.Pripad

            If lpripad Is Nothing Then
                Dim lnadriadenauloha = luloha
                If luloha.NadUloha IsNot Nothing Then
                    lnadriadenauloha = najdiNadriadenuUlohu(luloha)
                End If
                ' Selects the root task itself plus every task that shares its SpolocnaUloha and
                ' has no parent. AddNodeUlohy later groups these under one shared-task header.
                Dim llCriteriaOperatorParse As CriteriaOperator = CriteriaOperator.Parse("Oid = ? or ( SpolocnaUloha = ? and isnull(NadUloha) )", lnadriadenauloha, lnadriadenauloha.SpolocnaUloha)

                ' lpripad is Nothing in this branch, so the attachment criteria is built with a
                ' null case parameter.
                Call AddNodePrilohy(parentForRootNodes, CriteriaOperator.Parse("Pripad = ?", lpripad))
                ' podulohy False attaches the tasks directly to the top level without an "Úlohy"
                ' caption node.
                Call AddNodeUlohy(parentForRootNodes, llCriteriaOperatorParse, False)
            End If


            ' This Nadpis is temporary when called from AddNodeParent, which sets its own text for
            ' tasks afterwards.
            Nadpis = MLString.ml_string(2499, "úlohy ") & luloha.Zadanie

        ElseIf TypeOf (_focusedObj) Is tPripad Then
            lpripad = CType(_focusedObj, tPripad)
            Nadpis = MLString.ml_string(2497, "prípadu ") & lpripad.Popis
        End If


        If lpripad IsNot Nothing Then
            ' Selecting the case by its own Oid lets AddNodePripady render it with all its
            ' subtasks, subcases and attachments.
            Dim llCriteriaOperatorParse As CriteriaOperator = CriteriaOperator.Parse("Oid = ? ", lpripad)
            Call AddNodePripady(parentForRootNodes, llCriteriaOperatorParse)
        End If

    End Sub

    ''' <summary>
    ''' Follows NadUloha links upward recursively and returns the topmost task. For example, for
    ''' task C whose parent is B whose parent is A, the first call loads B, the recursive call loads
    ''' A, and A is returned. A task with no parent returns itself.
    ''' </summary>
    Private Function najdiNadriadenuUlohu(luloha As tUloha) As tUloha
        najdiNadriadenuUlohu = luloha

        If luloha.NadUloha IsNot Nothing Then
            ' The parent is looked up by key in the current unit of work, so the returned task
            ' belongs to the same session as the rest of the tree.
            najdiNadriadenuUlohu = uow.GetLoadedObjectByKey(Of tUloha)(CType(luloha.NadUloha, XPObjectBase).Oid)
            If najdiNadriadenuUlohu.NadUloha IsNot Nothing Then
                najdiNadriadenuUlohu = najdiNadriadenuUlohu(najdiNadriadenuUlohu)
            End If
        End If

    End Function

    ''' <summary>
    ''' Adds the organisation node and its direct children in a fixed order: addresses, numbers,
    ''' branches, people, cases, tasks, devices, attachments. The criteria keep each record in one
    ''' place. Cases linked to a device or to a parent case, and tasks linked to a case, device or
    ''' parent task, appear under those nodes instead. Devices at a branch appear under the branch.
    ''' </summary>
    Private Sub AddNodeOrganizacia(parentForRootNodes As TreeListNode, lorganizacia As tOrganizacia)
        Dim rootNodeV10 As TreeListNode = bTreeList1.AppendNode(New Object() {lorganizacia.Nazov, String.Empty, GetAdresu(lorganizacia.PostovaAdresa)}, parentForRootNodes, lorganizacia)
        rootNodeV10.StateImageIndex = 0
        ' Called for every node together with ktoBolFocused, the record that was focused before
        ' the rebuild, so the earlier focus can be found again among the new nodes.
        zistiStaryFocusedNodu(lorganizacia, rootNodeV10, ktoBolFocused, bTreeList1)

        AddNodeAdresy(rootNodeV10, CriteriaOperator.Parse("Organizacia = ?", lorganizacia))
        AddNodeKontaktCisla(rootNodeV10, CriteriaOperator.Parse("Organizacia = ?", lorganizacia))
        AddNodePrevadzky(rootNodeV10, CriteriaOperator.Parse("Organizacia = ?", lorganizacia))
        AddNodeOsoby(rootNodeV10, CriteriaOperator.Parse("Organizacia = ?", lorganizacia))
        AddNodePripady(rootNodeV10, CriteriaOperator.Parse("Organizacia = ? and isnull(Zariadenie) and isnull(Pripad)", lorganizacia))
        AddNodeUlohy(rootNodeV10, CriteriaOperator.Parse("Organizacia = ? and isnull(Pripad) and isnull(Zariadenie) and isnull(NadUloha)", lorganizacia), True)
        AddNodeZariadenia(rootNodeV10, CriteriaOperator.Parse("Organizacia = ? and isnull(Prevadzka)", lorganizacia))
        AddNodePrilohy(rootNodeV10, CriteriaOperator.Parse("Organizacia = ?", lorganizacia))

    End Sub

    ''' <summary>
    ''' Approval variant of the organisation node: instead of the organisation's full content it
    ''' lists only the given case with its subcases and its root tasks. podpripady True makes
    ''' AddNodePripady add the case without a "Prípady" caption node.
    ''' </summary>
    Private Sub AddNodeOrganizaciaSchvalovanie(parentForRootNodes As TreeListNode, lorganizacia As tOrganizacia, lpripad As tPripad)
        Dim rootNodeV10 As TreeListNode = bTreeList1.AppendNode(New Object() {lorganizacia.Nazov, String.Empty, GetAdresu(lorganizacia.PostovaAdresa)}, parentForRootNodes, lorganizacia)
        rootNodeV10.StateImageIndex = 0
        zistiStaryFocusedNodu(lorganizacia, rootNodeV10, ktoBolFocused, bTreeList1)

        AddNodePripady(rootNodeV10, CriteriaOperator.Parse("Pripad = ?", lpripad), True)
        AddNodeUlohy(rootNodeV10, CriteriaOperator.Parse("Pripad = ? and isnull(NadUloha)", lpripad), True, True)

    End Sub

    ''' <summary>
    ''' Lists branches under rootNode, and each branch gets its own addresses, numbers, people,
    ''' devices and attachments. The caption rule shared by the list helpers applies: with more than
    ''' one record a caption node groups them, and with one or none the records hang directly under
    ''' rootNode. For example, three branches get a "Prevádzky" node with three children, while a
    ''' single branch attaches straight to the organisation.
    ''' </summary>
    Private Sub AddNodePrevadzky(rootNode As TreeListNode, lCriteriaOperatorParse As CriteriaOperator)
        Dim coll As New XPCollectionSun(uow, GetType(tPrevadzka), lCriteriaOperatorParse)
        Dim entryNode, nodeOne As TreeListNode
        If Not coll Is Nothing Then
            If coll.Count > 1 Then
                ' Caption nodes are appended with a CheckState instead of a record, so they carry
                ' no object in Tag and the Tag checks in the handlers below pass them over.
                nodeOne = bTreeList1.AppendNode(New Object() {MLString.ml_string(429, "Prevádzky")}, rootNode, CheckState.Unchecked)
                nodeOne.StateImageIndex = 1
            Else
                nodeOne = rootNode
            End If
            For Each item As tPrevadzka In coll
                entryNode = bTreeList1.AppendNode(New Object() {item.Nazov, String.Empty, GetAdresu(item.PostovaAdresa)}, nodeOne, item)
                entryNode.StateImageIndex = 1
                zistiStaryFocusedNodu(item, entryNode, ktoBolFocused, bTreeList1)
                AddNodeAdresy(entryNode, CriteriaOperator.Parse("Prevadzka = ?", item))
                AddNodeKontaktCisla(entryNode, CriteriaOperator.Parse("Prevadzka = ?", item))
                AddNodeOsoby(entryNode, CriteriaOperator.Parse("Prevadzka = ?", item))
                AddNodeZariadenia(entryNode, CriteriaOperator.Parse("Prevadzka = ? ", item))
                AddNodePrilohy(entryNode, CriteriaOperator.Parse("Prevadzka = ?", item))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Lists people with their full name and postal address; each person gets its own addresses,
    ''' numbers and attachments, using the same caption rule as the branches.
    ''' </summary>
    Private Sub AddNodeOsoby(rootNode As TreeListNode, lCriteriaOperatorParse As CriteriaOperator)
        Dim coll As New XPCollectionSun(uow, GetType(tOsoba), lCriteriaOperatorParse)
        Dim entryNode, nodeOne As TreeListNode
        If Not coll Is Nothing Then
            If coll.Count > 1 Then
                nodeOne = bTreeList1.AppendNode(New Object() {MLString.ml_string(427, "Osoby")}, rootNode, CheckState.Unchecked)
                nodeOne.StateImageIndex = 2
            Else
                nodeOne = rootNode
            End If
            For Each item As tOsoba In coll
                entryNode = bTreeList1.AppendNode(New Object() {item.CeleMeno, String.Empty, GetAdresu(item.PostovaAdresa)}, nodeOne, item)
                entryNode.StateImageIndex = 2
                zistiStaryFocusedNodu(item, entryNode, ktoBolFocused, bTreeList1)
                AddNodeAdresy(entryNode, CriteriaOperator.Parse("Osoba = ?", item))
                AddNodeKontaktCisla(entryNode, CriteriaOperator.Parse("Osoba = ?", item))
                AddNodePrilohy(entryNode, CriteriaOperator.Parse("Osoba = ?", item))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns the full address text, or an empty string when the record has no postal address, so
    ''' node columns never receive Nothing.
    ''' </summary>
    Private Shared Function GetAdresu(itemadresy As tAdresa) As String

        GetAdresu = String.Empty
        If itemadresy IsNot Nothing Then
            GetAdresu = itemadresy.CelaAdresa
        End If

    End Function

    ''' <summary>
    ''' Contact numbers are sorted by their number type ID and always attach directly to rootNode,
    ''' with no caption node whatever the count.
    ''' </summary>
    Private Sub AddNodeKontaktCisla(rootNode As TreeListNode, lCriteriaOperatorParse As CriteriaOperator)
        Dim coll As New XPCollectionSun(uow, GetType(tKomunikacneCislo), lCriteriaOperatorParse)
        coll.Sorting = TriedenieKolekcie(tKomunikacneCislo.Fields.TypCisla.TypID.PropertyName)
        Dim entryNode, nodeOne As TreeListNode

        If Not coll Is Nothing Then
            If coll.Count > 1 Then
                nodeOne = rootNode
            Else
                nodeOne = rootNode
            End If

            For Each item As tKomunikacneCislo In coll
                entryNode = bTreeList1.AppendNode(New Object() {item.Cislo, String.Empty, item.Popis}, nodeOne, item)
                ' Type ID 4 is marked as fax in the code and gets image 11; every other number
                ' type gets the phone image 4.
                If item.TypCisla.TypID = 4 Then 'fax
                    entryNode.StateImageIndex = 11 'telefax
                Else
                    entryNode.StateImageIndex = 4
                End If
                zistiStaryFocusedNodu(item, entryNode, ktoBolFocused, bTreeList1)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Lists devices by full name. Each device gets its cases, its tasks that have no case, and its
    ''' attachments, so those records do not repeat at organisation level.
    ''' </summary>
    Private Sub AddNodeZariadenia(rootNode As TreeListNode, lCriteriaOperatorParse As CriteriaOperator)
        Dim coll As New XPCollectionSun(uow, GetType(tZariadenie), lCriteriaOperatorParse)
        Dim entryNode, nodeOne As TreeListNode
        If Not coll Is Nothing Then
            If coll.Count > 1 Then
                nodeOne = bTreeList1.AppendNode(New Object() {MLString.ml_string(438, "Zariadenia")}, rootNode, CheckState.Unchecked)
                nodeOne.StateImageIndex = 9
            Else
                nodeOne = rootNode
            End If
            For Each item As tZariadenie In coll
                entryNode = bTreeList1.AppendNode(New Object() {item.CelyNazov, String.Empty, String.Empty}, nodeOne, item)
                entryNode.StateImageIndex = 9
                AddNodePripady(entryNode, CriteriaOperator.Parse("Zariadenie = ? ", item))
                AddNodeUlohy(entryNode, CriteriaOperator.Parse("Zariadenie = ? and isnull(Pripad)", item), True)
                AddNodePrilohy(entryNode, CriteriaOperator.Parse("Zariadenie = ?", item))

                ' Unlike the other helpers, the focus check here runs after the children are
                ' added; the node itself is the same either way.
                zistiStaryFocusedNodu(item, entryNode, ktoBolFocused, bTreeList1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Lists addresses by full text under an "Adresy" caption node when there is more than one.
    ''' </summary>
    Private Sub AddNodeAdresy(rootNode As TreeListNode, lCriteriaOperatorParse As CriteriaOperator)
        Dim coll As New XPCollectionSun(uow, GetType(tAdresa), lCriteriaOperatorParse)
        Dim entryNode, nodeone As TreeListNode
        If Not coll Is Nothing Then
            If coll.Count > 1 Then
                nodeone = bTreeList1.AppendNode(New Object() {MLString.ml_string(423, "Adresy")}, rootNode, CheckState.Unchecked)
                nodeone.StateImageIndex = 3
            Else
                nodeone = rootNode
            End If
            For Each item As tAdresa In coll
                entryNode = bTreeList1.AppendNode(New Object() {item.CelaAdresa, String.Empty, String.Empty}, nodeone, item)
                entryNode.StateImageIndex = 3
                zistiStaryFocusedNodu(item, entryNode, ktoBolFocused, bTreeList1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Lists attachments with file name and description. Double-clicking one opens the file through
    ''' OtvorPrilohu rather than an edit window.
    ''' </summary>
    Private Sub AddNodePrilohy(rootNode As TreeListNode, lCriteriaOperatorParse As CriteriaOperator)
        Dim coll As New XPCollectionSun(uow, GetType(tPriloha), lCriteriaOperatorParse)
        Dim entryNode, nodeone As TreeListNode
        If Not coll Is Nothing Then
            If coll.Count > 1 Then
                nodeone = bTreeList1.AppendNode(New Object() {MLString.ml_string(96, "Prílohy")}, rootNode, CheckState.Unchecked)
                nodeone.StateImageIndex = 14
            Else
                nodeone = rootNode
            End If
            For Each item As tPriloha In coll
                entryNode = bTreeList1.AppendNode(New Object() {item.NazovSuboru, item.Popis, String.Empty}, nodeone, item)
                entryNode.StateImageIndex = 14
                zistiStaryFocusedNodu(item, entryNode, ktoBolFocused, bTreeList1)

            Next
        End If
    End Sub

    Private Sub AddNodeUlohy(rootNode As TreeListNode, lCriteriaOperatorParse As CriteriaOperator, podulohy As Boolean, Optional zPripadov As Boolean = False)
        Dim coll As New XPCollectionSun(uow, GetType(tUloha))
        coll.NoSecurity = True
        coll.Criteria = lCriteriaOperatorParse

        Dim sort As New DevExpress.Xpo.SortingCollection

        ' Sorting first by SpolocnaUloha keeps tasks of the same shared task next to each other,
        ' which the header logic below needs. Case task lists (zPripadov) sort by Poradie only.
        If zPripadov = False Then
            Dim p1 As New DevExpress.Xpo.SortProperty("SpolocnaUloha", DevExpress.Xpo.DB.SortingDirection.Ascending)
            sort.Add(p1)
        End If
        Dim p As New DevExpress.Xpo.SortProperty(tUloha.Fields.Poradie.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending)
        sort.Add(p)

        coll.Sorting = sort

        Dim entryNode, entryNodeAkt, nodeone As TreeListNode
        If Not coll Is Nothing Then
            If podulohy Then
                If coll.Count > 1 Then
                    nodeone = bTreeList1.AppendNode(New Object() {MLString.ml_string(436, "Úlohy")}, rootNode, CheckState.Unchecked)
                    nodeone.StateImageIndex = 8
                Else
                    nodeone = rootNode
                End If
            Else
                nodeone = rootNode
            End If
            ' ulohaSpolocna remembers the last shared task that got a header node, and nodeParent
            ' is where the next items are appended.
            Dim img As Image = Nothing
            Dim ulohaSpolocna As tUloha = Nothing
            Dim nodeParent As TreeListNode = nodeone

            For Each item As tUloha In coll
                ' A header node is created only when the shared task changes from the previous
                ' item. For example, tasks sorted as X, X, Y produce one header for X with two
                ' children and one header for Y. Tasks belonging to a case skip this grouping.
                If item.Pripad Is Nothing Then
                    If item.SpolocnaUloha IsNot Nothing Then
                        If item.SpolocnaUloha.Equals(ulohaSpolocna) = False Then
                            If item.Uloha = False Then
                                nodeParent = bTreeList1.AppendNode(New Object() {item.SpolocnaUloha.PopisAktivity.Replace(vbCrLf, " ")}, nodeone, item.SpolocnaUloha)
                            Else
                                nodeParent = bTreeList1.AppendNode(New Object() {item.SpolocnaUloha.Zadanie, item.SpolocnaUloha.PopisUlohy}, nodeone, item.SpolocnaUloha)
                            End If
                            nodeParent.StateImageIndex = 12
                            ulohaSpolocna = item.SpolocnaUloha
                        End If
                    End If
                End If

                ' Every task and activity passing through here is counted, including subtasks
                ' reached by recursion.
                PocUlohCelkom += 1
                If item.Dokoncene Then
                    PocUlohDokoncenych += 1
                Else
                    PocUlohNeDokoncenych += 1
                End If

                ' Uloha False marks an activity record, shown with its activity text, date and
                ' image 10. Otherwise it is a planned task, shown with its description, due date,
                ' image 8 and a completed flag for the check column.
                If item.Uloha = False Then
                    img = dajObrazokTypuAktivity(item.Aktivita)
                    Dim popis As String = item.PopisAktivity
                    If item.PopisAktivity Is Nothing Then popis = String.Empty
                    entryNode = bTreeList1.AppendNode(New Object() {item.LogStringAktivita, popis.Replace(vbCrLf, " "), item.Datum.ToShortDateString, img, Nothing}, nodeParent, item)
                    entryNode.StateImageIndex = 10 'zeleno biela 
                Else
                    img = dajObrazokTypuAktivity(item.PlanAktivita)
                    entryNode = bTreeList1.AppendNode(New Object() {item.LogString, item.PopisUlohy, item.Termin.ToShortDateString, img, item.Dokoncene}, nodeParent, item)
                    entryNode.StateImageIndex = 8 ' kancelársky papier ručne písaný 
                End If

                zistiStaryFocusedNodu(item, entryNode, ktoBolFocused, bTreeList1)

                ' A completed task also gets a child node for its performed activity. That node's
                ' Tag is the activity, and the double-click handler redirects a tTypAktivity tag
                ' to its parent task.
                If item.Uloha Then
                    If item.Dokoncene Then
                        img = dajObrazokTypuAktivity(item.Aktivita)
                        Dim popis As String = item.PopisAktivity
                        If item.PopisAktivity Is Nothing Then popis = String.Empty
                        entryNodeAkt = bTreeList1.AppendNode(New Object() {item.LogStringAktivita, popis.Replace(vbCrLf, " "), item.Datum.ToShortDateString, img, Nothing}, entryNode, item.Aktivita)
                        entryNodeAkt.StateImageIndex = 10 'zeleno biela 
                    End If
                End If
                AddNodePrilohy(entryNode, CriteriaOperator.Parse("Uloha = ?", item))
                ' Recursion into subtasks stops when a task has no children, because the
                ' collection then is empty.
                AddNodeUlohy(entryNode, CriteriaOperator.Parse("NadUloha = ? ", item), False)

            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds the related organisations of a case under a participants header. Entries are sorted by
    ''' type, so entries of one type follow each other. The first entry of each of the three types
    ''' creates that type's sub-node, and nodeOne keeps pointing to it for the following entries of
    ''' the same type.
    ''' </summary>
    Private Sub AddNodeKlienti(rootNode As TreeListNode, lCriteriaOperatorParse As CriteriaOperator)
        Dim coll As New XPCollectionSun(uow, GetType(tSuvisiacaOrganizacia), lCriteriaOperatorParse, Nothing)
        coll.Sorting = TriedenieKolekcie("TypSO")

        If Not coll Is Nothing Then
            If coll.Count > 0 Then
                Dim nodeoneSpisy As TreeListNode = bTreeList1.AppendNode(New Object() {My.Resources.Pro_uPanelOrganizaciaTree_UcastniciSpisu}, rootNode, CheckState.Unchecked)
                nodeoneSpisy.StateImageIndex = 7

                Dim entryNode, nodeOne, nodeSuvision As TreeListNode

                Dim nazovTypuSuvisione As String = MLString.ml_string(626, "Prípad")
                Dim imageIndex As Integer = 5

                Dim pritomnySO1 As Boolean = False
                Dim pritomnySO2 As Boolean = False
                Dim pritomnySO3 As Boolean = False

                For Each item As tSuvisiacaOrganizacia In coll
                    Select Case item.TypSO
                        Case tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Zhotovitel
                            ' With an English UI culture the type name comes from
                            ' EnumConverterFwData; otherwise the enum member name itself is shown.
                            If System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en" Then
                                nazovTypuSuvisione = New EnumConverterFwData().Format(String.Empty, tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Zhotovitel, Nothing)
                            Else
                                nazovTypuSuvisione = tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Zhotovitel.ToString
                            End If

                            imageIndex = 7
                            If pritomnySO1 = False Then
                                pritomnySO1 = True
                                nodeOne = bTreeList1.AppendNode(New Object() {nazovTypuSuvisione}, nodeoneSpisy, CheckState.Unchecked)
                                nodeOne.StateImageIndex = imageIndex
                            End If
                        Case tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Objednavatel
                            If System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en" Then
                                nazovTypuSuvisione = New EnumConverterFwData().Format(String.Empty, tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Objednavatel, Nothing)
                            Else
                                nazovTypuSuvisione = tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Objednavatel.ToString
                            End If

                            imageIndex = 6
                            If pritomnySO2 = False Then
                                pritomnySO2 = True
                                nodeOne = bTreeList1.AppendNode(New Object() {nazovTypuSuvisione}, nodeoneSpisy, CheckState.Unchecked)
                                nodeOne.StateImageIndex = imageIndex
                            End If
                        Case tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Poistovna
                            If System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en" Then
                                nazovTypuSuvisione = New EnumConverterFwData().Format(String.Empty, tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Poistovna, Nothing)
                            Else
                                nazovTypuSuvisione = tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Poistovna.ToString
                            End If

                            imageIndex = 2
                            If pritomnySO3 = False Then
                                pritomnySO3 = True
                                nodeOne = bTreeList1.AppendNode(New Object() {nazovTypuSuvisione}, nodeoneSpisy, CheckState.Unchecked)
                                nodeOne.StateImageIndex = imageIndex
                            End If
                    End Select

                    ' Return leaves the whole method, not just this entry, so entries after one
                    ' without an organisation are not added.
                    If IsNothing(item.Organizacia) Then Return

                    nodeSuvision = bTreeList1.AppendNode(New Object() {item.Organizacia.Nazov, String.Empty, item.Organizacia.ICO}, nodeOne, item)
                    nodeSuvision.StateImageIndex = 0

                    zistiStaryFocusedNodu(item, nodeSuvision, ktoBolFocused, bTreeList1)

                    ' A representing organisation is shown as a child of the related organisation.
                    ' The node's Tag is the relation record, while the focus check uses the
                    ' representing organisation.
                    If Not item.ZastupOrganizacia Is Nothing Then
                        nodeSuvision = bTreeList1.AppendNode(New Object() {item.ZastupOrganizacia.Nazov, String.Empty, item.ZastupOrganizacia.ICO}, nodeSuvision, item)
                        nodeSuvision.StateImageIndex = 0
                        zistiStaryFocusedNodu(item.ZastupOrganizacia, nodeSuvision, ktoBolFocused, bTreeList1)
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lists cases sorted by date; each case gets related organisations (only under the Pravnik or
    ''' Welnedor setting), root tasks, subcases and attachments. Subcases come from recursive calls
    ''' with podpripady True, which attach directly without a "Prípady" caption.
    ''' </summary>
    Private Sub AddNodePripady(rootNode As TreeListNode, lCriteriaOperatorParse As CriteriaOperator, Optional podpripady As Boolean = False)
        Dim coll As New XPCollectionSun(uow, GetType(tPripad))
        coll.NoSecurity = True
        coll.Criteria = lCriteriaOperatorParse
        coll.Sorting = TriedenieKolekcie(tPripad.Fields.Datum.PropertyName)
        Dim entryNode, nodeone As TreeListNode
        If Not coll Is Nothing Then
            If podpripady = False Then
                If coll.Count > 1 Then
                    nodeone = bTreeList1.AppendNode(New Object() {MLString.ml_string(1903, "Prípady")}, rootNode, CheckState.Unchecked)
                    nodeone.StateImageIndex = 13 'prepojenie na kancelaský roh
                Else
                    nodeone = rootNode
                End If
            Else
                nodeone = rootNode
            End If
            Dim nazovTypuPripadu As String = MLString.ml_string(626, "Prípad")
            Dim imageIndex As Integer = 5

            For Each item As tPripad In coll
                ' A case whose Pripad points to itself would match its own "Pripad = ?" query, so
                ' in subcase lists it is skipped to keep the recursion from descending into the
                ' same case again.
                If podpripady AndAlso (item.Pripad IsNot Nothing AndAlso item.Pripad.Oid.Equals(item.Oid)) Then
                    Continue For
                End If

                ' The case type picks the image index: order 16, approval 15, service 7, trade 6,
                ' project 5. A type not matched keeps the previous item's index, which is 5 for
                ' the first item.
                Select Case item.Typ
                    Case eTypPripadu.Zákazka
                        nazovTypuPripadu = My.Resources.Zákazka
                        imageIndex = 16
                    Case eTypPripadu.Schvaľovanie
                        nazovTypuPripadu = My.Resources.Pro_uPanelOrganizaciaTree_Schvalovanie
                        imageIndex = 15
                    Case eTypPripadu.Servis
                        nazovTypuPripadu = MLString.ml_string(1906, "Servis")
                        imageIndex = 7
                    Case eTypPripadu.Obchod
                        nazovTypuPripadu = MLString.ml_string(1905, "Obchod")
                        imageIndex = 6
                    Case eTypPripadu.Projekt
                        nazovTypuPripadu = MLString.ml_string(80, "Projekt")
                        imageIndex = 5
                End Select

                entryNode = bTreeList1.AppendNode(New Object() {item.Popis, String.Empty, item.Datum.ToShortDateString}, nodeone, item)
                entryNode.StateImageIndex = imageIndex
                zistiStaryFocusedNodu(item, entryNode, ktoBolFocused, bTreeList1)

                ' Related organisations are listed only when Pravnik or Welnedor is set.
                If oAplikaciaWin.AplikaciaData.SpolocneAppData.Pravnik Or oAplikaciaWin.AplikaciaData.SpolocneAppData.Welnedor Then
                    AddNodeKlienti(entryNode, CriteriaOperator.Parse("Projekt = ? ", item))
                End If
                ' zPripadov True makes AddNodeUlohy sort a case's tasks by Poradie only.
                AddNodeUlohy(entryNode, CriteriaOperator.Parse("Pripad = ? and isnull(NadUloha)", item), True, True)
                AddNodePripady(entryNode, CriteriaOperator.Parse("Pripad = ?", item), True)
                AddNodePrilohy(entryNode, CriteriaOperator.Parse("Pripad = ?", item))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Highlights nodes while painting: the node whose record has the same Oid as the focused
    ''' record is drawn bold black, and unfinished tasks get a MistyRose background. lobj is late
    ''' bound, so oid and Dokoncene are resolved on whatever object the node carries.
    ''' </summary>
    Private Sub Treelist1_CustomDrawNodeCell(sender As Object, e As CustomDrawNodeCellEventArgs) Handles bTreeList1.CustomDrawNodeCell
        If e.Node.Tag IsNot Nothing Then
            Dim lobj As Object = e.Node.Tag
            If _focusedObj.Oid.Equals(lobj.oid) Then
                e.Appearance.ForeColor = Color.Black
                Dim bf As New Font(e.Appearance.Font.Name, e.Appearance.Font.Size, FontStyle.Bold)
                e.Appearance.Font = bf
                e.Handled = False
            End If

            If TypeOf (lobj) Is tUloha Then
                If lobj.Dokoncene = False Then
                    e.Appearance.BackColor = Color.MistyRose
                    e.Appearance.ForeColor = Color.Black
                End If
            End If

        End If

    End Sub

    Private Sub BTreeList1_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles bTreeList1.PopupMenuShowing
        ZobrazPopupMenu(sender, e)
    End Sub

    ''' <summary>
    ''' Builds the context menu for the node under the mouse. Item Tag numbers are routed by
    ''' ZbalTree: 6 opens the record, 7 jumps to the calling grid, 5 shows messages for tasks and
    ''' cases. akutalnyNodes and HitInfol keep the clicked node for the handlers that run after the
    ''' menu closes.
    ''' </summary>
    Public Sub ZobrazPopupMenu(sender As Object, e As PopupMenuShowingEventArgs)
        Dim tree As TreeList = CType(sender, TreeList)
        odkazTreeList1 = Me.bTreeList1
        HitInfol = tree.CalcHitInfo(e.Point)
        If HitInfol.Node Is Nothing Then Exit Sub

        Dim nazov As String = "object"
        Dim enable As Boolean = False
        Dim img As Bitmap = Nothing
        akutalnyNodes = HitInfol.Node

        Dim menuItem As DXMenuItem = Nothing

        If HitInfol.Node.Tag IsNot Nothing Then
            nazov = HitInfol.Node.GetDisplayText(objekt)

            menuItem = New DXMenuItem(MLString.ml_string(2502, "Otvoriť záznam"), AddressOf ZbalTree)
            menuItem.Tag = 6
            menuItem.Image = ImageList1.Images.Item(HitInfol.Node.StateImageIndex)
            e.Menu.Items.Add(menuItem)

            If VolajuciPanel IsNot Nothing Then
                Dim n As Type = HitInfol.Node.Tag.GetType
                ' The jump item appears only when the node's record has exactly the type the
                ' calling grid shows, since the grid is searched by Oid.
                If n.Equals(VolajuciPanel.ObjectType) Then
                    menuItem = New DXMenuItem(MLString.ml_string(2503, "Prejsť na záznam"), AddressOf ZbalTree)
                    menuItem.Image = My.Resources.Back
                    menuItem.Tag = 7
                    menuItem.BeginGroup = True

                    e.Menu.Items.Add(menuItem)
                End If
            End If

            If TypeOf HitInfol.Node.Tag Is tUloha Or TypeOf HitInfol.Node.Tag Is tPripad Then
                menuItem = New DXMenuItem(MLString.ml_string(2504, "Správy k objektu"), AddressOf ZbalTree)
                menuItem.Tag = 5
                menuItem.Image = My.Resources.Sprava16x16
                e.Menu.Items.Add(menuItem)
            End If



        End If

        ' Runs even for caption nodes without a record, so the base-class tree commands are always
        ' offered.
        ZobrazPopupMenuPreTree(menuItem, e.Menu, AddressOf ZbalTree)

    End Sub

    ''' <summary>
    ''' Handles the menu items by their numeric Tag after the base class has handled its own
    ''' commands; items without a Tag do nothing more here.
    ''' </summary>
    Public Overrides Sub ZbalTree(sender As Object, e As EventArgs)

        MyBase.ZbalTree(sender, e)
        Dim item As DXMenuItem = CType(sender, DXMenuItem)

        If item.Tag IsNot Nothing Then

            Select Case CInt(item.Tag)
                Case 5 'správy
                    If HitInfol.Node IsNot Nothing Then
                        If HitInfol.Node.Tag IsNot Nothing Then
                            Dim lobjekt As XPObjectObneDor
                            lobjekt = CType(HitInfol.Node.Tag, XPObjectObneDor)
                            Dim ufObject As XPObjectObneDor = lobjekt
                            Dim FromSysStructureTree As Boolean = False
                            Dim ppoint As Point = bTreeList1.PointToScreen(HitInfol.MousePoint)
                            uPanelGridProjektUloha.ZobrazSpravy(FromSysStructureTree, ppoint, CType(ufObject, iSpravy), oAplikaciaWin, 0)
                        End If
                    End If
                Case 6
                    ZavolajEditOkno(HitInfol)
                Case 7
                    If VolajuciPanel IsNot Nothing Then
                        If HitInfol.Node IsNot Nothing Then
                            If HitInfol.Node.Tag IsNot Nothing Then
                                Dim lobjekt As XPObjectObneDor
                                lobjekt = CType(HitInfol.Node.Tag, XPObjectObneDor)
                                Dim row_i As Integer

                                ' When the record is found in the grid, its row is focused and
                                ' selected and the tree's form is closed. A negative result leaves
                                ' the grid and form unchanged.
                                row_i = VolajuciPanel.GridView.LocateByValue("Oid", lobjekt.Oid)
                                If row_i >= 0 Then
                                    VolajuciPanel.GridView.FocusedRowHandle = VolajuciPanel.GridView.GetRowHandle(row_i)
                                    VolajuciPanel.GridView.SelectRow(VolajuciPanel.GridView.GetRowHandle(row_i))
                                    Me.ParentForm.Close()
                                End If
                            End If
                        End If
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Chooses the cell editor per node: the completed-flag column shows a check box only for
    ''' tasks, and the image column shows a picture only for tasks and activity types. All other
    ''' records get RepositoryItemNone, so those cells stay empty.
    ''' </summary>
    Private Sub Treelist1_CustomNodeCellEdit(sender As Object, e As GetCustomNodeCellEditEventArgs) Handles bTreeList1.CustomNodeCellEdit
        If e.Node Is Nothing Then Exit Sub
        If e.Node.Tag IsNot Nothing Then
            Dim lobject As Object
            lobject = e.Node.Tag
            If e.Column.FieldName = "Hotove" Then
                If TypeOf lobject Is tUloha Then
                    e.RepositoryItem = RepositoryItemCheckEdit1
                ElseIf TypeOf lobject Is tTypAktivity Then
                    e.RepositoryItem = RepositoryItemNone
                Else
                    e.RepositoryItem = RepositoryItemNone
                End If
            End If
            If e.Column.FieldName = "Obrazok" Then
                If TypeOf lobject Is tUloha Then
                    e.RepositoryItem = RepositoryItemPictureEdit1
                ElseIf TypeOf lobject Is tTypAktivity Then
                    e.RepositoryItem = RepositoryItemPictureEdit1
                Else
                    e.RepositoryItem = RepositoryItemNone
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking anywhere runs the same open-record logic as the menu item; a click outside
    ''' any node is ignored inside ZavolajEditOkno.
    ''' </summary>
    Private Sub bTreeList1_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles bTreeList1.MouseDoubleClick
        Dim hi As TreeListHitInfo
        hi = CType(sender, TreeList).CalcHitInfo(New Point(e.X, e.Y))
        Call ZavolajEditOkno(hi)
    End Sub

    ''' <summary>
    ''' Opens the clicked record, then rebuilds the tree so changes made in the edit window appear.
    ''' ktoBolFocused is set first so the rebuilt tree can find the same record again. An
    ''' activity-type node stands for its parent task, so the parent's record is opened instead.
    ''' </summary>
    Private Sub ZavolajEditOkno(hi As TreeListHitInfo)
        If hi.Node IsNot Nothing Then
            If hi.Node.Tag IsNot Nothing Then
                Dim lobjekt As Object

                lobjekt = hi.Node.Tag
                If TypeOf lobjekt Is tTypAktivity Then
                    lobjekt = hi.Node.ParentNode.Tag
                End If
                ktoBolFocused = CType(lobjekt, XPObjectObneDor)
                If TypeOf lobjekt Is tPriloha Then
                    OtvorPrilohu(CType(lobjekt, tPriloha).Oid)
                Else
                    CType(AplikaciaWin.MainForm, bMDIMain).SpustEditOknoEditObj(lobjekt, Nothing, oAplikaciaWin, Nothing, EditMod.Existujuci, Nothing, Nothing, "", Nothing, Nothing, Nothing)
                End If
                AddNodeParent()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the record of the currently focused node as the focus target before rebuilding;
    ''' caption nodes without a record leave the previous target in place.
    ''' </summary>
    Private Sub BarButtonItemRefresh_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRefresh.ItemClick
        If bTreeList1.FocusedNode IsNot Nothing Then
            Dim lobjekt As Object = bTreeList1.FocusedNode.Tag
            If Not lobjekt Is Nothing Then
                ktoBolFocused = CType(lobjekt, XPObjectObneDor)
            End If
        End If
        AddNodeParent()
    End Sub

End Class
