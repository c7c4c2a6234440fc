' Adds toolbar actions to the column-tree panel, plus two helper classes for describing columns.
' The RTF conversion reads the XPO metadata of the loaded type to find RTF-marked members and asks
' the user to confirm. It then walks every record by key in one unit of work and commits in
' batches. The date-dimension action turns the focused date column into derived numeric columns,
' one per entry in DimenzieDatumu, and appends them to the tree. StlpceDataColumnInfo exposes a
' tStlpec collection through IDataColumnInfo, either as a root over the collection or as a leaf
' over one column.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class uPanelTreeStlpce
    Inherits uPanelTree


#Region " Premenne "
  ' POZOR  public, inak sa nenactia !!


#End Region 'Premenne 

#Region " prevodRtf2Txt  "


    ''' <summary>
    ''' Collects every RTF-marked member of TypNacitavanehoObjektu and, for each record, stores the
    ''' plain text through SetRtfText into a member whose name is the column name plus "Text".
    ''' </summary>
    Private Sub prevodRtf2Txt()
      ' len pre celu triedu
        Dim PoleRTFnaNacitanie As New List(Of String) ' najskor si nacitam pole stlpcov 
        Dim ClassInfo As XPClassInfo = Me.oAplikaciaData.DictionarySun.GetClassInfo(TypNacitavanehoObjektu)
        For Each mi As XPMemberInfo In ClassInfo.Members
            ' Skips members whose type is XPCollectionSun or whose grandparent type is
            ' XPBaseCollection, so collection-typed members never reach the attribute check.
            If mi.MemberType.Equals(GetType(XPCollectionSun)) Or (mi.MemberType.BaseType IsNot Nothing AndAlso mi.MemberType.BaseType.BaseType IsNot Nothing AndAlso mi.MemberType.BaseType.BaseType.Equals(GetType(DevExpress.Xpo.XPBaseCollection))) Then Continue For
            If mi.IsCollection Then Continue For
            If TypeOf mi Is DevExpress.Xpo.Metadata.Helpers.ServiceField Then Continue For
            If mi.IsAggregated Then Continue For
            If mi.IsPublic Then
                If mi.IsPublic Then
                    If mi.HasAttribute(GetType(RtfObsahAttribute)) Then PoleRTFnaNacitanie.Add(mi.MappingField)
                End If
            End If
        Next
        ' With no RTF columns, only a notice is shown and nothing is opened or written.
        If PoleRTFnaNacitanie.Count = 0 Then
            Info.Oznam(My.Resources.Tato_tabuľka_neobsahuje_stlpce & TypNacitavanehoObjektu.Name)
        Else
            Dim Columns As String = ""
            ' Builds a list such as "Popis; Poznamka; ", used only as text in the confirmation
            ' dialog.
            For Each Column As String In PoleRTFnaNacitanie ' aby bvalo nazov stlpca prvy write 
                Columns = Columns & Column & "; "
            Next
            ' overenie na useri ci naozaj chce by konvertovat  toto 
            Using Uow As UnitOfWorkSun = Activator.CreateInstance(Me.oAplikaciaData.SpolocneAppData.TypUow, Me.oAplikaciaData)
                ' The view loads only Oid, so the count and the loop read keys instead of whole
                ' objects.
                Dim AllDefVyrob As New XPView(Uow, TypNacitavanehoObjektu)
                AllDefVyrob.Properties.AddRange(New ViewProperty() {New ViewProperty("Oid", DevExpress.Xpo.SortDirection.None, "[Oid]", False, True)})
                Dim CelkovyPocet As Integer = AllDefVyrob.Count
                If Info.Yn(String.Format(My.Resources.Chcete_skonvertovať_stĺpce_v_t, TypNacitavanehoObjektu.Name), String.Format(My.Resources.Tabuľka_obsahuje_0_záznamov, CelkovyPocet), String.Format(My.Resources.RTF_stĺpce_0, Columns)) = True Then
                    Dim AkeObjekty As String = ""
                    Dim pocitadlo As Integer = 0 ' kontrola kedy sa ešte puti sav unit of work 
                    ' The progress maximum is CelkovyPocet + 1.
                    AplikaciaWin.AktualizujProgress(String.Format(My.Resources.Priebeh_zmeny_RTF_na_TXT), TypNacitavanehoObjektu.Name, (CelkovyPocet + 1).ToString, -1, True, False)
                    ' Iterates by index over the view rows, each row giving one Oid to reload.
                    For p As Integer = 0 To 0 + CelkovyPocet - 1
                        ' On cancel the flag is reset and the loop ends, but the final
                        ' CommitChanges below still saves records converted since the last batch.
                        If PomocneFunkcie.ProgressCancelled = True Then
                            PomocneFunkcie.ProgressCancelled = False
                            Exit For
                        End If
                        pocitadlo += 1
                        ' Reloads each object by key in the same unit of work, so the batched
                        ' commits include its changes; a missing object is skipped but still
                        ' counts toward the batch.
                        Dim PrevodObjekt As XPObjectObneDor = Uow.FindObject(TypNacitavanehoObjektu, CriteriaOperator.Parse("Oid = ?", AllDefVyrob(p)("Oid")))
                        If PrevodObjekt IsNot Nothing Then
                            ' Application logic and logging are turned off so that converting
                            ' records does not trigger them.
                            PrevodObjekt.AplikacnaLogikaVypnuta = True
                            PrevodObjekt.WriteLog = False
                            AplikaciaWin.AktualizujProgress(String.Format("{0} - {1}", Me.TypNacitavanehoObjektu.Name, String.Format("( {0} / {1} ) ", p + 1, CelkovyPocet)), "-", "", p + 1, False, False)
                            For Each Column As String In PoleRTFnaNacitanie
                                Dim Text As String = PrevodObjekt.GetMemberValue(Column) ' rtfText
                                ' Empty values are skipped. For a column "Popis" the text goes to
                                ' "PopisText".
                                If Not Text.IsEmpty Then PrevodObjekt.SetRtfText(Column & "Text", Text)
                            Next
                        End If
                        ' Commits every 100 iterations. For 250 records this commits at 100 and
                        ' 200, and the last 50 are saved by the final commit.
                        If pocitadlo >= 100 Then
                            pocitadlo = 0
                            Uow.CommitChanges()
                        End If
                    Next
                    AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)
                    Uow.CommitChanges()
                    Info.Oznam(String.Format(My.Resources.Tabuľka_0_bola_úspešne_skonver, Me.TypNacitavanehoObjektu.Name))
                End If
            End Using
        End If


    End Sub

