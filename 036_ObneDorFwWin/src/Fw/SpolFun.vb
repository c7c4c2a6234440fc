Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Xpo

''' <summary>
''' Common helpers of the window framework: binding editors to persistent objects (lookups, enums, texts,
''' dates), the wait window, year/period pickers, number formats, file and folder choice, the edit form of
''' a persistent class, and the display of broken validation rules.
''' </summary>
Public Module SpolFun

#Region "Binding"
    ''' <summary>The repository item of a lookup given as an editor, a bar item or a repository item.</summary>
    Private Function LookUpVlastnosti(ByVal editor As Object) As RepositoryItemLookUpEditBase
        If TypeOf editor Is LookUpEditBase Then Return CType(editor, LookUpEditBase).Properties
        If TypeOf editor Is BarEditItem Then Return TryCast(CType(editor, BarEditItem).Edit, RepositoryItemLookUpEditBase)
        Return TryCast(editor, RepositoryItemLookUpEditBase)
    End Function

    ''' <summary>The object a member path "A.B" ends on, and the last member name; a trailing "!" is dropped.</summary>
    Private Function Zdroj(ByVal obj As Object, ByRef clen As String) As Object
        clen = clen.TrimEnd("!"c)
        If TypeOf obj Is BindingSource OrElse TypeOf obj Is IList OrElse TypeOf obj Is IListSource Then Return obj
        Dim casti = clen.Split("."c)
        For i = 0 To casti.Length - 2
            If obj Is Nothing Then Exit For
            obj = CallByName(obj, casti(i), CallType.Get)
        Next
        clen = casti(casti.Length - 1)
        Return obj
    End Function

    ''' <summary>Binds a property of the control to a member of the data source; no source or member: no binding.</summary>
    Private Sub Naviaz(ByVal ctrl As Object, ByVal vlastnostCtrl As String, ByVal zdrojDat As Object, ByVal clen As String,
                              Optional ByVal rezim As DataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged)
        Dim c = TryCast(ctrl, Control)
        If c Is Nothing OrElse zdrojDat Is Nothing OrElse String.IsNullOrEmpty(clen) Then Return
        Dim obj = Zdroj(zdrojDat, clen)
        If obj Is Nothing Then Return
        For Each b As Binding In c.DataBindings.Cast(Of Binding).ToList()
            If b.PropertyName = vlastnostCtrl Then c.DataBindings.Remove(b)
        Next
        Dim nb As New Binding(vlastnostCtrl, obj, clen, True, rezim)
        nb.NullValue = Nothing
        ' An emptied editor gives DBNull; a reference member takes Nothing (Mono's binding would set DBNull into it).
        AddHandler nb.Parse, Sub(o, e) If e.Value Is DBNull.Value AndAlso e.DesiredType IsNot Nothing AndAlso Not e.DesiredType.IsValueType Then e.Value = Nothing
        Try
            c.DataBindings.Add(nb)
        Catch ex As ArgumentException When clen.Contains(".")
            ' Mono looks a member of a related object ("SkladKarta.Stav" of a list's item) up on that object, so
            ' with none yet (a new line without its card) the binding cannot be made (.NET finds it by the member's
            ' type); the editor stays unbound until it is bound again.
            If c.DataBindings.Cast(Of Binding).Contains(nb) Then c.DataBindings.Remove(nb)
        End Try
    End Sub

    ''' <summary>Fills a lookup with the rows of lDataSource showing lDisplayMember and the columns lStlpce, and binds its
    ''' value to lDataMember of lEditCollection. A member ending in "!" holds the chosen row itself; so does the key "Oid"
    ''' with no lEditCollection (the dialogs that bind so, 002's import forms, read the value as the chosen record).</summary>
    Public Sub BindXpoLookup(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lDataSource As Object, ByVal lDataMember As String,
                                    ByVal lStlpce As String(), Optional ByVal lEditCollection As Object = Nothing, Optional ByVal lSirkaPopup As Integer = 0)
        NastavLookUp(lLookUpEdit, lDisplayMember, lDataSource, If(lEditCollection Is Nothing AndAlso lDataMember = "Oid", "", lDataMember), lStlpce, lSirkaPopup)
        Naviaz(lLookUpEdit, "EditValue", lEditCollection, lDataMember)
    End Sub

    Private Sub NastavLookUp(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lDataSource As Object, ByVal lDataMember As String,
                                    ByVal lStlpce As String(), ByVal lSirkaPopup As Integer)
        Dim p = LookUpVlastnosti(lLookUpEdit)
        If p Is Nothing Then Return
        If lDataSource IsNot Nothing Then p.DataSource = lDataSource
        p.DisplayMember = lDisplayMember
        Dim clen As String = If(lDataMember, "")
        If clen.EndsWith("!") OrElse clen = "" Then
            p.ValueMember = ""
        ElseIf clen.EndsWith("Oid") AndAlso lDisplayMember <> clen Then
            p.ValueMember = "Oid"
        Else
            p.ValueMember = lDisplayMember
        End If
        If lSirkaPopup > 0 Then p.PopupWidth = lSirkaPopup
        If lStlpce Is Nothing Then Return
        If TypeOf p Is RepositoryItemLookUpEdit Then
            Dim lp = CType(p, RepositoryItemLookUpEdit)
            lp.Columns.Clear()
            For Each s In lStlpce
                lp.Columns.Add(New LookUpColumnInfo(s.TrimStart("$"c)))
            Next
        ElseIf TypeOf p Is RepositoryItemGridLookUpEditBase Then
            Dim v = CType(p, RepositoryItemGridLookUpEditBase).View
            v.Columns.Clear()
            For Each s In lStlpce
                Dim col = v.Columns.AddField(s.TrimStart("$"c))
                col.Visible = True
            Next
        End If
    End Sub

    Public Sub BindXpoLookupBaseLinq(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lQuery As Object, Optional ByVal lValueMember As String = Nothing,
                                            Optional ByVal lDataMember As String = Nothing, Optional ByVal lStlpce As String() = Nothing,
                                            Optional ByVal lEditCollection As Object = Nothing, Optional ByVal lSirkaPopup As Integer = 0)
        Dim zoznam As New List(Of Object)
        If lQuery IsNot Nothing Then
            For Each o In CType(lQuery, IEnumerable)
                zoznam.Add(o)
            Next
        End If
        BindXpoLookup(lLookUpEdit, lDisplayMember, zoznam, lDataMember, lStlpce, lEditCollection, lSirkaPopup)
        Dim p = LookUpVlastnosti(lLookUpEdit)
        If p IsNot Nothing AndAlso Not String.IsNullOrEmpty(lValueMember) Then p.ValueMember = lValueMember
    End Sub

    Public Sub BindXpoLookupView(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lView As Object, ByVal lDataMember As String,
                                        ByVal lStlpce As String(), Optional ByVal lEditCollection As Object = Nothing, Optional ByVal lSirkaPopup As Integer = 0,
                                        Optional ByVal lVyska As Integer = -1, Optional ByVal lVlastnostEditora As String = "EditValue")
        NastavLookUp(lLookUpEdit, lDisplayMember, lView, lDataMember, lStlpce, lSirkaPopup)
        Dim view = TryCast(lView, XPView), edit = TryCast(lLookUpEdit, LookUpEditBase)
        ' Bound through EditValueObject, the lookup holds the row's key and fetches its object by it (bLookUpEditBase's
        ' XpViewSun path, taken in its object mode), as BindSearchLookUpEditLinq sets it for a query.
        Dim objekt = TryCast(lLookUpEdit, bLookUpEditBase)
        ' A member of a plain object (a dialog's helper) typed as the view's class holds the row's object too, and the
        ' lookup gives it as EditValueObject (002 FormRozdielovyID reads its document types so).
        Dim clenTyp = If(lEditCollection Is Nothing OrElse TypeOf lEditCollection Is XPBaseObject OrElse String.IsNullOrEmpty(lDataMember) OrElse lDataMember.Contains("!") OrElse lDataMember.Contains("."), Nothing, lEditCollection.GetType().GetProperty(lDataMember)?.PropertyType)
        Dim objektovyClen = clenTyp IsNot Nothing AndAlso view?.ObjectClassInfo?.KeyProperty IsNot Nothing AndAlso clenTyp.IsAssignableFrom(view.ObjectClassInfo.ClassType)
        If (lVlastnostEditora = "EditValueObject" OrElse objektovyClen) AndAlso objekt IsNot Nothing AndAlso view?.ObjectClassInfo?.KeyProperty IsNot Nothing Then
            objekt.jeLinq = True
            objekt.EditValueObjectType = view.ObjectClassInfo.ClassType
            objekt.Properties.ValueMember = view.ObjectClassInfo.KeyProperty.Name
        End If
        Naviaz(lLookUpEdit, If(String.IsNullOrEmpty(lVlastnostEditora), "EditValue", lVlastnostEditora), lEditCollection, lDataMember)
        ' A member ending in "!" holds the object the view's row stands for (as _frmEditDetail's NaviazViewNaObjekt
        ' does for the edited object): the lookup's value is the row's key, the member the object of the view's session.
        If Not (If(lDataMember, "").EndsWith("!") OrElse objektovyClen) OrElse view?.ObjectClassInfo?.KeyProperty Is Nothing OrElse edit Is Nothing OrElse edit.DataBindings.Count = 0 Then Return
        Dim kluc = view.ObjectClassInfo.KeyProperty.Name
        If view.Properties.Count = 0 Then
            For Each clen In New String() {kluc, lDisplayMember}.Concat(If(lStlpce, New String() {})).Select(Function(x) x.TrimStart("$"c)).Distinct()
                view.AddProperty(clen, clen)
            Next
        End If
        edit.Properties.ValueMember = kluc
        If objekt?.jeLinq AndAlso Not objektovyClen Then Return
        AddHandler edit.DataBindings(0).Format, Sub(s, e) If TypeOf e.Value Is PersistentBase Then e.Value = view.Session.GetKeyValue(e.Value)
        AddHandler edit.DataBindings(0).Parse, Sub(s, e) e.Value = If(ObneDor.Fw.Data.DataSpolFun.MaHodnotu(e.Value), view.Session.GetObjectByKey(view.ObjectClassInfo, e.Value), Nothing)
    End Sub

    ''' <summary>As BindXpoLookupView, the value being the row's Oid.</summary>
    Public Sub BindXpoLookupViewGuid(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lView As Object, ByVal lDataMember As String,
                                            ByVal lStlpce As String(), Optional ByVal lEditCollection As Object = Nothing, Optional ByVal lSirkaPopup As Integer = 0,
                                            Optional ByVal lVyska As Integer = -1)
        NastavLookUp(lLookUpEdit, lDisplayMember, lView, lDataMember, lStlpce, lSirkaPopup)
        Dim p = LookUpVlastnosti(lLookUpEdit)
        If p IsNot Nothing Then p.ValueMember = "Oid"
        Naviaz(lLookUpEdit, "EditValue", lEditCollection, lDataMember)
    End Sub

    Public Sub BindXpoGridLookup(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lDataSource As Object, ByVal lDataMember As String,
                                        ByVal lStlpce As String(), Optional ByVal lEditCollection As Object = Nothing, Optional ByVal lSirkaPopup As Integer = 0,
                                        Optional ByVal lTextPrazdny As String = "")
        BindXpoLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, lEditCollection, lSirkaPopup)
        If TypeOf lLookUpEdit Is BaseEdit AndAlso Not String.IsNullOrEmpty(lTextPrazdny) Then CType(lLookUpEdit, BaseEdit).Properties.NullText = lTextPrazdny
    End Sub

    Public Sub BindSearchLookUpEdit(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lDataSource As Object, ByVal lDataMember As String,
                                           ByVal lStlpce As String(), Optional ByVal lEditCollection As Object = Nothing, Optional ByVal lSirkaPopup As Integer = 0,
                                           Optional ByVal lTextPrazdny As String = "")
        BindXpoGridLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, lEditCollection, lSirkaPopup, lTextPrazdny)
    End Sub

    ''' <summary>A search lookup over a query (QueryHelper or a query object).</summary>
    Public Sub BindSearchLookUpEditLinq(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lQuery As Object, ByVal lDataMember As String,
                                               ByVal lStlpce As String(), Optional ByVal lEditCollection As Object = Nothing, Optional ByVal lSirkaPopup As Integer = 0,
                                               Optional ByVal lSirkaPopupOkna As Integer = 0)
        ' A query object (014 EditPoziadavka's GetQuery(Of tZariadenie)().Where(...)) feeds the Linq lookup as a QueryHelper over it.
        If TypeOf lLookUpEdit Is bSearchLookUpEditLinq AndAlso TypeOf lQuery Is IQueryable Then lQuery = New QueryHelper(CType(lQuery, IQueryable), Nothing)
        If TypeOf lLookUpEdit Is bSearchLookUpEditLinq AndAlso TypeOf lQuery Is QueryHelper Then
            CType(lLookUpEdit, bSearchLookUpEditLinq).SetDataSource(CType(lQuery, QueryHelper))
            NastavLookUp(lLookUpEdit, lDisplayMember, Nothing, lDataMember, lStlpce, lSirkaPopupOkna)
            ' A Linq lookup's EditValue is the row's Oid; the row itself ("X!") goes through EditValueObject.
            CType(lLookUpEdit, bSearchLookUpEditLinq).jeLinq = True
            ' The rows' class, by which the lookup's EditValueChanged fetches the row of a picked Oid (GetObjectByKey).
            CType(lLookUpEdit, bSearchLookUpEditLinq).EditValueObjectType = CType(lQuery, QueryHelper).Typ
            If If(lDataMember, "").EndsWith("!") Then
                Naviaz(lLookUpEdit, "EditValueObject", lEditCollection, lDataMember)
                Return
            End If
        Else
            NastavLookUp(lLookUpEdit, lDisplayMember, lQuery, lDataMember, lStlpce, lSirkaPopupOkna)
        End If
        Naviaz(lLookUpEdit, "EditValue", lEditCollection, lDataMember)
    End Sub

    ''' <summary>Items of an image combo (or rows of a lookup) are the members of an enum; bound to lDataMember of lEditObject.</summary>
    Public Sub BindImageComboBoxEditEnum(ByVal lEdit As Object, ByVal lTypEnum As Type, Optional ByVal lDataMember As String = Nothing,
                                                Optional ByVal lEditObject As Object = Nothing, Optional ByVal lPridatPrazdny As Boolean = False)
        If TypeOf lEdit Is ImageComboBoxEdit Then
            Dim ic = CType(lEdit, ImageComboBoxEdit)
            ic.Properties.Items.Clear()
            If lPridatPrazdny Then ic.Properties.Items.Add(New ImageComboBoxItem("", Nothing, -1))
            For Each v In HodnotyEnum(lTypEnum)
                ic.Properties.Items.Add(New ImageComboBoxItem(PopisEnum(lTypEnum, v), v, -1))
            Next
        ElseIf TypeOf lEdit Is RepositoryItemImageComboBox Then
            Dim ri = CType(lEdit, RepositoryItemImageComboBox)
            ri.Items.Clear()
            For Each v In HodnotyEnum(lTypEnum)
                ri.Items.Add(New ImageComboBoxItem(PopisEnum(lTypEnum, v), v, -1))
            Next
        Else
            Dim p = LookUpVlastnosti(lEdit)
            If p IsNot Nothing Then
                Dim hodnoty As New List(Of KeyValuePair(Of Object, String))
                For Each v In HodnotyEnum(lTypEnum)
                    hodnoty.Add(New KeyValuePair(Of Object, String)(v, PopisEnum(lTypEnum, v)))
                Next
                p.DataSource = hodnoty
                p.DisplayMember = "Value"
                p.ValueMember = "Key"
                If TypeOf p Is RepositoryItemLookUpEdit Then
                    With CType(p, RepositoryItemLookUpEdit)
                        .Columns.Clear()
                        .Columns.Add(New LookUpColumnInfo("Value"))
                        .ShowHeader = False
                    End With
                End If
            End If
        End If
        Naviaz(lEdit, "EditValue", lEditObject, lDataMember)
    End Sub

    ''' <summary>The text of an enum member: its Description attribute, else its name.</summary>
    Private Function PopisEnum(ByVal lTypEnum As Type, ByVal v As Object) As String
        ' The first member declared with the value names it (later members may be other names of it).
        Dim f = lTypEnum.GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static).FirstOrDefault(Function(x) x.GetValue(Nothing).Equals(v))
        Dim d = If(f Is Nothing, Nothing, CType(Attribute.GetCustomAttribute(f, GetType(DescriptionAttribute)), DescriptionAttribute))
        Return If(d IsNot Nothing, d.Description, If(f Is Nothing, v.ToString(), f.Name))
    End Function

    ''' <summary>The values of an enum, each once.</summary>
    Private Function HodnotyEnum(ByVal lTypEnum As Type) As IEnumerable(Of Object)
        Return [Enum].GetValues(lTypEnum).Cast(Of Object)().Distinct()
    End Function

    Public Sub BindRadioGroupWithEnum(ByVal lRadio As RadioGroup, ByVal lTypEnum As Type, Optional ByVal lDataMember As Object = Nothing, Optional ByVal lEditObject As Object = Nothing)
        lRadio.Properties.Items.Clear()
        For Each v In HodnotyEnum(lTypEnum)
            lRadio.Properties.Items.Add(New RadioGroupItem(v, PopisEnum(lTypEnum, v)))
        Next
        If TypeOf lDataMember Is String Then Naviaz(lRadio, "EditValue", lEditObject, CStr(lDataMember))
    End Sub

    ''' <summary>Text editor bound to a member; 4 and 5 argument forms bind to the collection (or the object) given.</summary>
    Public Sub BindXpoTextEdit(ByVal lEdit As Object, ByVal lDataMember As String, ByVal lEditCollection As Object, Optional ByVal lEditObject As Object = Nothing,
                                      Optional ByVal lMaxDlzka As Boolean = True, Optional ByVal bolReadOnly As Boolean = False)
        Naviaz(lEdit, "EditValue", If(lEditCollection, lEditObject), lDataMember)
        If bolReadOnly AndAlso TypeOf lEdit Is BaseEdit Then CType(lEdit, BaseEdit).Properties.ReadOnly = True
        If lMaxDlzka AndAlso TypeOf lEdit Is TextEdit AndAlso TypeOf lEditObject Is XPObjectObneDor Then
            Dim o = CType(lEditObject, XPObjectObneDor)
            Try
                Dim dlzka = o.oAplikaciaData.GetMaxPropertySize(o.GetType(), lDataMember.TrimEnd("!"c), False)
                If dlzka > 0 Then CType(lEdit, TextEdit).Properties.MaxLength = dlzka
            Catch ex As Exception
            End Try
        End If
    End Sub

    Public Sub BindXpoCheckEdit(ByVal lEdit As Object, ByVal lDataMember As String, ByVal lEditObject As Object)
        Naviaz(lEdit, "EditValue", lEditObject, lDataMember)
    End Sub

    Public Sub BindXpoData(ByVal lEdit As Object, ByVal lEditObject As Object, ByVal lDataMember As String)
        Naviaz(lEdit, "EditValue", lEditObject, lDataMember)
    End Sub

    Public Sub BindXpoDateEdit(ByVal lEdit As Object, ByVal lDataMember As String, ByVal lEditCollection As Object, ByVal lEditObject As Object,
                                      Optional ByVal lPredvolba As Object = Nothing, Optional ByVal rezim As DataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged)
        Naviaz(lEdit, "EditValue", If(lEditCollection, lEditObject), lDataMember, rezim)
        If TypeOf lPredvolba Is Date AndAlso TypeOf lEdit Is BaseEdit AndAlso CType(lEdit, BaseEdit).EditValue Is Nothing Then CType(lEdit, BaseEdit).EditValue = lPredvolba
    End Sub

    ''' <summary>A checked combo whose items are the rows of lDataSource; the checked values are bound to lDataMember.</summary>
    Public Sub BindCheckedComboBox(ByVal lEdit As CheckedComboBoxEdit, ByVal lDataSource As Object, ByVal lDisplayMember As String, ByVal lValueMember As String,
                                          Optional ByVal lDataMember As String = Nothing, Optional ByVal lEditObject As Object = Nothing)
        lEdit.Properties.Items.Clear()
        If lDataSource IsNot Nothing Then
            For Each r In CType(lDataSource, IEnumerable)
                lEdit.Properties.Items.Add(New CheckedListBoxItem(DevExpress.XtraEditors.Repository.LookUpData.GetValue(r, lValueMember),
                                                                  Convert.ToString(DevExpress.XtraEditors.Repository.LookUpData.GetValue(r, lDisplayMember))))
            Next
        End If
        Naviaz(lEdit, "EditValue", lEditObject, lDataMember)
    End Sub

    Public Sub BindEnumCheckedComboBox(ByVal lEdit As CheckedComboBoxEdit, ByVal lTypEnum As Type, ByVal lDataMember As String, ByVal lEditObject As Object)
        lEdit.Properties.Items.Clear()
        For Each v In HodnotyEnum(lTypEnum)
            lEdit.Properties.Items.Add(New CheckedListBoxItem(v, PopisEnum(lTypEnum, v)))
        Next
        Naviaz(lEdit, "EditValue", lEditObject, lDataMember)
    End Sub

    ''' <summary>A template picker bound by the template's file name to lDataMember of lEditCollection.</summary>
    Public Sub BindXpoLookupSablona(ByVal lLookUpEdit As bLookUpEditSablona, ByVal lDataMember As String, ByVal lEditCollection As Object)
        Naviaz(lLookUpEdit, "EditValueString", lEditCollection, lDataMember)
    End Sub

    ''' <summary>Fills a lookup with plain values (the list's items shown as they are) and binds the chosen value to
    ''' lDataMember of lEditCollection.</summary>
    Public Sub BindXpoLookupList(ByVal lLookUpEdit As Object, ByVal lZoznam As IEnumerable, ByVal lDataMember As String, ByVal lEditCollection As Object)
        Dim p = LookUpVlastnosti(lLookUpEdit)
        If p Is Nothing Then Return
        p.DataSource = If(lZoznam Is Nothing, New List(Of Object), lZoznam.Cast(Of Object).ToList())
        p.DisplayMember = ""
        p.ValueMember = ""
        Naviaz(lLookUpEdit, "EditValue", lEditCollection, lDataMember)
    End Sub

    ''' <summary>Removes every binding of the control.</summary>
    Public Sub ZrusBinding(ByVal ctrl As Control)
        ctrl.DataBindings.Clear()
    End Sub
#End Region

#Region "Wait window"
    ''' <summary>Shows (True) or takes away (False) the wait window with the text; "PS"/"ČP" stand for the default texts.</summary>
    Public Sub WaitForStartApp(Optional ByVal lZobrazit As Boolean = False, Optional ByVal lText As Object = "PS", Optional ByVal lNadpis As String = "ČP",
                                      Optional ByVal lParent As Form = Nothing, Optional ByVal lPoloha As Point = Nothing, Optional ByVal lBezNadpisu As Boolean = False)
        If Not lZobrazit Then
            Info.Cakaj(False)
            Return
        End If
        Dim text As String = If(TypeOf lText Is String, CStr(lText), "PS")
        If text = "PS" OrElse text = "" Then text = If(lNadpis = "ČP" OrElse String.IsNullOrEmpty(lNadpis) OrElse lBezNadpisu, "Pracujem", lNadpis)
        Info.Cakaj(True, text)
    End Sub
#End Region

#Region "Editors"
    ''' <summary>With lNoUpDown the Up/Down keys move to the previous/next control instead of changing the value.</summary>
    Public Sub ModifyUpDown(ByVal e As KeyEventArgs, Optional ByVal lNoUpDown As Boolean = True)
        If Not lNoUpDown OrElse e Is Nothing Then Return
        If e.KeyCode <> Keys.Up AndAlso e.KeyCode <> Keys.Down Then Return
        If e.Modifiers <> Keys.None Then Return
        e.Handled = True
        e.SuppressKeyPress = True
        Dim f = Form.ActiveForm
        If f Is Nothing Then Return
        Dim c As Control = f.ActiveControl
        While TypeOf c Is ContainerControl AndAlso CType(c, ContainerControl).ActiveControl IsNot Nothing
            c = CType(c, ContainerControl).ActiveControl
        End While
        f.SelectNextControl(c, e.KeyCode = Keys.Down, True, True, True)
    End Sub

    ''' <summary>A read-only editor gets the read-only colours unless lPonechatFarby keeps its normal ones.</summary>
    Public Sub SetReadonlyColors(ByVal lEdit As BaseEdit, ByVal lPonechatFarby As Boolean)
        If lEdit Is Nothing Then Return
        If lEdit.Properties.ReadOnly AndAlso Not lPonechatFarby Then
            lEdit.Properties.AppearanceReadOnly.BackColor = SystemColors.Control
            lEdit.Properties.AppearanceReadOnly.ForeColor = SystemColors.GrayText
        Else
            lEdit.Properties.AppearanceReadOnly.BackColor = Color.Empty
            lEdit.Properties.AppearanceReadOnly.ForeColor = Color.Empty
        End If
    End Sub

    ''' <summary>Number format with the given count of decimal places, e.g. 2 gives "# ### ##0.00".</summary>
    Public Function NastavFormatCisla(ByVal PocetDesatinnychMiest As Integer) As String
        Return "# ### ##0." & Retazce.Replicate("0", PocetDesatinnychMiest)
    End Function

    ''' <summary>The word for a count of records: 1 záznam, 2-4 záznamy, else záznamov.</summary>
    Public Function ZaznamySlovom(ByVal lPocet As Integer) As String
        Select Case Math.Abs(lPocet)
            Case 1
                Return "záznam"
            Case 2 To 4
                Return "záznamy"
            Case Else
                Return "záznamov"
        End Select
    End Function

    ''' <summary>A fore colour readable on the back colour: kept when the contrast is enough, else black or white.</summary>
    Public Function UpravKontrast(ByVal lFore As Color, ByVal lBack As Color, ByVal lMinRozdiel As Integer) As Color
        If lBack.IsEmpty OrElse lBack.A = 0 Then Return lFore
        Dim jasB = Jas(lBack)
        Dim jasF = If(lFore.IsEmpty, 0, Jas(lFore))
        Dim prah = If(lMinRozdiel > 0, lMinRozdiel, 125)
        If Math.Abs(jasB - jasF) >= prah Then Return lFore
        Return If(jasB > 128, Color.Black, Color.White)
    End Function

    Private Function Jas(c As Color) As Integer
        Return CInt((c.R * 299 + c.G * 587 + c.B * 114) / 1000)
    End Function

    ''' <summary>A grey copy of the image (for inactive tabs/windows).</summary>
    Public Function VratCiernoBielyObrazok(ByVal lObrazok As Image) As Image
        If lObrazok Is Nothing Then Return Nothing
        Dim bmp As New Bitmap(lObrazok.Width, lObrazok.Height)
        Using g = Graphics.FromImage(bmp)
            Dim cm As New Imaging.ColorMatrix(New Single()() {
                New Single() {0.3F, 0.3F, 0.3F, 0, 0}, New Single() {0.59F, 0.59F, 0.59F, 0, 0},
                New Single() {0.11F, 0.11F, 0.11F, 0, 0}, New Single() {0, 0, 0, 1, 0}, New Single() {0, 0, 0, 0, 1}})
            Using ia As New Imaging.ImageAttributes()
                ia.SetColorMatrix(cm)
                g.DrawImage(lObrazok, New Rectangle(0, 0, bmp.Width, bmp.Height), 0, 0, lObrazok.Width, lObrazok.Height, GraphicsUnit.Pixel, ia)
            End Using
        End Using
        Return bmp
    End Function

    Public Function GetIconFromBitmap(ByVal lObrazok As Image) As Icon
        If lObrazok Is Nothing Then Return Nothing
        Using bmp As New Bitmap(lObrazok)
            Return Icon.FromHandle(bmp.GetHicon())
        End Using
    End Function

    ''' <summary>Places the form at lPoloha, kept inside the screen it falls on.</summary>
    Public Sub CalculateFormPosition(ByVal lForm As Form, ByVal lPoloha As Point)
        Dim obrazovka = Screen.FromPoint(lPoloha).WorkingArea
        Dim x = Math.Max(obrazovka.Left, Math.Min(lPoloha.X, obrazovka.Right - lForm.Width))
        Dim y = Math.Max(obrazovka.Top, Math.Min(lPoloha.Y, obrazovka.Bottom - lForm.Height))
        lForm.StartPosition = FormStartPosition.Manual
        lForm.Location = New Point(x, y)
    End Sub

    Public Sub DebugPrint(ByVal lText As String, Optional ByVal lKategoria As String = Nothing)
        If lKategoria Is Nothing Then Debug.WriteLine(lText) Else Debug.WriteLine(lText, lKategoria)
    End Sub
#End Region

#Region "Years and periods"
    ''' <summary>The repository item of a year/period picker (bar item, lookup or repository item).</summary>
    Private Sub NaplnPicker(ByVal lEditor As Object, ByVal dt As DataTable, ByVal lClen As String, ByVal lHodnota As Object)
        Dim p = LookUpVlastnosti(lEditor)
        If p IsNot Nothing Then
            p.DataSource = dt
            p.DisplayMember = "Popis"
            p.ValueMember = lClen
            If TypeOf p Is RepositoryItemLookUpEdit Then
                With CType(p, RepositoryItemLookUpEdit)
                    .Columns.Clear()
                    .Columns.Add(New LookUpColumnInfo("Popis"))
                    .ShowHeader = False
                End With
            End If
        End If
        If TypeOf lEditor Is BarEditItem Then
            CType(lEditor, BarEditItem).EditValue = lHodnota
        ElseIf TypeOf lEditor Is BaseEdit Then
            CType(lEditor, BaseEdit).EditValue = lHodnota
        End If
    End Sub

    ''' <summary>Fills the picker with the data environment's years (newest first) and chooses lRok.</summary>
    Public Sub NastavRoky(ByRef dt As DataTable, ByVal lEditor As Object, ByVal lRoky As Dictionary(Of String, AppRok), ByVal lRok As String,
                                 Optional ByVal lAplikaciaData As Object = Nothing)
        NaplnRoky(dt, lEditor, lRoky, lRok, False)
    End Sub

    Public Sub NastavRokyChronologicky(ByRef dt As DataTable, ByVal lEditor As Object, ByVal lRoky As Dictionary(Of String, AppRok), ByVal lRok As String)
        NaplnRoky(dt, lEditor, lRoky, lRok, True)
    End Sub

    Private Sub NaplnRoky(ByRef dt As DataTable, ByVal lEditor As Object, ByVal lRoky As Dictionary(Of String, AppRok), ByVal lRok As String, ByVal chronologicky As Boolean)
        dt = New DataTable("Roky")
        dt.Columns.Add("Rok", GetType(String))
        dt.Columns.Add("Popis", GetType(String))
        If lRoky IsNot Nothing Then
            Dim roky = If(chronologicky, lRoky.Values.OrderBy(Function(r) r.RokuZaciatok), lRoky.Values.OrderByDescending(Function(r) r.RokuZaciatok))
            For Each r In roky
                dt.Rows.Add(r.Rok, If(String.IsNullOrEmpty(r.PopisRoku), r.Rok, r.PopisRoku))
            Next
        End If
        NaplnPicker(lEditor, dt, "Rok", lRok)
    End Sub

    ''' <summary>Fills the picker with the periods 1..(count of the year's periods), with period 0 (opening state) when lSNulovym. A period 0
    ''' without that row ("shows all periods", as its callers say) chooses none.</summary>
    Public Sub NastavObdobia(ByRef dt As DataTable, ByVal lEditor As Object, ByVal lObdobie As Integer, ByVal lSNulovym As Boolean, Optional ByVal lAppRok As AppRok = Nothing)
        dt = New DataTable("Obdobia")
        dt.Columns.Add("Obdobie", GetType(Integer))
        dt.Columns.Add("Popis", GetType(String))
        Dim pocet As Integer = If(lAppRok Is Nothing, 12, lAppRok.PocetObdobi)
        If lSNulovym Then dt.Rows.Add(0, "00 - počiatočný stav")
        For i = 1 To pocet
            dt.Rows.Add(i, If(lAppRok Is Nothing, i.ToString("00"), lAppRok.PopisObdobia(i)))
        Next
        NaplnPicker(lEditor, dt, "Obdobie", If(lObdobie = 0 AndAlso Not lSNulovym, Nothing, CObj(lObdobie)))
    End Sub

    ''' <summary>The year item's tooltip tells the year and period worked in.</summary>
    Public Sub NastavSuperToolTipROT(ByVal lRot As AppRokObdobieTyp, ByVal lItem As BarItem, ByVal lSObdobim As Boolean, ByVal lNedavatMesiacDoTextu As Boolean)
        If lRot Is Nothing OrElse lItem Is Nothing Then Return
        Dim tip As New DevExpress.Utils.SuperToolTip
        tip.Items.Add(New DevExpress.Utils.ToolTipTitleItem With {.Text = "Rok: " & If(lRot.AppRok Is Nothing, "", lRot.AppRok.Rok)})
        If Not lNedavatMesiacDoTextu Then tip.Items.Add("Obdobie: " & lRot.ObdobieStr)
        lItem.SuperTip = tip
        If lSObdobim AndAlso Not lNedavatMesiacDoTextu Then lItem.Caption = lRot.ObdobieStr
    End Sub

    ''' <summary>The year editor stands out (red) while the year worked in is not the current calendar year.</summary>
    Public Sub SetBarEditItemRokColor(ByVal lRot As AppRokObdobieTyp, ByVal lEdit As RepositoryItem)
        If lRot Is Nothing OrElse lEdit Is Nothing Then Return
        Dim inyRok = lRot.AppRok IsNot Nothing AndAlso Not lRot.AppRok.ObsahujeDatum(Date.Today)
        lEdit.Appearance.BackColor = If(inyRok, Color.MistyRose, Color.Empty)
        lEdit.Appearance.ForeColor = If(inyRok, Color.DarkRed, Color.Empty)
    End Sub
#End Region

#Region "Sort of pick lists"
    Private ReadOnly UlozeneTriedenie As New Dictionary(Of String, KeyValuePair(Of String, DevExpress.Data.ColumnSortOrder))

    Private Function KlucTriedenia(ByVal lAplikaciaData As Object, ByVal lTyp As Type) As String
        Dim uziv As String = ""
        Try
            If TypeOf lAplikaciaData Is AplikaciaData Then uziv = CType(lAplikaciaData, AplikaciaData).AktualnyUzivatel?.LoginMeno
        Catch ex As Exception
        End Try
        Return uziv & "|" & If(lTyp Is Nothing, "", lTyp.FullName)
    End Function

    ''' <summary>Remembers the column a pick list of type lTyp was sorted by.</summary>
    Public Sub WriteStlpceSort(ByVal lStlpec As GridColumn, ByVal lAplikaciaData As Object, ByVal lTyp As Type)
        If lStlpec Is Nothing OrElse lTyp Is Nothing Then Return
        UlozeneTriedenie(KlucTriedenia(lAplikaciaData, lTyp)) = New KeyValuePair(Of String, DevExpress.Data.ColumnSortOrder)(lStlpec.FieldName, lStlpec.SortOrder)
    End Sub

    ''' <summary>Sorts the pick list of the editor by the column remembered for lTyp.</summary>
    Public Sub ReadStlpceSort(ByVal lEdit As Object, ByVal lAplikaciaData As Object, ByVal lTyp As Type)
        Dim t As KeyValuePair(Of String, DevExpress.Data.ColumnSortOrder)
        If Not UlozeneTriedenie.TryGetValue(KlucTriedenia(lAplikaciaData, lTyp), t) Then Return
        Dim p = LookUpVlastnosti(lEdit)
        If TypeOf p Is RepositoryItemGridLookUpEditBase Then
            Dim col = CType(p, RepositoryItemGridLookUpEditBase).View.Columns.ColumnByFieldName(t.Key)
            If col IsNot Nothing Then col.SortOrder = t.Value
        ElseIf TypeOf p Is RepositoryItemLookUpEdit Then
            For Each c As LookUpColumnInfo In CType(p, RepositoryItemLookUpEdit).Columns
                c.SortOrder = If(c.FieldName = t.Key, t.Value, DevExpress.Data.ColumnSortOrder.None)
            Next
        End If
    End Sub
#End Region

#Region "Files, folders, web"
    ''' <summary>Asks for a file to save: lNazov proposed in lAdresar, lFilter the file types; "" when cancelled.</summary>
    Public Function GetFileName(Optional ByVal lNazov As String = "", Optional ByVal lPripona As String = "", Optional ByVal lFilter As String = "",
                                       Optional ByVal lAdresar As String = "") As String
        Using d As New SaveFileDialog
            d.FileName = lNazov
            d.DefaultExt = lPripona.TrimStart("*"c, "."c)
            If Not String.IsNullOrEmpty(lFilter) Then
                Try
                    d.Filter = lFilter
                Catch ex As ArgumentException
                    d.Filter = ""
                End Try
            End If
            If Not String.IsNullOrEmpty(lAdresar) AndAlso IO.Directory.Exists(lAdresar) Then d.InitialDirectory = lAdresar
            If d.ShowDialog() = DialogResult.OK Then Return d.FileName
        End Using
        Return ""
    End Function

    ''' <summary>Asks for a folder, starting at lStart; lStart when cancelled.</summary>
    Public Function FindDirectory(ByVal lStart As String, ByVal lPopis As String) As String
        Using d As New FolderBrowserDialog
            d.Description = lPopis
            If Not String.IsNullOrEmpty(lStart) AndAlso IO.Directory.Exists(lStart) Then d.SelectedPath = lStart
            If d.ShowDialog() = DialogResult.OK Then Return d.SelectedPath
        End Using
        Return lStart
    End Function

    ''' <summary>Asks for a folder; "" when cancelled.</summary>
    Public Function VyberPriecinok(ByVal lPopis As String, ByVal lStart As String) As String
        Using d As New FolderBrowserDialog
            d.Description = lPopis
            If Not String.IsNullOrEmpty(lStart) AndAlso IO.Directory.Exists(lStart) Then d.SelectedPath = lStart
            If d.ShowDialog() = DialogResult.OK Then Return d.SelectedPath
        End Using
        Return ""
    End Function

    ''' <summary>Opens the address in the browser ("default": the system's).</summary>
    Public Sub NavigateWebURL(ByVal lUrl As String, ByVal lPrehliadac As String)
        If String.IsNullOrWhiteSpace(lUrl) Then Return
        Try
            If String.IsNullOrEmpty(lPrehliadac) OrElse lPrehliadac = "default" Then
                Process.Start(lUrl)
            Else
                Process.Start(lPrehliadac, lUrl)
            End If
        Catch ex As Exception
            Info.Vystraha(ex.Message, lUrl)
        End Try
    End Sub

    ''' <summary>Whether the Visual FoxPro OLE DB provider is installed; tells the user when it is not and lHlasit.</summary>
    Public Function DetectVFPOLEDB(ByVal lHlasit As Boolean) As Boolean
        Dim je As Boolean = False
        Try
            je = Type.GetTypeFromProgID("VFPOLEDB.1") IsNot Nothing OrElse Type.GetTypeFromProgID("VFPOLEDB") IsNot Nothing
        Catch ex As Exception
            je = False
        End Try
        If Not je AndAlso lHlasit Then Info.Vystraha("Ovládač Visual FoxPro OLE DB (VFPOLEDB) nie je nainštalovaný.")
        Return je
    End Function

    <DllImport("kernel32.dll", EntryPoint:="GetConsoleWindow")>
    Private Function GetConsoleWindowWin() As IntPtr
    End Function

    <DllImport("user32.dll", EntryPoint:="ShowWindow")>
    Private Function ShowWindowWin(ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Boolean
    End Function

    ''' <summary>The process's console window; none (Zero) where the system lacks the call (no kernel32 under Mono on Linux).</summary>
    Public Function GetConsoleWindow() As IntPtr
        Try
            Return GetConsoleWindowWin()
        Catch ex As Exception When TypeOf ex Is EntryPointNotFoundException OrElse TypeOf ex Is DllNotFoundException
            Return IntPtr.Zero
        End Try
    End Function

    ''' <summary>Shows the window (nCmdShow as the Windows call); no window (Zero) is nothing to show.</summary>
    Public Function ShowWindow(ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Boolean
        If hWnd = IntPtr.Zero Then Return False
        Return ShowWindowWin(hWnd, nCmdShow)
    End Function
#End Region

#Region "Objects"
    ''' <summary>The edit form registered for a persistent class: its (or a base class's) field EditForm.</summary>
    Public Function GetEditForm(Optional ByVal lSession As Object = Nothing, Optional ByVal lTyp As Type = Nothing) As Type
        Dim t = lTyp
        While t IsNot Nothing
            Dim f = t.GetField("EditForm", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.DeclaredOnly)
            If f IsNot Nothing AndAlso GetType(Type).IsAssignableFrom(f.FieldType) Then
                Dim v = TryCast(f.GetValue(Nothing), Type)
                If v IsNot Nothing Then Return v
            End If
            t = t.BaseType
        End While
        Return Nothing
    End Function

    ''' <summary>Shows the validation messages gathered in the unit of work, headed by lText.</summary>
    Public Sub ZobrazitPorusenePravidla(ByVal lUow As UnitOfWorkSun, Optional ByVal lText As String = "")
        If lUow Is Nothing Then Return
        Dim riadky As New List(Of String)
        If Not String.IsNullOrEmpty(lText) Then riadky.Add(lText)
        riadky.AddRange(lUow.ZoznamValidacnychSprav)
        If riadky.Count = 0 Then Return
        Info.ZobrazitText("Porušené pravidlá", String.Join(Environment.NewLine, riadky))
    End Sub

    ''' <summary>Shows the broken rules gathered per record (each list: a record's text, then its messages).</summary>
    Public Sub ZobrazitZoznamPorusenychPravidiel(ByVal lZoznam As List(Of List(Of String)), ByVal lUowAleboText As Object, Optional ByVal lText As String = "")
        If lZoznam Is Nothing OrElse lZoznam.Count = 0 Then Return
        Dim riadky As New List(Of String)
        If TypeOf lUowAleboText Is String AndAlso CStr(lUowAleboText) <> "" Then riadky.Add(CStr(lUowAleboText))
        If Not String.IsNullOrEmpty(lText) Then riadky.Add(lText)
        For Each l In lZoznam
            riadky.AddRange(l)
        Next
        Info.ZobrazitText("Porušené pravidlá", String.Join(Environment.NewLine, riadky))
    End Sub
#End Region

#Region "Signing"
    ''' <summary>
    ''' Signs the exported PDF with the certificate of the data environment's settings (AdresarPreCertifikat: a
    ''' .pfx/.p12 file, or a folder holding one; HesloCertifikat its password): the signature (PKCS#7, detached)
    ''' is written beside the file as file.p7s. Without a certificate nothing is signed.
    ''' </summary>
    Public Sub PodpisPdfCertifikatom(ByVal lCestaSuboru As String, ByVal lAplikaciaData As AplikaciaData)
        If String.IsNullOrEmpty(lCestaSuboru) OrElse Not IO.File.Exists(lCestaSuboru) OrElse lAplikaciaData Is Nothing Then Return
        Dim nast = lAplikaciaData.NastaveniaFw?.Global
        If nast Is Nothing OrElse String.IsNullOrEmpty(nast.AdresarPreCertifikat) Then Return
        Dim subor As String = nast.AdresarPreCertifikat
        If IO.Directory.Exists(subor) Then
            subor = IO.Directory.GetFiles(subor).FirstOrDefault(Function(f) f.EndsWith(".pfx", StringComparison.OrdinalIgnoreCase) OrElse f.EndsWith(".p12", StringComparison.OrdinalIgnoreCase))
        End If
        If String.IsNullOrEmpty(subor) OrElse Not IO.File.Exists(subor) Then Return
        Try
            Dim cert As New Security.Cryptography.X509Certificates.X509Certificate2(subor, nast.HesloCertifikat)
            Dim obsah As New Security.Cryptography.Pkcs.ContentInfo(IO.File.ReadAllBytes(lCestaSuboru))
            Dim cms As New Security.Cryptography.Pkcs.SignedCms(obsah, True)
            cms.ComputeSignature(New Security.Cryptography.Pkcs.CmsSigner(cert))
            IO.File.WriteAllBytes(lCestaSuboru & ".p7s", cms.Encode())
        Catch ex As Security.Cryptography.CryptographicException
            Info.Vystraha("PDF sa nepodarilo podpísať certifikátom.", ex.Message)
        End Try
    End Sub
#End Region

    ' Adds a layout item for a control made in code (EditPripadBase's ElneNex fields): the item is named layName,
    ' labelled text, holds the control and goes at the end of the layout's root group. pole is the bound field.
    Public Function CreateLayoutItem(lLayout As bLayoutControl, pole As String, ctrl As System.Windows.Forms.Control,
                                     layName As String, text As String) As bLayoutControlItem
        Dim lay As New bLayoutControlItem(lLayout, ctrl)
        lay.Name = layName
        lay.Text = text
        lLayout.Root.AddItem(lay)
        Return lay
    End Function

End Module
