Imports DevExpress.XtraEditors

''' <summary>
''' Base of the framework's detail (edit) forms. It is opened with an EditDetailParametre: it takes (or creates,
''' for a new record) the edited object in the unit of work, binds the derived form's editors to the object's
''' properties (BindXpo*), and saves through its Save/Close buttons: BeforeSave may stop it, the object is
''' validated, the unit of work is committed when the form owns the commit, and AfterSave is raised.
''' </summary>
Public Class _frmEditDetail
    Inherits _bxtraFormRozlozenie

    Public Event AfterSave()
    Public Event BeforeEditObjectSave(ByRef zrusit As Boolean)
    ''' <summary>Raised after BeforeEditObjectSave (when that did not cancel); setting e.Cancel stops the save.</summary>
    Public Event BeforeEditObjectSaveCancelable(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    ''' <summary>Raised once the form has loaded and its saved layout is restored (child panels finish their set-up then).</summary>
    Public Event PoNacitaniRozlozenia()

    ''' <summary>While True, Escape does not close the form (an editor's popup is using it).</summary>
    Public Property NoEscape As Boolean
    ''' <summary>Set by a PredEditFormShow handler: the form is closed without being shown.</summary>
    Public Property Nepokracuj As Boolean
    ''' <summary>Set by a PredEditFormShow handler when the user may not even view the record: the form is not shown.</summary>
    Public Property ZakazPrezeranie As Boolean
    ''' <summary>The form's tool-tip controller (validation hints are shown through it).</summary>
    Public Property ToolTip As DevExpress.Utils.ToolTipController = DevExpress.Utils.ToolTipController.DefaultController

    ''' <summary>Hooks a form overrides to prepare the data of a Snap report or a dashboard opened from it (as the grid panel does).</summary>
    Public Overridable Sub PripravSnap(ByRef reportName As String)
    End Sub

    Public Overridable Sub PripravSnap(ByRef reportName As String, ByRef reportTitle As String)
    End Sub

    Public Overridable Sub PripravDash(ByRef reportName As String)
    End Sub
    ''' <summary>The number of the copy this form makes when several copies are made in a row.</summary>
    Public Property CisloKopie As Integer
    ''' <summary>Edit forms opened from this form's child grids.</summary>
    Public ReadOnly Property ChildEditForms As New List(Of _frmEditDetail)
    Private _editCollection As XPCollectionSun
    ''' <summary>Set True when the form is to end without being asked to save its changes.</summary>
    Public Property SkonciBezZmien As Boolean

    Protected EDP As EditDetailParametre
    ''' <summary>The edited object; the forms handle its events (Handles EditObject.X).</summary>
    Public WithEvents EditObject As XPObjectObneDor
    Private Property _objekt As XPObjectObneDor
        Get
            Return EditObject
        End Get
        Set(value As XPObjectObneDor)
            EditObject = value
        End Set
    End Property
    Private _editMod As EditMod = EditMod.Oprava
    Private _readOnly As Boolean

    ''' <summary>The form's bottom buttons: previous/next record, save, cancel.</summary>
    Public WithEvents UcStyriEditTlacitka1 As ucStyriEditTlacitka
    Public BSimpleButtonUlozit As bSimpleButton
    Public BSimpleButtonZrusit As bSimpleButton
    ''' <summary>Items of the form's main bar (BarHlavny of the layout form): its title, save and close, save and new, print, the object tree.</summary>
    Public WithEvents BarStaticItemNadpis As DevExpress.XtraBars.BarStaticItem
    Public WithEvents BarButtonItemUlozZavri As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemNovy As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemTlacUni As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemStromObjektu As DevExpress.XtraBars.BarButtonItem

    Public Sub New()
        MyBase.New()
        VytvorTlacidla()
    End Sub

    Public Sub New(lEDP As EditDetailParametre)
        MyBase.New()
        EDP = If(lEDP, New EditDetailParametre)
        If EDP.AplikaciaWin IsNot Nothing Then
            AplikaciaWin = EDP.AplikaciaWin
            AplikaciaData = EDP.AplikaciaWin.AplikaciaData
        End If
        _editMod = EDP.EditMod
        FormEditMod = _editMod
        oPomocnyObjekt = EDP.PomocnyObjekt
        _uow = EDP.Uow
        If _uow Is Nothing AndAlso EDP.EditObject IsNot Nothing Then _uow = TryCast(EDP.EditObject.Session, UnitOfWorkSun)
        If _uow Is Nothing AndAlso AplikaciaData IsNot Nothing Then _uow = New UnitOfWorkSun(AplikaciaData)
        Select Case _editMod
            Case EditMod.Novy
                Dim typ As Type = If(EDP.EditObjectType, EDP.EditObject?.GetType())
                ' A new record the caller made in the form's unit of work is the one edited (ZaciatokEcoSun commits it).
                _objekt = If(EDP.EditObject IsNot Nothing AndAlso EDP.EditObject.Session Is _uow, CType(EDP.EditObject, XPObjectObneDor), CType(Activator.CreateInstance(typ, New Object() {_uow}), XPObjectObneDor))
            Case EditMod.Kopia
                _objekt = CType(Activator.CreateInstance(EDP.EditObject.GetType(), New Object() {_uow}), XPObjectObneDor)
                KopirujHodnoty(CType(_uow.GetObjectByKey(EDP.EditObject.GetType(), EDP.EditObject.Session.GetKeyValue(EDP.EditObject)), XPObjectObneDor), _objekt)
            Case Else
                InitOprava(EDP)
        End Select
        If _objekt IsNot Nothing AndAlso (_editMod = EditMod.Novy OrElse _editMod = EditMod.Kopia) Then EditObjectCreating()
        _readOnly = (_editMod = EditMod.Prezeranie)
        ' The forms that override InitPred read what it sets right after MyBase.New(EDP) (EditUlohaN's calendar mode).
        InitPred()
        VytvorTlacidla()
    End Sub

    Private Shared Sub KopirujHodnoty(zdroj As XPObjectObneDor, ciel As XPObjectObneDor)
        If zdroj Is Nothing Then Return
        For Each m In zdroj.ClassInfo.PersistentProperties
            Dim mi = CType(m, DevExpress.Xpo.Metadata.XPMemberInfo)
            If mi.IsKey OrElse mi.IsReadOnly Then Continue For
            mi.SetValue(ciel, mi.GetValue(zdroj))
        Next
    End Sub

    Private Sub VytvorTlacidla()
        If UcStyriEditTlacitka1 IsNot Nothing Then Return
        UcStyriEditTlacitka1 = New ucStyriEditTlacitka With {.Dock = DockStyle.Bottom, .Name = "UcStyriEditTlacitka1"}
        BSimpleButtonUlozit = UcStyriEditTlacitka1.cmdUlozit
        BSimpleButtonZrusit = UcStyriEditTlacitka1.cmdZrusit
        Controls.Add(UcStyriEditTlacitka1)
        CancelButton = BSimpleButtonZrusit
        BarStaticItemNadpis = New DevExpress.XtraBars.BarStaticItem With {.Name = "BarStaticItemNadpis"}
        BarButtonItemUlozZavri = New DevExpress.XtraBars.BarButtonItem With {.Name = "BarButtonItemUlozZavri", .Caption = "Uložiť a zavrieť"}
        BarButtonItemNovy = New DevExpress.XtraBars.BarButtonItem With {.Name = "BarButtonItemNovy", .Caption = "Uložiť a nový"}
        BarButtonItemTlacUni = New DevExpress.XtraBars.BarButtonItem With {.Name = "BarButtonItemTlacUni", .Caption = "Tlač", .Visibility = DevExpress.XtraBars.BarItemVisibility.Never}
        BarButtonItemStromObjektu = New DevExpress.XtraBars.BarButtonItem With {.Name = "BarButtonItemStromObjektu", .Caption = "Strom objektu", .Visibility = DevExpress.XtraBars.BarItemVisibility.Never}
        BarButtonItemUloz.Caption = "Uložiť"
        BarButtonItemZavri.Caption = "Zavrieť"
        BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {BarStaticItemNadpis, BarButtonItemUlozZavri, BarButtonItemNovy, BarButtonItemTlacUni, BarButtonItemStromObjektu})
        BarHlavny.ItemLinks.Insert(0, BarStaticItemNadpis)
        BarHlavny.ItemLinks.Add(BarButtonItemUloz)
        BarHlavny.ItemLinks.Add(BarButtonItemUlozZavri)
        BarHlavny.ItemLinks.Add(BarButtonItemNovy)
        BarHlavny.ItemLinks.Add(BarButtonItemTlacUni)
        BarHlavny.ItemLinks.Add(BarButtonItemStromObjektu)
    End Sub

    Private Sub _frmEditDetail_TextChanged(sender As Object, e As EventArgs) Handles Me.TextChanged
        If BarStaticItemNadpis IsNot Nothing Then BarStaticItemNadpis.Caption = Text
    End Sub

    Private Sub UcStyriEditTlacitka1_TlacitkoStlacene(coStlacil As ucStyriEditTlacitka.eTlacitko) Handles UcStyriEditTlacitka1.TlacitkoStlacene
        Select Case coStlacil
            Case ucStyriEditTlacitka.eTlacitko.Uloz, ucStyriEditTlacitka.eTlacitko.PrikazUloz
                Save(SavedType.SaveAndClose)
            Case ucStyriEditTlacitka.eTlacitko.Zrus
                Zrus()
            Case ucStyriEditTlacitka.eTlacitko.Predosly, ucStyriEditTlacitka.eTlacitko.Dalsi
                PrejdiNaZaznam(If(coStlacil = ucStyriEditTlacitka.eTlacitko.Dalsi, 1, -1))
        End Select
    End Sub

    ''' <summary>Saves, then edits the previous/next record of the grid the form was opened from.</summary>
    Private Sub PrejdiNaZaznam(ByVal posun As Integer)
        Dim panel = PanelGridParent
        If panel Is Nothing OrElse panel.GridView Is Nothing Then Return
        Dim novy = panel.GridView.FocusedRowHandle + posun
        If novy < 0 OrElse novy >= panel.GridView.DataRowCount Then Return
        If _readOnly OrElse Uloz(SavedType.SaveOnly) Then
            panel.GridView.FocusedRowHandle = novy
            DialogResult = DialogResult.OK
            Close()
            panel.EditacnyFormularSpust(_editMod)
        End If
    End Sub

    Private Sub Zrus()
        DialogResult = DialogResult.Cancel
        If Not Modal Then Close()
    End Sub

    ''' <summary>Closing without a save: unsaved changes of the form's own unit of work are offered for saving (Yes saves,
    ''' No drops them, Cancel keeps the form open). With SkonciBezZmien set the form ends without asking and leaves
    ''' its changes to the form's own code.</summary>
    Private Sub _frmEditDetail_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult = DialogResult.OK OrElse SkonciBezZmien OrElse _uow Is Nothing OrElse Not (EDP Is Nothing OrElse EDP.Commit) Then Return
        If Not _readOnly AndAlso (EditObjectMaZmenyPoShown OrElse _uow.GetObjectsToSave().Count > 0 OrElse _uow.GetObjectsToDelete().Count > 0) Then
            Select Case XtraMessageBox.Show(My.Resources.Chcete_uložiť_zmeny, My.Resources.Otázka, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case DialogResult.Yes
                    If Uloz(SavedType.SaveAndClose) Then DialogResult = DialogResult.OK Else e.Cancel = True
                    Return
                Case DialogResult.Cancel
                    e.Cancel = True
                    Return
            End Select
        End If
        _uow.RollbackTransaction()
    End Sub

    Private Sub BarButtonItemUloz_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUloz.ItemClick
        BarKlikUloz()
    End Sub

    Private Sub BarButtonItemUlozZavri_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUlozZavri.ItemClick
        BarKlikUlozZavri()
    End Sub

    Private Sub BarButtonItemZavri_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZavri.ItemClick
        BarKlikZavri()
    End Sub

    ''' <summary>Saves and opens a new record of the same kind from the grid.</summary>
    Private Sub BarButtonItemNovy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNovy.ItemClick
        BarKlikNovy()
    End Sub

    Public Property EditMod As EditMod
        Get
            Return _editMod
        End Get
        Set(value As EditMod)
            _editMod = value
        End Set
    End Property

    ''' <summary>The unit of work the object is edited in (the forms handle its events, e.g. BeforeCommitTransaction).</summary>
    Public WithEvents EditUnitOfWork As UnitOfWorkSun
    Private Property _uow As UnitOfWorkSun
        Get
            Return EditUnitOfWork
        End Get
        Set(value As UnitOfWorkSun)
            EditUnitOfWork = value
        End Set
    End Property

    Public ReadOnly Property PanelGridParent As uPanelGrid
        Get
            Return EDP?.PanelGrid
        End Get
    End Property

    ''' <summary>The grid panel the form was opened from (set after construction by 002's uPanelGridPolozky: kept in EDP.PanelGrid).</summary>
    Public Property ParentPanel As uPanelGrid
        Get
            Return PanelGridParent
        End Get
        Set(value As uPanelGrid)
            If EDP IsNot Nothing Then EDP.PanelGrid = value
        End Set
    End Property

    ''' <summary>The form's bar manager (editors use it as their MenuManager).</summary>
    Public ReadOnly Property BarManager As DevExpress.XtraBars.BarManager
        Get
            Return BarManagerEdit
        End Get
    End Property

    Public Property ParentObject As Object
        Get
            Return EDP?.ParentObject
        End Get
        Set(value As Object)
            If EDP Is Nothing Then EDP = New EditDetailParametre
            EDP.ParentObject = value
        End Set
    End Property

    ''' <summary>Runs once the form has loaded, before it is shown.</summary>
    Public Overridable Sub FormLoad()
    End Sub

    ''' <summary>Lets a form build its child panels.</summary>
    Public Overridable Sub InitPanels()
    End Sub

    ''' <summary>Asked before saving; VratFalse stops the save.</summary>
    Public Overridable Function BeforeSave(ByVal TypSave As SavedType) As OdpovedPredSaved
        Return OdpovedPredSaved.Pokracuj
    End Function

    Private Sub _frmEditDetail_Load(sender As Object, e As EventArgs) Handles Me.Load
        PoInitEditObject()
        NastavOpravneniaOpravaNovy()
        If _editMod = EditMod.Prezeranie Then _readOnly = True
        InitPanels()
        FormLoad()
        If _readOnly Then ZakazOpravuNovy(False, False)
        RaiseEvent PoNacitaniRozlozenia()
    End Sub

    ''' <summary>The edited object as a one-item XPO collection of its class, the data source the form's editors bind to.</summary>
    Public ReadOnly Property EditCollection As XPCollectionSun
        Get
            If _objekt IsNot Nothing AndAlso (_editCollection Is Nothing OrElse _editCollection.Count = 0 OrElse _editCollection(0) IsNot _objekt) Then
                _editCollection = New XPCollectionSun(_objekt.Session, _objekt.GetType(), False)
                _editCollection.Add(_objekt)
                _editCollection.DisplayableProperties = String.Join(";", DevExpress.Xpo.XPBaseCollection.GetDefaultDisplayableProperties(_objekt.ClassInfo).Cast(Of String)())
            End If
            Return _editCollection
        End Get
    End Property

    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        If keyData = Keys.Escape AndAlso NoEscape Then Return True
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    ''' <summary>Saves the object: True when it was stored.</summary>
    Public Overridable Function Uloz(ByVal TypSave As SavedType) As Boolean
        If Not MozeSkoncit() Then Return False
        If BeforeSave(TypSave) = OdpovedPredSaved.VratFalse Then Return False
        Dim zrusit As Boolean = False
        RaiseEvent BeforeEditObjectSave(zrusit)
        If zrusit Then Return False
        Dim zrusitSave As New System.ComponentModel.CancelEventArgs()
        RaiseEvent BeforeEditObjectSaveCancelable(Me, zrusitSave)
        If zrusitSave.Cancel Then Return False
        RaiseEvent BeforeValidate()
        If Not VyvolajBeforeValidateSaveCancelable() Then Return False
        If Not ValidaciaDat() Then Return False
        _objekt?.Save()
        ' A new record of an edited object's child grid (ChildEdit) joins that object's collection; the owner's form stores it.
        If _editMod = EditMod.Novy AndAlso EDP?.PanelGrid?.Rezim = ePanelRezim.ChildEdit AndAlso Not String.IsNullOrEmpty(EDP.DetailMember) Then
            Dim kolekcia = TryCast(TryCast(EDP.ParentObject, XPObjectObneDor)?.GetMemberValue(EDP.DetailMember), IList)
            If kolekcia IsNot Nothing AndAlso Not kolekcia.Contains(_objekt) Then kolekcia.Add(_objekt)
        End If
        EditObjektCommited = (EDP Is Nothing OrElse EDP.Commit) AndAlso _uow IsNot Nothing
        If EditObjektCommited Then
            ' The window's own handlers tell this commit by CommitPriSave (002 EditDoklad refuses any other).
            Dim priSave = CommitPriSave
            CommitPriSave = True
            Try
                _uow.CommitChanges()
            Finally
                CommitPriSave = priSave
            End Try
        End If
        SaveStatus = eSaveStatus.Saved
        RaiseEvent AfterSave()
        ' The grid the form was opened from hears of the stored record (its hooks) and shows it.
        Dim panel = PanelGridParent
        If panel IsNot Nothing Then
            If _editMod = EditMod.Novy Then panel.UdalostUlozeniaNovyZaznam(_objekt)
            panel.VyvolajZmenaGriduZEditFormu(Me, _objekt, EDP.Commit, eSaveStatus.Saved)
            If EDP.Commit AndAlso TrebaRefreshGridu Then panel.RefreshGrid()
        End If
        Return True
    End Function

    ''' <summary>Saves as the given way asks; SaveAndClose also closes the form once stored; True when it was stored (forms override it to add their own steps).</summary>
    Public Overridable Function Save(ByVal TypSave As SavedType) As Boolean
        If Not Uloz(TypSave) Then Return False
        If TypSave = SavedType.SaveAndClose Then
            DialogResult = DialogResult.OK
            If Not Modal Then Close()
        End If
        Return True
    End Function

    ''' <summary>Blocks editing: every editor of the form becomes read-only (and the save button off).</summary>
    Public Sub ZakazOpravuNovy(ByVal novy As Boolean, ByVal povolitUlozenie As Boolean)
        _readOnly = True
        ZakazEditory(Me)
        BSimpleButtonUlozit.Enabled = povolitUlozenie
    End Sub

    Private Sub ZakazEditory(c As Control)
        For Each ch As Control In c.Controls
            If TypeOf ch Is BaseEdit Then
                CType(ch, BaseEdit).Properties.ReadOnly = True
            Else
                ZakazEditory(ch)
            End If
        Next
    End Sub

    Private Function Zdroj(ByRef vlastnost As String) As Object
        ' A path "A.B" binds to B of the object held in A.
        Dim obj As Object = _objekt
        Dim casti = vlastnost.Split("."c)
        For i = 0 To casti.Length - 2
            If obj Is Nothing Then Exit For
            obj = CallByName(obj, casti(i), CallType.Get)
        Next
        vlastnost = casti(casti.Length - 1)
        Return obj
    End Function

    Private Sub Naviaz(ctrl As Control, vlastnostCtrl As String, vlastnost As String)
        If ctrl Is Nothing OrElse _objekt Is Nothing OrElse String.IsNullOrEmpty(vlastnost) Then Return
        Dim clen As String = vlastnost.TrimEnd("!"c)
        Dim obj = Zdroj(clen)
        If obj Is Nothing Then Return
        ctrl.DataBindings.Clear()
        Dim b As New Binding(vlastnostCtrl, obj, clen, True, DataSourceUpdateMode.OnPropertyChanged)
        b.NullValue = Nothing
        ' Mono's Binding drops the constructor's formattingEnabled (and then throws a failed push/write-back on, where .NET only reports it).
        b.FormattingEnabled = True
        ' An empty value comes back from the editor as DBNull (Mono formats Nothing so): the object takes Nothing.
        AddHandler b.Parse, Sub(s, e) If TypeOf e.Value Is DBNull Then e.Value = Nothing
        ctrl.DataBindings.Add(b)
        If _readOnly AndAlso TypeOf ctrl Is BaseEdit Then CType(ctrl, BaseEdit).Properties.ReadOnly = True
    End Sub

    ''' <summary>Binds a text-like editor's EditValue to a property of the object.</summary>
    Public Sub BindXpoTextEdit(ByVal bTextEdit As BaseEdit, ByVal propertyName As String) ' s14 g003f: the names 003 EditRZD2022 passes by (bTextEdit:=, propertyName:=)
        Naviaz(bTextEdit, "EditValue", propertyName)
    End Sub

    Public Sub BindXpoCheckEdit(ByVal bCheckEdit As BaseEdit, ByVal propertyName As String) ' s15 g003h: as BindXpoTextEdit
        Naviaz(bCheckEdit, "EditValue", propertyName)
    End Sub

    Public Sub BindXpoColorEdit(ByVal ctrl As BaseEdit, ByVal vlastnost As String)
        Naviaz(ctrl, "EditValue", vlastnost)
    End Sub

    ''' <summary>Binds a lookup: its rows come from zdrojDat (a collection), its shown text from zobrazit; a member
    ''' ending in "!" holds the chosen row itself.</summary>
    Public Sub BindXpoLookup(ByVal BLookUpEditBase As LookUpEditBase, ByVal PropertyToolTip As String, ByVal xpCollection As Object, ByVal propertyName As String, ByVal ParamArray columnPosition As String()) ' s15 g003h: the names 003 EditRZD2022 passes by
        If xpCollection IsNot Nothing Then BLookUpEditBase.Properties.DataSource = xpCollection
        BLookUpEditBase.Properties.DisplayMember = PropertyToolTip
        ' No member (the argument left out): an unbound lookup whose value is the chosen row itself.
        BLookUpEditBase.Properties.ValueMember = If(propertyName Is Nothing OrElse propertyName.EndsWith("!"), "", PropertyToolTip)
        If TypeOf BLookUpEditBase.Properties Is DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit AndAlso columnPosition IsNot Nothing Then
            Dim p = CType(BLookUpEditBase.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
            p.Columns.Clear()
            For Each s In columnPosition
                p.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(s))
            Next
        End If
        If propertyName IsNot Nothing Then Naviaz(BLookUpEditBase, "EditValue", propertyName)
    End Sub

    Public Sub BindXpoToGridLookup(ByVal ctrl As LookUpEditBase, ByVal zobrazit As String, ByVal zdrojDat As Object, ByVal vlastnost As String, ByVal stlpce As String())
        BindXpoLookup(ctrl, zobrazit, zdrojDat, vlastnost, stlpce)
    End Sub

    ''' <summary>Binds an image combo to an enum property: its items are the enum's members.</summary>
    Public Sub BindImageComboBoxEditEnum(ByVal ctrl As ImageComboBoxEdit, ByVal typEnum As Type, ByVal vlastnost As String, Optional ByVal pridatPrazdny As Boolean = True)
        ctrl.Properties.Items.Clear()
        ctrl.Properties.Items.AddEnum(typEnum)
        Naviaz(ctrl, "EditValue", vlastnost)
    End Sub

    Public Sub BindImageComboBoxEditEnum(ByVal ctrl As LookUpEditBase, ByVal typEnum As Type, ByVal vlastnost As String, Optional ByVal pridatPrazdny As Boolean = True)
        Dim hodnoty As New List(Of KeyValuePair(Of Object, String))
        For Each v In HodnotyEnumu(typEnum)
            hodnoty.Add(New KeyValuePair(Of Object, String)(v, NazovHodnoty(CType(v, [Enum]))))
        Next
        ctrl.Properties.DataSource = hodnoty
        ctrl.Properties.DisplayMember = "Value"
        ctrl.Properties.ValueMember = "Key"
        Naviaz(ctrl, "EditValue", vlastnost)
    End Sub

    Public Sub BindCheckedComboBox(ByVal ctrl As CheckedComboBoxEdit, ByVal vlastnost As String)
        Naviaz(ctrl, "EditValue", vlastnost)
    End Sub

    ''' <summary>A checked combo whose items are the rows of zdrojDat (text zobrazit, value hodnota); the checked values go to the object's property.</summary>
    Public Sub BindCheckedComboBox(ByVal ctrl As CheckedComboBoxEdit, ByVal zdrojDat As Object, ByVal zobrazit As String, ByVal hodnota As String, ByVal vlastnost As String)
        SpolFun.BindCheckedComboBox(ctrl, zdrojDat, zobrazit, hodnota)
        Naviaz(ctrl, "EditValue", vlastnost)
    End Sub

    ''' <summary>Binds the panel's rich text to a property of the object.</summary>
    Public Sub BindXpoRtfPanel(ByVal ctrl As RTFpanel, ByVal vlastnost As String)
        Dim clen As String = vlastnost
        Dim obj = If(_objekt Is Nothing, Nothing, Zdroj(clen))
        ctrl.BindRtf(obj, clen, AplikaciaWin)
        If _readOnly Then ctrl.rtPad.ReadOnly = True
    End Sub
End Class