#End Region 'prevodRtf2Txt 

#Region " BarButtonItemSQLselect_ItemClick "

    Private Sub BarButtonItemSQLselect_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSQLselect.ItemClick
        Dim SqlSelect As New SqlSelectHelper(Me.oAplikaciaData)
        ' Asks the helper for a SQL select over the loaded type and shows the result in a text
        ' dialog.
        Dim Stlpce As String = SqlSelect.SQLSelect(Me.TypNacitavanehoObjektu, Nothing, Nothing, False, True, True)
        Info.ZobrazitText("SQL select", Stlpce, True, True)
    End Sub

#End Region 'BarButtonItemSQLselect_ItemClick 

#Region " BarButtonItemSave nezmenene "

    ''' <summary>
    ''' Saves only the tree layout, not data records.
    ''' </summary>
    Private Sub BarButtonItemSave_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSave.ItemClick
        ' len uloží mi treelist
        SaveNodeTree()

    End Sub


#End Region 'BarButtonItemSave 

#Region " Duplicate convert datetime to x "

    Private Sub BarButtonItemGenDatum_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenDatum.ItemClick
        Dim DatumStlpec As XPOColumn = CType(Me.BTreeList1.FocusedNode.Tag, XPOColumn)
        ' The ?. operator makes a node without a tag compare as Nothing, so only Date columns get
        ' dimensions.
        If DatumStlpec?.StorageType Is GetType(Date) Then
            ' In each tuple, Item1 is the format string for the expression and Item2 is the suffix
            ' for the name and caption.
            For Each Dimenzia As Tuple(Of String, String) In DimenzieDatumu
                PridajStlpecDimension(DatumStlpec, Dimenzia.Item1, Dimenzia.Item2)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds the derived column, then adds a tree node for it unless a node for that column
    ''' already exists.
    ''' </summary>
    Private Sub PridajStlpecDimension(DatumStlpec As XPOColumn, Funkcia As String, AddText As String)
        Using UowA As New UnitOfWorkSun(Me.oAplikaciaData)
            ' The tStlpec is created in UowA, but this method never commits it; it only supplies
            ' values for the node.
            Dim Stlpec As tStlpec = PridajStlpec(UowA, DatumStlpec.ParentTree, DatumStlpec.Caption, Funkcia, AddText)
            Dim ExistujucaNode As DevExpress.XtraTreeList.Nodes.TreeListNode = Me.FindGetNode(Stlpec)
            ' Stops on a duplicate, so pressing the button twice never adds the same dimension
            ' twice.
            If ExistujucaNode IsNot Nothing Then Exit Sub
            Dim Column As New XPOColumn
            Column.FieldName = Stlpec.Stlpec
            Column.Caption = Stlpec.GridCaptionVL
            Column.Zobrazene = False
            ' InGrid.Any sets grid visibility, while Zobrazene stays False until the user changes
            ' it.
            Column.Visible = InGrid.Any
            Column.Expression = Stlpec.ExpresionVyraz
            Column.StorageType = System.Type.GetType(Stlpec.TypPola)
            ' ParentTree is set to the column's own field name, not to the source date column.
            Column.ParentTree = Column.FieldName
            ' Appends the node under the first root node.
            Dim Node1 As DevExpress.XtraTreeList.Nodes.TreeListNode = Me.BTreeList1.AppendNode(New Object() {Column.FieldName, Column.ParentTree, Column.Caption, Column.Caption}, Me.BTreeList1.Nodes(0))
            Node1.SetValue(5, Stlpec.FormatPola)
            NastavParametreNode(Node1, Stlpec, True)
            Node1.Tag = Column
            Me.BTreeList1.FocusedNode = Node1
            ' Focuses the seventh visible column (index 6) of the new node.
            Me.BTreeList1.FocusedColumn = Me.BTreeList1.VisibleColumns(6)
        End Using
    End Sub

    ''' <summary>
    ''' Builds the derived column. With Field "Datum", AddText "rok" and Funkcia "GetYear([{0}])",
    ''' the name becomes "Datum (rok)" and the expression "GetYear([Datum])".
    ''' </summary>
    Public Shared Function PridajStlpec(Uow As UnitOfWorkSun, Field As String, Nazov As String, Funkcia As String, AddText As String) As tStlpec
        Dim Stlpec As New tStlpec(Uow)
        Stlpec.Stlpec = Field & " (" & AddText & ")"   ' iba zaznann cisla 
        ' Type and format are fixed to Decimal and "N0" whatever the function is.
        Stlpec.TypPola = "System.Decimal"      ' iba zaznann cisla MonthSumaCerpanieVL
        Stlpec.FormatPola = "N0"
        Stlpec.GridCaptionVL = Nazov & " (" & AddText & ")"
        Stlpec.ExpresionVyraz = String.Format(Funkcia, Field)
        Return Stlpec
    End Function

#End Region

#Region " BarButtonItemSdfNaSQLite_ItemClick "
    ''' <summary>
    ''' Passes the database conversion to SpravaDefaultDatabazy, which uses the same application
    ''' data.
    ''' </summary>
    Private Sub BarButtonItemSdfNaSQLite_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSdfNaSQLite.ItemClick
        Dim PrekonvertovatDatabazu As New ObneDor.Fw.Data.SpravaDefaultDatabazy(Me.oAplikaciaData)

        PrekonvertovatDatabazu.PrelozSDFdoSQLite()
    End Sub
#End Region 'BarButtonItemSdfNaSQLite_ItemClick 

End Class

#Region " TreeListu info  "
''' <summary>
''' Plain property bag for one tree row; the numeric prefixes only order the properties by name.
''' </summary>
Public Class RecordTree
   
    Public Property P01_GridCaption As String
    Public Property P02_FormatPola As String
    Public Property P03_GridSumary As EnumSumary
    Public Property P08_Expresion As String
    Public Property P09_PivotTable As Boolean
    Public Property P10_PivotTableSumary As EnumSumaryPivot
    Public Property P11_GridWebVisible As EnumWebVisible
    Public Property P12_LinkChceko As Boolean
    Public Property P14_Opravnenia As String
    '--Nahradny column nazov
    Public Property P03a_GridOrginalCaption As String
    Public Property P05_GridOrginalCaptionSK As String
    Public Property P06_GridOrginalCaptionEN As String
    Public Property P06a_FieldName As String
    Public Property P07_TypVyrazu As String
