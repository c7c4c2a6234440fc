' Shows the tDefiniciaMzdovaPolozka records that are valid for the application's current year and
' period as a grouped tree, and passes the focused node's data to the UPanelMzdPol1 panel. The
' Load handler creates the unit of work and the filtered collection, gives the panel the same unit
' of work and then calls NaplnTree. NaplnTree creates one node per Skupina value, with that
' group's items beneath it, and places child items under their RodicMzdovejPolozky item. Each
' node's Tag holds a TreeStruct, and the tooltip, state-image and focus handlers read it back. The
' collection and the unit of work are released when the form closes.
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Extensions
Imports DevExpress.XtraTreeList.Operations
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class MzdovePolozky
    Inherits bXtraFormEcoSun


    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' Stored in each node's Tag. Because it is a value type, every AppendNode or list Add keeps
    ''' its own copy, so NaplnTree can safely reuse one instance for all records.
    ''' </summary>
    Public Structure TreeStruct
        Dim Caption As String
        Dim Name As String
        Dim GroupName As String
        Dim GroupCaption As String
        Dim ParentGroup As String
        Dim Level As Integer
        Dim IconIndex As Integer
        Dim TooltipText As String
        Dim RecordId As Guid
    End Structure

    Public MzdovePolozkyColection As XPCollectionSun
    ''' <summary>
    ''' Shared by the collection, the parent lookups in NaplnTree and UPanelMzdPol1, so objects
    ''' loaded here and in the panel come from one session.
    ''' </summary>
    Dim uow As UnitOfWorkEcoSun = Nothing
    Public ImageCollectionTreeList As DevExpress.Utils.ImageCollection = Nothing

    Private Sub MzdovePolozky_Load(sender As Object, e As EventArgs) Handles Me.Load
        uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        TreeListMzdPol.VyrobImageList()
        ' Keeps only definitions whose PlatnostOd is on or before the first day of the period
        ' month in the application year, for example 1 March for period 3.
        Me.MzdovePolozkyColection = New XPCollectionSun(uow, GetType(tDefiniciaMzdovaPolozka), DevExpress.Data.Filtering.CriteriaOperator.Parse("PlatnostOd<=?", New System.DateTime(CInt(Me.AplikaciaData.ROT.AppRok.Rok), Me.AplikaciaData.ROT.Obdobie, 1)))
        Me.UPanelMzdPol1.Uow = uow
        NaplnTree()
    End Sub

    ''' <summary>
    ''' The order sets the IconIndex values: 0 for a group, 1 for an item with sub-items and 2 for a
    ''' plain item.
    ''' </summary>
    Private Function CreateImageList() As DevExpress.Utils.ImageCollection
        Dim ImageList As New DevExpress.Utils.ImageCollection()

        ImageList.Images.Add(My.Resources.book_info)
        ImageList.Images.Add(My.Resources.MenuBar_Unlink)
        ImageList.Images.Add(My.Resources.NavBarImgSmall)
        Return ImageList
    End Function

    Public Sub NaplnTree()
        Dim sort As New DevExpress.Xpo.SortingCollection()

        Dim tLvlStruct As New TreeStruct
        Dim tUzol As DevExpress.XtraTreeList.Nodes.TreeListNode
        Dim prev As Integer = 0
        Dim level As Integer = -1
        Dim NadradenaPolozka As tDefiniciaMzdovaPolozka

        Dim listRootItems As New List(Of TreeStruct)()
        Dim subItems As New Dictionary(Of String, List(Of TreeStruct))()

        ' Sorting by Kod and then by PlatnostOd descending puts the newest valid version of each
        ' code first, which the duplicate check in the loop relies on.
        sort.Add(New SortProperty("Skupina", DevExpress.Xpo.DB.SortingDirection.Ascending))
        sort.Add(New SortProperty("Kod", DevExpress.Xpo.DB.SortingDirection.Ascending))
        sort.Add(New SortProperty("PlatnostOd", DevExpress.Xpo.DB.SortingDirection.Descending))
        sort.Add(New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))


        TreeListMzdPol.ClearNodes()
        Me.MzdovePolozkyColection.Sorting = sort
        TreeListMzdPol.StateImageList = CreateImageList()
        TreeListMzdPol.BeginUpdate()
        Dim fiFiscalGrop As String = String.Empty
        For Each lDefiniciaMzdovaPolozka As tDefiniciaMzdovaPolozka In Me.MzdovePolozkyColection
            ' Only the first record of a run with the same Kod is used. With two versions of code
            ' 100, valid from 2022 and 2023, only the 2023 one is shown.
            If lDefiniciaMzdovaPolozka.Kod = fiFiscalGrop Then
                Continue For
            Else
                fiFiscalGrop = lDefiniciaMzdovaPolozka.Kod
            End If

            tLvlStruct.Name = lDefiniciaMzdovaPolozka.Oid.ToString
            ' Set before the group check, so a group node's RecordId is the Oid of the first item
            ' in that group.
            tLvlStruct.RecordId = lDefiniciaMzdovaPolozka.Oid

            ' A change of Skupina starts a new group node and raises level by one. prev starts at
            ' 0.
            If prev <> lDefiniciaMzdovaPolozka.Skupina Then
                level = level + 1
                tLvlStruct.GroupName = CInt(lDefiniciaMzdovaPolozka.Skupina).ToString
                tLvlStruct.GroupCaption = lDefiniciaMzdovaPolozka.Skupina.ToString.Replace("_", " ")
                tLvlStruct.Caption = lDefiniciaMzdovaPolozka.Skupina.ToString.Replace("_", " ")
                tLvlStruct.Level = level
                tLvlStruct.TooltipText = "Mzdová položka"
                tLvlStruct.IconIndex = 0
                ' The second argument is the parent node id that AppendNode expects, and here it
                ' gets the running group level.
                TreeListMzdPol.AppendNode(New Object() {tLvlStruct.Caption}, tLvlStruct.Level, tLvlStruct)
                prev = lDefiniciaMzdovaPolozka.Skupina
            End If


            ' Always true at this point, because the block above has just set prev to the current
            ' Skupina.
            If prev = lDefiniciaMzdovaPolozka.Skupina Then
                tLvlStruct.ParentGroup = CInt(lDefiniciaMzdovaPolozka.Skupina).ToString
                tLvlStruct.GroupName = CInt(lDefiniciaMzdovaPolozka.Skupina).ToString
                tLvlStruct.GroupCaption = lDefiniciaMzdovaPolozka.Skupina.ToString.Replace("_", " ")
                tLvlStruct.Caption = lDefiniciaMzdovaPolozka.Kod & " " & lDefiniciaMzdovaPolozka.Nazov
                tLvlStruct.TooltipText = String.Format("Položka skupiny {0}", lDefiniciaMzdovaPolozka.Skupina.ToString.Replace("_", " "))
                tLvlStruct.Level = level
                tLvlStruct.IconIndex = 2
                ' Items without a parent are only collected here. They are appended after the
                ' loop, once every group node exists.
                If IsNothing(lDefiniciaMzdovaPolozka.RodicMzdovejPolozky) Then
                    listRootItems.Add(tLvlStruct)
                Else
                    tLvlStruct.ParentGroup = lDefiniciaMzdovaPolozka.RodicMzdovejPolozky.Oid.ToString
                    NadradenaPolozka = uow.GetObjectByKey(Of tDefiniciaMzdovaPolozka)(lDefiniciaMzdovaPolozka.RodicMzdovejPolozky.Oid)
                    tLvlStruct.TooltipText = String.Format("Položka podskupiny {0}", NadradenaPolozka.Kod & " " & NadradenaPolozka.Nazov)
                    Dim lItem As New List(Of TreeStruct)
                    lItem.Add(tLvlStruct)
                    ' Children are grouped under the parent's Oid string. This matches
                    ' TreeStruct.Name of the parent item, which the second loop uses to find them.
                    If subItems.ContainsKey(lDefiniciaMzdovaPolozka.RodicMzdovejPolozky.Oid.ToString) Then
                        subItems(lDefiniciaMzdovaPolozka.RodicMzdovejPolozky.Oid.ToString).Add(tLvlStruct)
                    Else
                        subItems.Add(lDefiniciaMzdovaPolozka.RodicMzdovejPolozky.Oid.ToString, lItem)
                    End If
                    prev = lDefiniciaMzdovaPolozka.Skupina
                End If
            End If

        Next

        'Add zoszytych skupin pod vlastníkom
        For Each treeItem As TreeStruct In listRootItems
            If subItems.ContainsKey(treeItem.Name) Then
                ' treeItem is a copy made by the loop, so this icon change affects only the node
                ' appended below, not listRootItems.
                treeItem.IconIndex = 1
            End If

            tUzol = TreeListMzdPol.AppendNode(New Object() {treeItem.Caption}, treeItem.Level, treeItem)
            If subItems.ContainsKey(treeItem.Name) Then
                ' Only one level of children is attached. A child whose parent is not a root item
                ' is never appended.
                For Each zap As TreeStruct In subItems(treeItem.Name)
                    TreeListMzdPol.AppendNode(New Object() {zap.Caption}, tUzol, zap)
                Next
            Else
            End If
        Next

        TreeListMzdPol.EndUpdate()


    End Sub

    Private Sub MzdovePolozky_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the collection before the unit of work it was created on.
        Me.MzdovePolozkyColection.Dispose()
        Me.uow.Dispose()
    End Sub

    Private Sub ToolTipController1_GetActiveObjectInfo(ByVal sender As Object, ByVal e As ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo
        If TypeOf e.SelectedControl Is DevExpress.XtraTreeList.TreeList Then
            Dim TreeList As DevExpress.XtraTreeList.TreeList = CType(e.SelectedControl, DevExpress.XtraTreeList.TreeList)
            Dim tHitInfo As DevExpress.XtraTreeList.TreeListHitInfo = TreeList.CalcHitInfo(e.ControlMousePosition)
            ' Tooltips are given only over cells, not over headers or empty space.
            If tHitInfo.HitInfoType <> HitInfoType.Cell Then Return
            Dim tObjectInfo As Object = New DevExpress.XtraTreeList.ViewInfo.TreeListCellToolTipInfo(tHitInfo.Node, tHitInfo.Column, Nothing)
            ' Tag is an Object, so TooltipText is resolved by late binding at run time.
            Dim tToolTipText As String = String.Format("{0}", tHitInfo.Node.Tag.TooltipText)
            ' Only levels 0 to 2 get an icon. For deeper nodes e.Info is left unset and no custom
            ' tooltip is shown.
            Select Case tHitInfo.Node.Level
                Case 0
                    e.Info = New DevExpress.Utils.ToolTipControlInfo(tObjectInfo, tToolTipText, ToolTipIconType.None)
                Case 1
                    e.Info = New DevExpress.Utils.ToolTipControlInfo(tObjectInfo, tToolTipText, ToolTipIconType.Hand)
                Case 2
                    e.Info = New DevExpress.Utils.ToolTipControlInfo(tObjectInfo, tToolTipText, ToolTipIconType.WindowsLogo)
            End Select
        End If
    End Sub


    Private Sub TreeListMzdPol_FocusedNodeChanged(sender As Object, e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles TreeListMzdPol.FocusedNodeChanged
        ' The event can fire with no node, for example while the tree is being cleared.
        If IsNothing(e.Node) Then Exit Sub
        UPanelMzdPol1.Level = e.Node.Level
        UPanelMzdPol1.RecordId = e.Node.Tag.RecordId
        UPanelMzdPol1.GroupCaption = e.Node.Tag.GroupCaption

        ' Runs last, so the panel reads the record only after Level, RecordId and GroupCaption
        ' have all been set.
        Me.UPanelMzdPol1.RecordRead()
    End Sub

    Private Sub TreeMdiList_GetStateImage(sender As Object, e As EventArgs) Handles TreeListMzdPol.GetStateImage
        'Sets custom state image for a node
        Dim args As GetStateImageEventArgs = CType(e, GetStateImageEventArgs)
        ' Uses the IconIndex that NaplnTree stored in the node's TreeStruct.
        args.NodeImageIndex = args.Node.Tag.IconIndex
    End Sub
End Class
End Namespace
