Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

''' <summary>
''' Members of the detail form that the edit forms of the modules call: lists and queries of the form's unit of
''' work, binding helpers that bind to the edited object (EditCollection), layout items hidden by setting, the
''' main bar's colour and extra items, and the hooks a form overrides (a new record, permissions, save and new).
''' </summary>
Partial Public Class _frmEditDetail

    ''' <summary>The rows of class T in the form's unit of work, as a view (the lookups' lists).</summary>
    Public Function GetView(Of T)(Optional ByVal Criteria As CriteriaOperator = Nothing, Optional ByVal Sorting As SortingCollection = Nothing) As XpViewSun
        Return DataSpolFun.GetView(Of T)(EditUnitOfWork, Criteria, Sorting)
    End Function

    ''' <summary>A LINQ query over class T in the form's unit of work.</summary>
    Public Function GetQuery(Of T)() As XPQuery(Of T)
        Return DataSpolFun.GetQuery(Of T)(EditUnitOfWork)
    End Function

    ''' <summary>True when an editor's value is set (not Nothing, DBNull or empty).</summary>
    Public Shared Function MaHodnotu(ByVal EditValue As Object) As Boolean
        Return DataSpolFun.MaHodnotu(EditValue)
    End Function

    ''' <summary>The data member that binds an editor to the object held in the property (the "!" form).</summary>
    Public Function BindProperty(ByVal vlastnost As String) As String
        Return vlastnost & "!"
    End Function

    ''' <summary>The list of the grid the form was opened from (its criteria give a new record's defaults).</summary>
    Public ReadOnly Property ParentCollection As Object
        Get
            Return EDP?.DataSource
        End Get
    End Property

    ''' <summary>Whether the form commits its unit of work when it saves (False: the opener commits).</summary>
    Public Property Commit As Boolean
        Get
            Return EDP Is Nothing OrElse EDP.Commit
        End Get
        Set(value As Boolean)
            If EDP Is Nothing Then EDP = New EditDetailParametre
            EDP.Commit = value
        End Set
    End Property

    ''' <summary>True when the new record was made as a copy of another.</summary>
    Public ReadOnly Property NovyCopy As Boolean
        Get
            Return EDP IsNot Nothing AndAlso EDP.EditMod = EditMod.Kopia
        End Get
    End Property

    ''' <summary>Saved once the form has stored its object.</summary>
    Public Property SaveStatus As eSaveStatus = eSaveStatus.NotSaved

    ''' <summary>The program's main window.</summary>
    Public ReadOnly Property MainForm As bMDIMain
        Get
            Return AplikaciaWin.MainForm
        End Get
    End Property

    ''' <summary>The signed-in user.</summary>
    Public ReadOnly Property AktualnyUzivatel As tUzivatel
        Get
            Return AplikaciaData?.AktualnyUzivatel
        End Get
    End Property

    ''' <summary>The colour of the form's main bar (each agenda has its own).</summary>
    Public Property BarBackgroundColor As Color
        Get
            Return BarHlavny.Appearance.Bar.BackColor
        End Get
        Set(value As Color)
            BarHlavny.Appearance.Bar.BackColor = value
            If BarHlavny.Strip IsNot Nothing Then BarHlavny.Strip.BackColor = value
        End Set
    End Property

#Region "Binding"
    Public Sub BindXpoDateEdit(ByVal ctrl As BaseEdit, ByVal vlastnost As String)
        Naviaz(ctrl, "EditValue", vlastnost)
    End Sub

    ''' <summary>Binds a rating's value (its stars) to a property of the object.</summary>
    Public Sub BindXpoRatingControl(ByVal ctrl As BaseEdit, ByVal vlastnost As String)
        Naviaz(ctrl, "EditValue", vlastnost)
    End Sub

    ''' <summary>A lookup with its columns and the width of its popup.</summary>
    Public Sub BindXpoLookup(ByVal ctrl As LookUpEditBase, ByVal zobrazit As String, ByVal zdrojDat As Object, ByVal vlastnost As String, ByVal stlpce As String(), ByVal sirkaPopup As Integer)
        BindXpoLookup(ctrl, zobrazit, zdrojDat, vlastnost, stlpce)
        If sirkaPopup > 0 Then ctrl.Properties.PopupWidth = sirkaPopup
    End Sub

    ''' <summary>A lookup over a view of the form's unit of work, bound to the edited object.</summary>
    Public Sub BindXpoLookupView(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lView As Object, ByVal lDataMember As String,
                                 ByVal lStlpce As String(), Optional ByVal lSirkaPopup As Integer = 0, Optional ByVal lVyska As Integer = -1)
        SpolFun.BindXpoLookupView(lLookUpEdit, lDisplayMember, lView, lDataMember, lStlpce, EditCollection, lSirkaPopup, lVyska)
    End Sub

    ''' <summary>As BindXpoLookupView, the value being the row's Oid.</summary>
    Public Sub BindXpoLookupViewGuid(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lView As Object, ByVal lDataMember As String,
                                     ByVal lStlpce As String(), Optional ByVal lSirkaPopup As Integer = 0, Optional ByVal lVyska As Integer = -1)
        SpolFun.BindXpoLookupViewGuid(lLookUpEdit, lDisplayMember, lView, lDataMember, lStlpce, EditCollection, lSirkaPopup, lVyska)
    End Sub

    Public Sub BindXpoLookupViewGuid(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lView As Object, ByVal lDataMember As String,
                                     ByVal lStlpce As String(), ByVal lEditCollection As Object, Optional ByVal lSirkaPopup As Integer = 0, Optional ByVal lVyska As Integer = -1)
        SpolFun.BindXpoLookupViewGuid(lLookUpEdit, lDisplayMember, lView, lDataMember, lStlpce, lEditCollection, lSirkaPopup, lVyska)
    End Sub

    ''' <summary>As SpolFun.BindXpoLookupView, bound to the collection (or object) given.</summary>
    Public Sub BindXpoLookupView(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lView As Object, ByVal lDataMember As String,
                                 ByVal lStlpce As String(), ByVal lEditCollection As Object, Optional ByVal lSirkaPopup As Integer = 0,
                                 Optional ByVal lVyska As Integer = -1, Optional ByVal lVlastnostEditora As String = "EditValue")
        SpolFun.BindXpoLookupView(lLookUpEdit, lDisplayMember, lView, lDataMember, lStlpce, lEditCollection, lSirkaPopup, lVyska, lVlastnostEditora)
    End Sub

    ''' <summary>A grid lookup bound to the edited object; its columns are the rest of the arguments.</summary>
    Public Sub BindXpoGridLookup(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lDataSource As Object, ByVal lDataMember As String,
                                 ByVal ParamArray lStlpce As String())
        SpolFun.BindXpoGridLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, EditCollection)
    End Sub

    Public Sub BindXpoGridLookup(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lDataSource As Object, ByVal lDataMember As String,
                                 ByVal lStlpce As String(), ByVal lSirkaPopup As Integer, Optional ByVal lTextPrazdny As String = "")
        SpolFun.BindXpoGridLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, EditCollection, lSirkaPopup, lTextPrazdny)
    End Sub

    ''' <summary>A search lookup over a query, bound to the edited object; lSirkaPopup is its popup's width.</summary>
    Public Sub BindSearchLookUpEditLinq(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lQuery As Object, ByVal lDataMember As String,
                                        ByVal lStlpce As String(), ByVal lSirkaPopup As Integer, Optional ByVal lSirkaPopupOkna As Integer = 0)
        SpolFun.BindSearchLookUpEditLinq(lLookUpEdit, lDisplayMember, lQuery, lDataMember, lStlpce, EditCollection, lSirkaPopup, If(lSirkaPopupOkna > 0, lSirkaPopupOkna, lSirkaPopup))
    End Sub

    Public Sub BindSearchLookUpEditLinq(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lQuery As Object, ByVal lDataMember As String,
                                        ByVal lStlpce As String(), Optional ByVal lEditCollection As Object = Nothing, Optional ByVal lSirkaPopup As Integer = 0,
                                        Optional ByVal lSirkaPopupOkna As Integer = 0)
        SpolFun.BindSearchLookUpEditLinq(lLookUpEdit, lDisplayMember, lQuery, lDataMember, lStlpce, If(lEditCollection, EditCollection), lSirkaPopup, lSirkaPopupOkna)
    End Sub
#End Region

#Region "Layout"
    ''' <summary>Hides the layout items of an editor that the settings do not show (its jeViditelny is False).</summary>
    Public Sub SkryLayoutItem(ByVal editor As Control, ByVal ParamArray polozky As DevExpress.XtraLayout.BaseLayoutItem())
        Dim viditelny As Boolean = True
        If TypeOf editor Is bLookUpEditXno Then
            viditelny = CType(editor, bLookUpEditXno).jeViditelny
        ElseIf TypeOf editor Is bGridLookUpEdit Then
            viditelny = CType(editor, bGridLookUpEdit).jeViditelny
        ElseIf TypeOf editor Is bSearchLookUpEdit Then
            viditelny = CType(editor, bSearchLookUpEdit).jeViditelny
        End If
        If viditelny Then Return
        For Each p In polozky
            If p IsNot Nothing Then p.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Next
    End Sub

    ''' <summary>Hides a button's layout item when the module (visibility key) is not in use.</summary>
    Public Sub SkryLayoutItemForButton(ByVal tlacidlo As Control, ByVal polozka As DevExpress.XtraLayout.BaseLayoutItem, ByVal kluc As String)
        If AplikaciaData Is Nothing OrElse AplikaciaData.DajViditelnost(kluc) Then Return
        If polozka IsNot Nothing Then polozka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        If tlacidlo IsNot Nothing Then tlacidlo.Visible = False
    End Sub
#End Region

#Region "Bar"
    ''' <summary>Shows the object-tree button on the main bar with the caption given.</summary>
    Public Sub NastavTreeBarItems(ByVal nadpis As String)
        BarButtonItemStromObjektu.Caption = nadpis
        BarButtonItemStromObjektu.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Sub

    ''' <summary>Copies the links of a helper bar into the main bar from position i on (a negative i: none).</summary>
    Protected Sub PridajPolozkyNaHlavnyBar(ByVal HelperBar As DevExpress.XtraBars.Bar, Optional ByVal i As Integer = 1)
        If i < 0 OrElse HelperBar Is Nothing Then Exit Sub
        For Each zdrojLink As DevExpress.XtraBars.BarItemLink In HelperBar.ItemLinks
            If BarHlavny.ItemLinks.Count > i AndAlso BarHlavny.ItemLinks(i).Item Is zdrojLink.Item Then Continue For
            Dim link = BarHlavny.ItemLinks.Insert(Math.Min(i, BarHlavny.ItemLinks.Count), zdrojLink.Item)
            link.BeginGroup = zdrojLink.BeginGroup
            i += 1
        Next
        HelperBar.Visible = False
    End Sub
#End Region

#Region "Hooks"
    ''' <summary>Runs when the form makes its new record (a new one or a copy), before the editors are bound.</summary>
    Public Overridable Sub EditObjectCreating()
    End Sub

    ''' <summary>Sets what the user may do in the form; a form may turn it to viewing (EditMod Prezeranie).</summary>
    Public Overridable Sub NastavOpravneniaOpravaNovy()
    End Sub

    ''' <summary>Save and new: stores the record and goes on in the same form with a new one of the same class.</summary>
    Public Overridable Sub BarKlikNovy()
        If Not Uloz(SavedType.SaveAndNew) Then Return
        Dim stary As Object = _objekt
        Dim staraKolekcia As Object = _editCollection
        If _objekt Is Nothing OrElse _uow Is Nothing Then Return
        _objekt = CType(Activator.CreateInstance(stary.GetType(), New Object() {_uow}), XPObjectObneDor)
        _editMod = EditMod.Novy
        FormEditMod = _editMod
        SaveStatus = eSaveStatus.NotSaved
        EditObjectCreating()
        Prepoj(Me, stary, staraKolekcia)
    End Sub

    ''' <summary>The editors bound to the old record (or its collection) are bound to the new one.</summary>
    Private Sub Prepoj(ByVal c As Control, ByVal stary As Object, ByVal staraKolekcia As Object)
        For Each ch As Control In c.Controls
            For Each b As Binding In ch.DataBindings.Cast(Of Binding).ToList()
                Dim novy As Object = Nothing
                If b.DataSource Is stary Then
                    novy = _objekt
                ElseIf staraKolekcia IsNot Nothing AndAlso b.DataSource Is staraKolekcia Then
                    novy = EditCollection
                End If
                If novy Is Nothing Then Continue For
                ch.DataBindings.Remove(b)
                Dim nb As New Binding(b.PropertyName, novy, b.BindingMemberInfo.BindingMember, True, b.DataSourceUpdateMode)
                nb.NullValue = Nothing
                AddHandler nb.Parse, Sub(s, e) If TypeOf e.Value Is DBNull Then e.Value = Nothing
                ch.DataBindings.Add(nb)
            Next
            Prepoj(ch, stary, staraKolekcia)
        Next
    End Sub
#End Region
End Class