End Class

#End Region 'TreeListu info 

''' <summary>
''' A root instance wraps the whole collection and reports no name or type of its own; leaf
''' instances wrap one tStlpec.
''' </summary>
Public Class StlpceDataColumnInfo
    Implements IDataColumnInfo
    'IDataColumnInfo
    Dim columnsc As XPCollection(Of tStlpec)
    Dim column As tStlpec

    Public Sub New(columns As XPCollection(Of tStlpec))
        columnsc = columns
    End Sub

    ''' <summary>
    ''' Private, so leaves are created only by GetColumns.
    ''' </summary>
    Private Sub New(column As tStlpec)
        Me.column = column
    End Sub


    Public ReadOnly Property Caption As String Implements IDataColumnInfo.Caption
        Get
            ' A root instance has no column, so its caption is empty.
            If column Is Nothing Then Return String.Empty
            Return column.Stlpec
        End Get
    End Property

    Private Function GetColumns() As List(Of IDataColumnInfo)
        ' A leaf has no child columns. A root builds a new list of leaf wrappers on every call.
        If column IsNot Nothing Then Return Nothing
        Dim lt As New List(Of IDataColumnInfo)()
        For Each c As tStlpec In columnsc
            lt.Add(New StlpceDataColumnInfo(c))
        Next
        Return lt
    End Function

    Public ReadOnly Property Columns As List(Of IDataColumnInfo) Implements IDataColumnInfo.Columns
        Get
            Return GetColumns()
        End Get
    End Property

    Public ReadOnly Property Controller As DevExpress.Data.DataControllerBase Implements IDataColumnInfo.Controller
        Get
            ' No data controller stands behind these columns.
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property FieldName As String Implements IDataColumnInfo.FieldName
        Get
            If column Is Nothing Then Return String.Empty
            Return column.Stlpec
        End Get
    End Property

    Public ReadOnly Property FieldType As System.Type Implements IDataColumnInfo.FieldType
        Get
            If column Is Nothing Then Return Nothing
            ' Type.GetType returns Nothing when the stored type name cannot be resolved.
            Return System.Type.GetType(column.TypPola)
        End Get
    End Property

    Public ReadOnly Property Name As String Implements IDataColumnInfo.Name
        Get
            ' Name is the same as Caption, which is the column name.
            Return Caption
        End Get
    End Property

    Public ReadOnly Property UnboundExpression As String Implements IDataColumnInfo.UnboundExpression
        Get
            ' Returns the field name, so the unbound expression is the column name itself.
            Return FieldName
        End Get
    End Property

End Class
