Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

''' <summary>
''' The detail form's helpers its derived forms call by their short names: binding editors to the edited object
''' (the form's own collection and unit of work stand in for the arguments the SpolFun forms take), views and queries
''' over the form's unit of work, the bar commands a form may override, hooks run as the form loads, and the state of
''' the last save.
''' </summary>
Partial Public Class _frmEditDetail

#Region "State of the form and its save"
    ''' <summary>The parameters the form was opened with.</summary>
    Public ReadOnly Property EditParametre As EditDetailParametre
        Get
            Return EDP
        End Get
    End Property

    ''' <summary>True when the form stores its unit of work itself (False: the caller commits).</summary>
    Public Property Commit As Boolean
        Get
            Return EDP Is Nothing OrElse EDP.Commit
        End Get
        Set(value As Boolean)
            If EDP Is Nothing Then EDP = New EditDetailParametre
            EDP.Commit = value
        End Set
    End Property

    ''' <summary>The member of the parent object whose collection a new record joins.</summary>
    Public ReadOnly Property DetailMember As String
        Get
            Return EDP?.DetailMember
        End Get
    End Property

    ''' <summary>The list the record was opened from (the parent grid's rows, unless the caller gave another).</summary>
    Public ReadOnly Property ParentCollection As Object
        Get
            Return EDP?.DataSource
        End Get
    End Property

    ''' <summary>True when the form was opened to make a copy of a record.</summary>
    Public ReadOnly Property NovyCopy As Boolean
        Get
            Return EDP IsNot Nothing AndAlso EDP.EditMod = EditMod.Kopia
        End Get
    End Property

    ''' <summary>Set True to store the record without the object's validation.</summary>
    Public Property NerobValidaciu As Boolean
    ''' <summary>Set False to leave the parent grid unrefreshed after a save.</summary>
    Public Property TrebaRefreshGridu As Boolean = True
    ''' <summary>How the last save ended.</summary>
    Public Property SaveStatus As eSaveStatus = eSaveStatus.NotSaved
    ''' <summary>True when the last save committed the unit of work.</summary>
    Public Property EditObjektCommited As Boolean
    ''' <summary>The form's own reports for its print command (name shown -> report).</summary>
    Public Property PrintReportsEdit As New Dictionary(Of String, ObjektTlace)
#End Region

#Region "Hooks"
    ''' <summary>Runs as the form loads, before its panels: a form sets further properties of the edited object here.</summary>
    Public Overridable Sub PoInitEditObject()
    End Sub

    ''' <summary>Runs as the form loads: a form adjusts its mode (e.g. to view only) to the user's rights here.</summary>
    Public Overridable Sub NastavOpravneniaOpravaNovy()
    End Sub
#End Region

#Region "Bar commands"
    Public Overridable Sub BarKlikUloz()
        Save(SavedType.SaveOnly)
    End Sub

    Public Overridable Sub BarKlikUlozZavri()
        Save(SavedType.SaveAndClose)
    End Sub

    Public Overridable Sub BarKlikZavri()
        Zrus()
    End Sub

    ''' <summary>Saves and goes on with a new record of the same kind in the same form.</summary>
    Public Overridable Sub BarKlikNovy()
        If Uloz(SavedType.SaveAndNew) Then NovyZaznamVTomtoFormulari()
    End Sub

    ''' <summary>Saves and opens a copy of the stored record from the grid.</summary>
    Public Overridable Sub BarKlikNovyKopia()
        If Uloz(SavedType.SaveAndNew) Then
            Dim panel = PanelGridParent
            DialogResult = DialogResult.OK
            Close()
            panel?.EditacnyFormularSpust(EditMod.Kopia, True)
        End If
    End Sub

    ''' <summary>Shows the object-tree command of the main bar under the given caption.</summary>
    Public Sub NastavTreeBarItems(ByVal nadpis As String)
        BarButtonItemStromObjektu.Caption = nadpis
    End Sub

    ''' <summary>Puts the items of a helper bar on the form's main bar from position i on (the helper bar keeps its own).</summary>
    Public Sub PridajPolozkyNaHlavnyBar(ByVal HelperBar As Bar, Optional ByVal i As Integer = 1)
        If i < 0 Then Exit Sub
        BarManagerEdit.ForceInitialize()
        For Each zdrojLink As BarItemLink In HelperBar.ItemLinks
            If BarHlavny.ItemLinks.Count > i AndAlso BarHlavny.ItemLinks(i).Item Is zdrojLink.Item Then Continue For
            Dim link = BarHlavny.ItemLinks.Insert(Math.Min(i, BarHlavny.ItemLinks.Count), zdrojLink.Item)
            link.BeginGroup = zdrojLink.BeginGroup
            i += 1
        Next
    End Sub

    ''' <summary>Prints the named report over the edited record.</summary>
    Public Sub TlacRPT(ByVal lrptXmlName As String, ByVal lenReport As Boolean)
        Dim frm = CType(Activator.CreateInstance(AplikaciaWin.SpolocneAppWin.TypReportu,
                    {AplikaciaWin.MainForm, Nothing, EditObject?.GetType(), EditCollection, lrptXmlName, Name, Text, Nothing, False}), ReportPrehladBase)
        frm.ShowPreviewReport(Nothing, Nothing, False)
    End Sub
#End Region

#Region "Layout"
    ''' <summary>Hides the layout items of a lookup that has nothing to offer: no rows to choose and no value.</summary>
    Public Sub SkryLayoutItem(ByVal lookup As LookUpEditBase, ByVal ParamArray polozky As DevExpress.XtraLayout.BaseLayoutItem())
        If lookup Is Nothing Then Return
        Dim riadky = TryCast(lookup.Properties.DataSource, IEnumerable)
        Dim prazdny As Boolean = riadky Is Nothing OrElse Not riadky.GetEnumerator().MoveNext()
        If prazdny AndAlso Not DataSpolFun.MaHodnotu(lookup.EditValue) Then
            For Each p In polozky
                If p IsNot Nothing Then p.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Next
        End If
    End Sub

    ''' <summary>Hides a button's layout item (and turns the button off) when the module it opens is not available.</summary>
    Public Sub SkryLayoutItemForButton(ByVal tlacidlo As Control, ByVal polozka As DevExpress.XtraLayout.BaseLayoutItem, ByVal modul As String)
        If AplikaciaData Is Nothing OrElse AplikaciaData.DajViditelnost(modul) Then Return
        If tlacidlo IsNot Nothing Then tlacidlo.Enabled = False
        If polozka IsNot Nothing Then polozka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub
#End Region

#Region "Data of the form's unit of work"
    Public Function GetView(Of T)(Optional ByVal Criteria As CriteriaOperator = Nothing, Optional ByVal Sorting As SortingCollection = Nothing) As XpViewSun
        Return DataSpolFun.GetView(Of T)(EditUnitOfWork, Criteria, Sorting)
    End Function

    Public Function GetView(Of T)(ByVal uow As UnitOfWorkSun, ByVal Criteria As CriteriaOperator, ByVal Sorting As SortingCollection) As XpViewSun
        Return DataSpolFun.GetView(Of T)(uow, Criteria, Sorting)
    End Function

    Public Function GetQuery(Of T)() As XPQuery(Of T)
        Return DataSpolFun.GetQuery(Of T)(EditUnitOfWork)
    End Function

    Public Function XpViewPlatniUzivatelia(Optional ByVal criteria As CriteriaOperator = Nothing) As XpViewSun
        Return DataSpolFun.XpViewPlatniUzivatelia(EditUnitOfWork, criteria)
    End Function
#End Region

#Region "Binding to the edited object"
    ''' <summary>Binds a date editor to a property of the object.</summary>
    Public Sub BindXpoDateEdit(ByVal bDateEdit As Object, ByVal propertyName As String)
        Naviaz(TryCast(bDateEdit, Control), "EditValue", propertyName)
    End Sub

    ''' <summary>A lookup over a view (or any list); a member ending in "!" holds the chosen row itself.</summary>
    Public Sub BindXpoLookupView(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lView As Object, ByVal lDataMember As String,
                                 ByVal lStlpce As String(), Optional ByVal lSirkaPopup As Integer = 0, Optional ByVal lVyska As Integer = -1,
                                 Optional ByVal lVlastnostEditora As String = "EditValue")
        SpolFun.BindXpoLookupView(lLookUpEdit, lDisplayMember, lView, lDataMember, lStlpce, Nothing, lSirkaPopup, lVyska, lVlastnostEditora)
        Naviaz(TryCast(lLookUpEdit, Control), If(String.IsNullOrEmpty(lVlastnostEditora), "EditValue", lVlastnostEditora), lDataMember)
        If If(lDataMember, "").EndsWith("!") Then NaviazViewNaObjekt(lLookUpEdit, lDisplayMember, lView, lStlpce)
    End Sub

    ''' <summary>As BindXpoLookupView, the property holding the chosen row's Oid.</summary>
    Public Sub BindXpoLookupViewGuid(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lView As Object, ByVal lDataMember As String,
                                     ByVal lStlpce As String(), Optional ByVal lSirkaPopup As Integer = 0, Optional ByVal lVyska As Integer = -1)
        SpolFun.BindXpoLookupViewGuid(lLookUpEdit, lDisplayMember, lView, lDataMember, lStlpce, Nothing, lSirkaPopup, lVyska)
        Naviaz(TryCast(lLookUpEdit, Control), "EditValue", lDataMember)
    End Sub

    Public Sub BindXpoGridLookup(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lDataSource As Object, ByVal lDataMember As String,
                                 ByVal lStlpce As String(), Optional ByVal lSirkaPopup As Integer = 0, Optional ByVal lTextPrazdny As String = "")
        SpolFun.BindXpoGridLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, Nothing, lSirkaPopup, lTextPrazdny)
        Naviaz(TryCast(lLookUpEdit, Control), "EditValue", lDataMember)
    End Sub

    Public Sub BindSearchLookUpEdit(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lDataSource As Object, ByVal lDataMember As String,
                                    ByVal lStlpce As String(), Optional ByVal lSirkaPopup As Integer = 0, Optional ByVal lTextPrazdny As String = "")
        BindXpoGridLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, lSirkaPopup, lTextPrazdny)
    End Sub

    ''' <summary>A lookup over a query of the form's unit of work.</summary>
    Public Sub BindXpoLookupLinq(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lQuery As Object, ByVal lDataMember As String,
                                 ByVal lStlpce As String(), Optional ByVal lSirkaPopup As Integer = 0)
        SpolFun.BindXpoLookup(lLookUpEdit, lDisplayMember, lQuery, lDataMember, lStlpce, Nothing, lSirkaPopup)
        Naviaz(TryCast(lLookUpEdit, Control), "EditValue", lDataMember)
    End Sub

    ''' <summary>A grid lookup whose rows are the objects of lTyp that the query helper's condition selects.</summary>
    Public Sub BindXpoGridLookupLinq(ByVal lLookUpEdit As Object, ByVal lTyp As Type, ByVal lDisplayMember As String, ByVal lQueryHelper As QueryHelper,
                                     ByVal lDataMember As String, ByVal lStlpce As String(), Optional ByVal lSirkaPopup As Integer = 0)
        Dim riadky As New XPCollectionSun(EditUnitOfWork, lTyp, lQueryHelper?.WhereCriteria)
        BindXpoGridLookup(lLookUpEdit, lDisplayMember, riadky, lDataMember, lStlpce, lSirkaPopup)
    End Sub

    ''' <summary>A template picker bound by the template's file name.</summary>
    Public Sub BindXpoLookupSablona(ByVal lLookUpEdit As bLookUpEditSablona, ByVal lDataMember As String)
        Naviaz(lLookUpEdit, "EditValueString", lDataMember)
    End Sub
#End Region

End Class
