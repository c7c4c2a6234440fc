Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

''' <summary>
''' The tree of the column settings: one node per member of the class (reference members expand to
''' the members of the referenced class), its cells the column's settings in the order NalozData
''' reads them; loaded from the column list (tZoznamStlpcov of the helper) and written back to it.
''' </summary>
Partial Public Class uPanelTreeStlpce

    ''' <summary>The tree's columns by position: 0 member, 1 field path, 2 original caption, 3 own caption, 4 shown, ... 15 rights.</summary>
    Private Shared ReadOnly PoliaStromu As String() = {"Nazov", "FieldName", "OrigCaption", "UserCaption", "Checko", "Formatik", "Sumary", "Express", "Typss", "PivotT", "SumaryPivot", "WebVisible", "LinkChecko", "CaptionSK", "CaptionEN", "Opravnenia"}

    ''' <summary>Columns, captions and cell editors of the tree; run once before the data are loaded.</summary>
    Public Sub VyrobTreeView()
        STR_Nazov = "Pole" : STR_OriginálnyNázov = "Originálny názov" : STR_VlastnýNázov = "Vlastný názov" : STR_Viditeľné = "Zobraziť"
        STR_FormátZobrazenia = "Formát" : STR_Sumár = "Sumár" : STR_Výraz = "Výraz" : STR_TypPoľa = "Typ poľa"
        STR_AnalýzaDát = "Analýza dát" : STR_AnalýzaSumár = "Sumár analýzy" : STR_Web = "Web" : STR_WinOdkaz = "Odkaz"
        Dim popisy = {STR_Nazov, "Cesta", STR_OriginálnyNázov, STR_VlastnýNázov, STR_Viditeľné, STR_FormátZobrazenia, STR_Sumár, STR_Výraz, STR_TypPoľa, STR_AnalýzaDát, STR_AnalýzaSumár, STR_Web, STR_WinOdkaz, STR_OriginálnyNázov & " SK", STR_OriginálnyNázov & " EN", "Oprávnenia"}
        If BTreeList1.Columns.Count = 0 Then
            For i = 0 To PoliaStromu.Length - 1
                BTreeList1.Columns.AddVisible(PoliaStromu(i), popisy(i)).VisibleIndex = i
            Next
            BTreeList1.Columns(1).Visible = False
        End If
        TreeNone1 = New RepositoryItemProgressBar()
        TreeTextbox = New RepositoryItemTextEdit()
        TreeListCheckBox1 = New RepositoryItemCheckEdit()
        TreeListCheckBox2 = New RepositoryItemCheckEdit()
        TreeListComboPivotTable = New RepositoryItemCheckEdit()
        TreeExpresion = New RepositoryItemButtonEdit()
        TreeListComboFormatInteger = Zoznam(FormatyCisla)
        TreeListComboFormatDate = Zoznam(FormatyDatumu)
        TreeListComboFormatTimeSpan = Zoznam("c", "g", "hh\:mm", "hh\:mm\:ss")
        TreeListComboFormatString = Zoznam("", ">", "<")
        TreeListComboTyps = Zoznam("System.String", "System.Decimal", "System.Double", "System.Int32", "System.DateTime", "System.Boolean")
        TreeListComboGridSumary = ZoznamEnum(GetType(EnumSumary))
        TreeListComboEnumSumaryPivot = ZoznamEnum(GetType(EnumSumaryPivot))
        TreeListComboGridWeb = ZoznamEnum(GetType(EnumWebVisible))
        TreeCheckedComboBoxEditHS = New RepositoryItemCheckedComboBoxEdit()
        For Each r As RepositoryItem In {TreeNone1, TreeTextbox, TreeListCheckBox1, TreeListCheckBox2, TreeListComboPivotTable, TreeExpresion, TreeListComboFormatInteger, TreeListComboFormatDate, TreeListComboFormatTimeSpan,
                                         TreeListComboFormatString, TreeListComboTyps, TreeListComboGridSumary, TreeListComboEnumSumaryPivot, TreeListComboGridWeb, TreeCheckedComboBoxEditHS}
            BTreeList1.RepositoryItems.Add(r)
        Next
        AddTreeHandler()
    End Sub

    Private Shared Function Zoznam(ParamArray polozky As String()) As RepositoryItemComboBox
        Dim r As New RepositoryItemComboBox()
        r.Items.AddRange(polozky)
        Return r
    End Function

    Private Shared Function ZoznamEnum(typ As Type) As RepositoryItemLookUpEdit
        Return New RepositoryItemLookUpEdit() With {.DataSource = HodnotyEnumu(typ)}
    End Function

    ''' <summary>Edits in the cell editors go to the node's cell (EventChange1).</summary>
    Private Sub AddTreeHandler()
        RemoveTreeHandler()
        For Each r As RepositoryItem In BTreeList1.RepositoryItems
            AddHandler r.EditValueChanging, AddressOf EventChange1
        Next
        AddHandler BTreeList1.BeforeExpand, AddressOf StromPredRozbalenim
    End Sub

    Private Sub RemoveTreeHandler()
        For Each r As RepositoryItem In BTreeList1.RepositoryItems
            RemoveHandler r.EditValueChanging, AddressOf EventChange1
        Next
        RemoveHandler BTreeList1.BeforeExpand, AddressOf StromPredRozbalenim
    End Sub

    Private Sub StromPredRozbalenim(sender As Object, e As BeforeExpandEventArgs)
        TreeList1_BeforeExpandExtracted(e.Node)
    End Sub

    ''' <summary>
    ''' The tree built again from the class and the column list: the class is the root, its members
    ''' the first level; a member in the list gets the list's settings and is checked.
    ''' </summary>
    Public Sub NacitajTreeZData()
        IsLoading = True
        Try
            If oStlpceHelper IsNot Nothing Then
                If myXPClassInfo Is Nothing Then myXPClassInfo = oStlpceHelper.myXPClassInfo
                If ZoznamStlpcov Is Nothing Then ZoznamStlpcov = oStlpceHelper.ZoznamStlpcov
            End If
            If myXPClassInfo Is Nothing AndAlso TypNacitavanehoObjektu IsNot Nothing AndAlso oAplikaciaData IsNot Nothing Then myXPClassInfo = oAplikaciaData.DictionarySun.GetClassInfo(TypNacitavanehoObjektu)
            BTreeList1.ClearNodes()
            If myXPClassInfo Is Nothing Then Exit Sub
            Dim koren = BTreeList1.AppendNode(New Object() {myXPClassInfo.ClassType.Name, "", myXPClassInfo.ClassType.Name, myXPClassInfo.ClassType.Name}, CType(Nothing, TreeListNode))
            PridajClenov(koren, myXPClassInfo, "")
            ' Calculated columns of the list have no member; they stay under the root.
            If ZoznamStlpcov IsNot Nothing Then
                For Each s In ZoznamStlpcov.Stlpce.Where(Function(x) Not String.IsNullOrEmpty(x.ExpresionVyraz) AndAlso FindGetNode(x) Is Nothing).ToList()
                    Dim xpo As New XPOColumn With {.FieldName = s.Stlpec, .ParentTree = s.Stlpec, .Caption = s.GridCaptionVL, .Expression = s.ExpresionVyraz, .StorageType = If(Type.GetType(If(s.TypPola, "")), GetType(String))}
                    Dim n = BTreeList1.AppendNode(New Object() {xpo.FieldName, xpo.ParentTree, xpo.Caption, xpo.Caption}, koren)
                    n.Tag = xpo
                    NastavParametreNode(n, s, True)
                Next
            End If
            koren.Expanded = True
            BoloNiecoZmenene = False
        Finally
            IsLoading = False
        End Try
    End Sub

    ''' <summary>The class's members under the node; a reference member gets its own members when expanded.</summary>
    Private Sub PridajClenov(rodic As TreeListNode, ci As XPClassInfo, cesta As String)
        For Each m As XPMemberInfo In ci.Members
            If Not m.IsPublic OrElse m.IsCollection OrElse m.IsAssociationList OrElse m.Name.StartsWith("<") OrElse m.Name = "GCRecord" OrElse m.Name = "OptimisticLockField" OrElse m.Name = "ObjectType" Then Continue For
            Dim xpo As New XPOColumn With {.FieldName = m.Name, .ParentTree = If(cesta = "", m.Name, cesta & "." & m.Name), .IsPersistent = m.ReferenceType Is Nothing}
            xpo.Caption = m.DisplayName
            xpo.Header_SK = xpo.Caption
            xpo.Header_EN = m.Name
            xpo.NastavReferencie(m)
            xpo.ParentTree = If(cesta = "", m.Name, cesta & "." & m.Name)
            Dim n = BTreeList1.AppendNode(New Object() {m.Name, xpo.ParentTree, xpo.Caption, xpo.Caption, False, "", Nothing, "", If(m.MemberType?.FullName, ""), False, Nothing, Nothing, False, xpo.Header_SK, xpo.Header_EN, ""}, rodic)
            n.Tag = xpo
            Dim s = If(ZoznamStlpcov Is Nothing, Nothing, ZoznamStlpcov.Stlpce.FirstOrDefault(Function(x) x.Stlpec = xpo.ParentTree))
            If s IsNot Nothing Then NastavParametreNode(n, s, True)
            ' A reference gets a placeholder child so it can be expanded; its members load then.
            If m.ReferenceType IsNot Nothing AndAlso HlbkaCesty(xpo.ParentTree) < 4 Then BTreeList1.AppendNode(New Object() {""}, n)
        Next
    End Sub

    Private Shared Function HlbkaCesty(cesta As String) As Integer
        Return cesta.Count(Function(c) c = "."c) + 1
    End Function

    ''' <summary>A reference node's members are loaded the first time it is expanded.</summary>
    Private Sub TreeList1_BeforeExpandExtracted(node As TreeListNode)
        If node Is Nothing OrElse node.Nodes.Count <> 1 OrElse node.Nodes(0).Tag IsNot Nothing Then Exit Sub
        Dim xpo = TryCast(node.Tag, XPOColumn)
        If xpo Is Nothing OrElse xpo.ReferenceType Is Nothing Then Exit Sub
        node.Nodes.Clear()
        Dim ci = If(myXPClassInfo?.Dictionary, oAplikaciaData?.DictionarySun)?.GetClassInfo(xpo.ReferenceType)
        If ci IsNot Nothing Then PridajClenov(node, ci, xpo.ParentTree)
    End Sub

    ''' <summary>The node's cells from the column's settings; zobrazene checks it.</summary>
    Private Sub NastavParametreNode(node As TreeListNode, s As tStlpec, zobrazene As Boolean)
        non_change = True
        Try
            node.SetValue(3, If(String.IsNullOrEmpty(s.GridCaptionVL), node.GetValue(2), s.GridCaptionVL))
            node.SetValue(4, zobrazene AndAlso s.GridVisible)
            node.SetValue(5, s.FormatPola)
            node.SetValue(6, s.SumaryPola)
            node.SetValue(7, s.ExpresionVyraz)
            node.SetValue(8, s.TypPola)
            node.SetValue(9, s.PivotTable)
            node.SetValue(10, s.SumaryPolaPivot)
            node.SetValue(11, s.GridWebVisible)
            node.SetValue(12, s.GridLink)
            If Not String.IsNullOrEmpty(s.GridCaptionSK) Then node.SetValue(13, s.GridCaptionSK)
            If Not String.IsNullOrEmpty(s.GridCaptionEN) Then node.SetValue(14, s.GridCaptionEN)
            node.SetValue(15, s.Opravnenia)
        Finally
            non_change = False
        End Try
    End Sub

    ''' <summary>The node of the column (by its field path), Nothing when the tree has none.</summary>
    Private Function FindGetNode(s As tStlpec) As TreeListNode
        Return VsetkyNody(BTreeList1.Nodes).FirstOrDefault(Function(n) TypeOf n.Tag Is XPOColumn AndAlso String.Equals(Convert.ToString(n.GetValue(1)), s.Stlpec, StringComparison.OrdinalIgnoreCase))
    End Function

    Private Shared Function VsetkyNody(nody As TreeListNodes) As IEnumerable(Of TreeListNode)
        Return nody.Cast(Of TreeListNode)().SelectMany(Function(n) {n}.Concat(VsetkyNody(n.Nodes)))
    End Function

    ''' <summary>
    ''' The checked nodes become the list's columns (added or updated from the cells); a column
    ''' whose node is unchecked is removed.
    ''' </summary>
    Private Sub SaveNodeTree()
        If ZoznamStlpcov Is Nothing Then Exit Sub
        For Each n In VsetkyNody(BTreeList1.Nodes).Where(Function(x) TypeOf x.Tag Is XPOColumn).ToList()
            Dim cesta = Convert.ToString(n.GetValue(1))
            Dim s = ZoznamStlpcov.Stlpce.FirstOrDefault(Function(x) x.Stlpec = cesta)
            Dim zobrazit = Convert.ToBoolean(If(n.GetValue(4), False))
            If Not zobrazit AndAlso String.IsNullOrEmpty(Convert.ToString(n.GetValue(7))) Then
                If s IsNot Nothing Then s.Delete()
                Continue For
            End If
            If s Is Nothing Then
                s = New tStlpec(ZoznamStlpcov.Session) With {.Stlpec = cesta, .ZoznamStlpcov = ZoznamStlpcov}
                ZoznamStlpcov.Stlpce.Add(s)
            End If
            Dim r As New RecordTree()
            NalozData(n, r)
            s.GridCaptionVL = r.P01_GridCaption
            s.GridCaptionSK = r.P05_GridOrginalCaptionSK
            s.GridCaptionEN = r.P06_GridOrginalCaptionEN
            s.FormatPola = r.P02_FormatPola
            s.ExpresionVyraz = r.P08_Expresion
            s.TypPola = If(String.IsNullOrEmpty(r.P07_TypVyrazu), DirectCast(n.Tag, XPOColumn).StorageType?.FullName, r.P07_TypVyrazu)
            If TypeOf n.GetValue(6) Is EnumSumary Then s.SumaryPola = DirectCast(n.GetValue(6), EnumSumary)
            If TypeOf n.GetValue(10) Is EnumSumaryPivot Then s.SumaryPolaPivot = DirectCast(n.GetValue(10), EnumSumaryPivot)
            If TypeOf n.GetValue(11) Is EnumWebVisible Then s.GridWebVisible = DirectCast(n.GetValue(11), EnumWebVisible)
            s.PivotTable = Convert.ToBoolean(If(n.GetValue(9), False))
            s.GridLink = Convert.ToBoolean(If(n.GetValue(12), False))
            s.GridVisible = zobrazit
            s.Opravnenia = Convert.ToString(n.GetValue(15))
        Next
    End Sub

    ''' <summary>The tree written to the column list and the list saved.</summary>
    Public Sub SaveTreeToData()
        SaveNodeTree()
        TryCast(ZoznamStlpcov?.Session, DevExpress.Xpo.UnitOfWork)?.CommitChanges()
        BoloNiecoZmenene = False
    End Sub

    ''' <summary>The whole tree loaded again.</summary>
    Private Sub RefreshCelkom()
        RemoveTreeHandler()
        NacitajTreeZData()
        AddTreeHandler()
    End Sub

    ''' <summary>Focuses the node of the field path (its reference nodes expanded on the way).</summary>
    Public Sub NastavFocusTreeList(pole As String)
        Dim casti = pole.Split("."c)
        Dim n As TreeListNode = Nothing
        For i = 1 To casti.Length
            Dim cesta = String.Join(".", casti.Take(i))
            Dim najdeny = VsetkyNody(BTreeList1.Nodes).FirstOrDefault(Function(x) String.Equals(Convert.ToString(x.GetValue(1)), cesta, StringComparison.OrdinalIgnoreCase))
            If najdeny Is Nothing Then Exit For
            n = najdeny
            If i < casti.Length Then TreeList1_BeforeExpandExtracted(n) : n.Expanded = True
        Next
        If n IsNot Nothing Then BTreeList1.FocusedNode = n
    End Sub
End Class
