Imports DevExpress.Data.Filtering
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Written from its callers (MainPanelKategorieStrom and its designer, uPanelGridKategorieStromPolozky): the tree of
''' categories (tKategorieStrom, children through Rodic) beside a list panel. The focused category becomes the main
''' panel's AktualnyStromPolozka, its items (tKategorieStromPolozky) are shown in the items grid, and while Filtruj is on
''' the list panel (panelOdkaz) shows only the records the category and its sub-categories hold (a node marked Hlavny,
''' the "all" node, filters nothing). Rows dragged from the list onto the items grid become items of the category.
''' </summary>
Public Class uPanelKategorieStrom
    Inherits System.Windows.Forms.UserControl

    Public parentPanelMainKategorie As MainPanelKategorieStrom
    Public UpanelgridQualityPolozky1 As uPanelGridKategorieStromPolozky
    Public panelOdkaz As uPanelGrid

    Public Property AplikaciaData As AplikaciaData
    Public Property AplikaciaWin As AplikaciaWin
    Public Property JeChildpanel As Boolean
    Public Property NazovPracovnehoPrvku As String
    ''' <summary>The column of the list's records a category item's ID stands for (default: Oid; Katalog.Oid for cards).</summary>
    Public Property ZobrazovanyStlpec As String
    Public Property MamZobrazenyPanel As Boolean
    ''' <summary>While True the list panel is filtered by the focused category.</summary>
    Public Property Filtruj As Boolean = True

    Private WithEvents Strom As TreeList
    Private TypPoloziek As Type
    Private Postfix As String

    Public Sub New()
        Strom = New TreeList With {.Dock = DockStyle.Fill, .Name = "TreeListKategorie"}
        Strom.Columns.AddVisible(NameOf(tKategorieStrom.Nazov)).Caption = "Kategória"
        Controls.Add(Strom)
    End Sub

    Private ReadOnly Property Uow As UnitOfWorkEcoSun
        Get
            Return TryCast(panelOdkaz?.Uow, UnitOfWorkEcoSun)
        End Get
    End Property

    ''' <summary>Loads the tree for the list panel lpanelOdkaz; akoZobrazit 1 opens it with the first level expanded.</summary>
    Public Sub initPanel(ByVal lAplikaciaWin As AplikaciaWin, ByVal lTypPoloziek As Type, ByVal akoZobrazit As Integer, ByVal lpanelOdkaz As uPanelGrid, ByVal lPostfix As String)
        AplikaciaWin = lAplikaciaWin
        If AplikaciaData Is Nothing AndAlso lAplikaciaWin IsNot Nothing Then AplikaciaData = lAplikaciaWin.AplikaciaData
        TypPoloziek = lTypPoloziek
        panelOdkaz = lpanelOdkaz
        Postfix = lPostfix
        If String.IsNullOrEmpty(ZobrazovanyStlpec) Then
            ZobrazovanyStlpec = If(panelOdkaz IsNot Nothing AndAlso (panelOdkaz.ObjectType Is GetType(tKarta) OrElse panelOdkaz.ObjectType.IsSubclassOf(GetType(tKarta))), "Katalog.Oid", "Oid")
        End If
        NacitajStrom()
        If akoZobrazit = 1 Then
            For Each n As TreeListNode In Strom.Nodes
                n.Expanded = True
            Next
        End If
    End Sub

    Private Sub NacitajStrom()
        Strom.BeginUnboundLoad()
        Try
            Strom.ClearNodes()
            If Uow Is Nothing Then Return
            Dim korene = New XPCollectionSun(Of tKategorieStrom)(Uow, CriteriaOperator.Parse("Rodic Is Null"))
            For Each k As tKategorieStrom In korene
                PridajUzol(k, Nothing)
            Next
        Finally
            Strom.EndUnboundLoad()
        End Try
    End Sub

    Private Sub PridajUzol(ByVal kategoria As tKategorieStrom, ByVal rodic As TreeListNode)
        Dim uzol = Strom.AppendNode(New Object() {kategoria.Nazov}, rodic, kategoria)
        For Each dieta As tKategorieStrom In kategoria.Deti
            PridajUzol(dieta, uzol)
        Next
    End Sub

    Private Function KategoriaUzla(ByVal uzol As TreeListNode) As tKategorieStrom
        Return TryCast(uzol?.Tag, tKategorieStrom)
    End Function

    ''' <summary>
    ''' pGet True returns the focused node (and its category's Oid in lGuid); False focuses the node of category lGuid
    ''' (or the first node when it is not found or is Guid.Empty) and returns it.
    ''' </summary>
    Public Function SetGetFocusedNode(ByVal pGet As Boolean, ByVal pNode As TreeListNode, ByRef lGuid As Guid) As TreeListNode
        If pGet Then
            lGuid = If(KategoriaUzla(Strom.FocusedNode)?.Oid, Guid.Empty)
            Return Strom.FocusedNode
        End If
        Dim hladany As Guid = lGuid
        Dim uzol As TreeListNode = pNode
        If uzol Is Nothing AndAlso hladany <> Guid.Empty Then uzol = Strom.FindNode(Function(n) KategoriaUzla(n)?.Oid = hladany)
        If uzol Is Nothing AndAlso Strom.Nodes.Count > 0 Then uzol = Strom.Nodes(0)
        If uzol IsNot Nothing Then
            Strom.FocusedNode = uzol
            ZmenaKategorie(uzol)
        End If
        Return uzol
    End Function

    Private Sub Strom_FocusedNodeChanged(sender As Object, e As FocusedNodeChangedEventArgs) Handles Strom.FocusedNodeChanged
        ZmenaKategorie(e.Node)
    End Sub

    Private Sub ZmenaKategorie(ByVal uzol As TreeListNode)
        Dim kategoria = KategoriaUzla(uzol)
        If parentPanelMainKategorie IsNot Nothing Then parentPanelMainKategorie.AktualnyStromPolozka = kategoria
        If UpanelgridQualityPolozky1 IsNot Nothing AndAlso kategoria IsNot Nothing Then
            UpanelgridQualityPolozky1.ParentNode = uzol
            UpanelgridQualityPolozky1.InitAsChildEdit(kategoria, NameOf(tKategorieStrom.Polozky), Nothing, AplikaciaWin, True)
        End If
        filtrujPanel()
    End Sub

    ''' <summary>Sets (Filtruj on) or clears the category criteria of the list panel and refreshes it.</summary>
    Public Sub filtrujPanel()
        If panelOdkaz?.ObjektKategorieHelper Is Nothing Then Return
        Dim kategoria = KategoriaUzla(Strom.FocusedNode)
        If Not Filtruj OrElse kategoria Is Nothing OrElse kategoria.Hlavny Then
            panelOdkaz.ObjektKategorieHelper.Criteria = Nothing
        Else
            Dim idcka As New List(Of Object)
            ZberIdRekurzia(kategoria, idcka)
            panelOdkaz.ObjektKategorieHelper.Criteria = New InOperator(ZobrazovanyStlpec, idcka)
        End If
        panelOdkaz.NastavCriteriaToolbarVyber()
        panelOdkaz.RefreshGrid()
    End Sub

    Private Sub ZberIdRekurzia(ByVal kategoria As tKategorieStrom, ByVal idcka As List(Of Object))
        For Each pol As tKategorieStromPolozky In kategoria.Polozky
            If pol.ID <> Guid.Empty AndAlso Not idcka.Contains(pol.ID) Then idcka.Add(pol.ID)
        Next
        For Each dieta As tKategorieStrom In kategoria.Deti
            ZberIdRekurzia(dieta, idcka)
        Next
    End Sub

    ''' <summary>
    ''' Rows dragged from the list panel become items of the node's category (cards by their Katalog); rows already in
    ''' the category are not added twice. The node marked Hlavny takes none.
    ''' </summary>
    Public Sub NaplnZDragDropu(ByVal e As DragEventArgs, ByVal Node As TreeListNode)
        Dim kategoria = KategoriaUzla(If(Node, Strom.FocusedNode))
        If kategoria Is Nothing OrElse kategoria.Hlavny OrElse Uow Is Nothing Then Return
        Dim lEvent = TryCast(e.Data.GetData(GetType(DragSelectedRow)), DragSelectedRow)
        If lEvent Is Nothing OrElse lEvent.xDragRowID Is Nothing Then Return
        Dim idcka As List(Of Guid) = lEvent.xDragRowID.ToList
        If lEvent.TypTriedy IsNot Nothing AndAlso (lEvent.TypTriedy Is GetType(tKarta) OrElse lEvent.TypTriedy.IsSubclassOf(GetType(tKarta))) Then
            idcka = (From k In Uow.Query(Of tKarta)() Where idcka.Contains(k.Oid) Select k.Katalog.Oid).Distinct.ToList
        End If
        Dim lStrom As tKategorieStrom = Uow.GetObjectByKey(Of tKategorieStrom)(kategoria.Oid)
        For Each lId In idcka
            Dim existuje = Uow.FindObject(GetType(tKategorieStromPolozky), CriteriaOperator.Parse("Strom = ? and ID = ?", lStrom.Oid, lId))
            If existuje IsNot Nothing Then Continue For
            Dim pol As New tKategorieStromPolozky(Uow)
            pol.Strom = lStrom
            pol.ID = lId
            pol.Save()
        Next
        Uow.CommitChanges()
        filtrujPanel()
    End Sub

End Class
