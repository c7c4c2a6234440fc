' Shows the objects of one detail collection of a parent persistent object as list items, each
' with an icon chosen by the object's class. Every item is built by AddRefItemtoLV, which raises
' SetItem so the host can fill in the text and pick the object that decides the icon. NovyOprava
' opens an edit form for a new or existing object and then adds or refreshes the item, while
' OtvorVyber opens a selection grid and adds the chosen object. ParentObject and DetailMember must
' be set before filling, adding or deleting, DataSource before NovyOprava, and the control must
' sit on a bXtraForm. A context popup menu is built once on first use, and its entries tagged with
' "A" are shown only when an item is under the cursor.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


<ToolboxBitmap(GetType(ListView)), ToolboxItem(True)> _
Partial Public Class bListView
    Inherits ListView
    Implements ILookUpObneDor


    ''' <summary>
    ''' Raised from MouseDown on a repeated left click while no item is selected.
    ''' </summary>
    Event Doubleclcik()

    ''' <summary>
    ''' vyvo, sa pri vytvarani popup menu na ButoneEdit
    ''' </summary>
    ''' <param name="aMenu">Menu do ktorho sa prida viasc polieok na zaciatok a konie</param>
    Event EventCreatePopupMenu(ByVal aMenu As PopupMenu)
    ''' <summary>
    ''' Handlers fill in Item, for example its Text, and may set NavratEditObject to another object
    ''' whose class picks the icon; if they leave it Nothing, the icon comes from EditObject's
    ''' class.
    ''' </summary>
    Event SetItem(ByVal Item As ListViewItem, ByVal EditObject As XPObjectObneDor, ByRef NavratEditObject As XPObjectObneDor)

    ''' <summary>
    ''' Raised from the edit form's Load handler in NovyOprava, so handlers can adjust the form
    ''' before the user sees it.
    ''' </summary>
    Event BeforeEditFormShowDialog As ILookUpObneDor.BeforeEditFormShowDialogEventHandler Implements ILookUpObneDor.BeforeEditFormShowDialog
    Event MenilNaFormulari As ILookUpObneDor.MenilNaFormulariEventHandler Implements ILookUpObneDor.MenilNaFormulari

    ''' <summary>
    ''' When True, NovyOprava commits the data source's session after the edit form closes, whatever
    ''' the dialog result was.
    ''' </summary>
    Public MozemCommit As Boolean
    Private _ParentObject As XPObjectObneDor
    Private _DetailMember As String

    ''' <summary>
    ''' Set by FillListItemFromColletion to the parent's detail collection; NovyOprava reads its
    ''' Session and ObjectClassInfo late-bound, so it must be set before editing.
    ''' </summary>
    Public DataSource As ObneDor.Fw.Data.IXpoCollectionSun
    ''' <summary>
    ''' Source for the selection dialog in OtvorVyber: its class type, its session type and its
    ''' criteria are all read from here.
    ''' </summary>
    Public VyberDataSource As ObneDor.Fw.Data.IXpoCollectionSun
    Public oaplikaciaWin As AplikaciaWin
    Public HlavnyResourceManager As System.Resources.ResourceManager
    ''' <summary>
    ''' Owns the popup menu and its buttons; it must be set before the menu is first built.
    ''' </summary>
    Public oBBarManager1 As bBarManager

    Public aMenu As PopupMenu
    ''' <summary>
    ''' Item under the cursor at the last right-click popup; it is Nothing when the menu was opened
    ''' from a ButtonEdit or the click hit empty space. OtvorAktualnyObject opens this item.
    ''' </summary>
    Public aktualnyItem As ListViewItem = Nothing
    ''' <summary>
    ''' When True, the standard open, delete and new entries are left out of the popup menu; it is
    ''' read only when the menu is first built.
    ''' </summary>
    Private _NoPlusMinusButton As Boolean = False
    Public Property ParentObject() As XPObjectObneDor Implements ILookUpObneDor.ParentObject
        Get
            Return _ParentObject
        End Get
        Set(ByVal value As XPObjectObneDor)
            _ParentObject = value
        End Set
    End Property

    Public Property DetailMember() As String Implements ILookUpObneDor.DetailMember
        Get
            Return _DetailMember
        End Get
        Set(ByVal value As String)
            _DetailMember = value
        End Set
    End Property

    ''' <summary>
    ''' Cast of the hosting form: it throws if the control is not on a bXtraForm.
    ''' </summary>
    Public ReadOnly Property IAplikaciaWin() As AplikaciaWin Implements ILookUpObneDor.IAplikaciaWin
        Get
            Return CType(Me.FindForm, bXtraForm).AplikaciaWin
        End Get
    End Property

    Public ReadOnly Property IPomocnyObject As Object Implements ILookUpObneDor.IPomocnyObject
        Get
            Return CType(Me.FindForm, bXtraForm).oPomocnyObjekt
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        Me.ShowGroups = False
        Me.BorderStyle = Windows.Forms.BorderStyle.None
    End Sub

    ''' <summary>
    ''' Nastavenie designu
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Copies colors and font from a temporary DevExpress ListBoxControl so the list looks like
        ' the other editors; this is skipped at design time, and Using disposes the temporary
        ' control.
        If Not Systemove.IsDesignMode Then
            Using lCRepozitoryItemList As New ListBoxControl
                Me.BackColor = lCRepozitoryItemList.BackColor
                Me.Font = lCRepozitoryItemList.Font
                Me.ForeColor = lCRepozitoryItemList.ForeColor
            End Using
        End If
    End Sub


    Private Sub bListView_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ItemActivate

        Dim AktLV As bListView = sender
        ' Only the first selected item is opened, even with several selected.
        Dim aItem As ListViewItem = AktLV.SelectedItems(0)
        Dim oTag As Object = aItem.Tag
        OtvorVybranyObject(aItem, oTag)
    End Sub

    Public Sub OtvorVybranyObject(ByVal Item As ListViewItem, ByVal ItemTag As Object)
        ' Tags that are not persistent objects are ignored, so no edit form opens.
        If ItemTag IsNot Nothing AndAlso TypeOf ItemTag Is XPObjectObneDor Then
            NovyOprava(EditMod.Oprava, CType(ItemTag, XPObjectObneDor), Item)
        End If
    End Sub

    Public Sub OtvorAktualnyObject()
        If aktualnyItem IsNot Nothing Then
            OtvorVybranyObject(aktualnyItem, aktualnyItem.Tag)
        End If
    End Sub

    Public Sub AddItemNew()
        NovyOprava(EditMod.Novy, Nothing, Nothing)
    End Sub

    Public Sub AddItemVyber()
        OtvorVyber()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the ParentObject member named by DetailMember; objects for which
    ''' SetItem leaves the text empty are not shown.
    ''' </summary>
    Public Sub FillListItemFromColletion()
        Me.Items.Clear()
        DataSource = CType(ParentObject.GetMemberValue(DetailMember), XPCollectionSun)
        For Each lXPObject As XPObjectObneDor In CType(DataSource, XPCollectionSun)
            AddRefItemtoLV(lXPObject, Nothing)
        Next
    End Sub

    Public Sub FillListItemFromColletion(ByVal sortField As String)
        Dim sort As New SortingCollection
        sort.Add(New SortProperty(sortField, DevExpress.Xpo.DB.SortingDirection.Ascending))
        Me.Items.Clear()
        DataSource = CType(ParentObject.GetMemberValue(DetailMember), XPCollectionSun)
        Dim ColleSun As XPCollectionSun = CType(DataSource, XPCollectionSun)
        ' Sets the sorting on the collection itself, so it also applies to other users of the same
        ' collection, not only to this list.
        ColleSun.Sorting.Add(sort)
        For Each lXPObject As XPObjectObneDor In ColleSun
            AddRefItemtoLV(lXPObject, Nothing)
        Next
    End Sub

    ''' <summary>
    ''' With Item Nothing, builds a new item and adds it to the list only if SetItem gave it text.
    ''' With an existing Item, refreshes its text, tag and icon in place and never adds it. Either
    ''' way it returns the item.
    ''' </summary>
    Private Function AddRefItemtoLV(ByVal lXPObject As XPObjectObneDor, ByVal Item As ListViewItem) As ListViewItem
        Dim aItem As ListViewItem = Nothing
        If Item Is Nothing Then aItem = New ListViewItem Else aItem = Item

        Dim lXPObject2 As XPObjectObneDor = Nothing
        RaiseEvent SetItem(aItem, lXPObject, lXPObject2)
        ' The tag always stays the listed object, even when the handler returned another object
        ' for the icon.
        aItem.Tag = lXPObject
        If lXPObject2 Is Nothing Then lXPObject2 = lXPObject
        aItem.ImageIndex = GetResourceImage(lXPObject2)
        If Item Is Nothing Then
            If Not String.IsNullOrEmpty(aItem.Text) Then
                Me.Items.Add(aItem)
            End If
        End If
        Return aItem
    End Function

    ''' <summary>
    ''' Takes the image key from the class info and looks it up in SmallImageList. On a miss it
    ''' loads the image from this assembly's resources, then from HlavnyResourceManager, and caches
    ''' it under the same key. It returns -1 if the image is found nowhere, which leaves the item
    ''' without an icon. SmallImageList must be set.
    ''' </summary>
    Private Function GetResourceImage(ByRef lXPObject As XPObjectObneDor) As Integer
        Dim resImage As Image
        Dim resName As String
        Dim aktIndex As Integer = -1
        resName = AplikaciaData.GetNazovObrazku(lXPObject.ClassInfo)
        aktIndex = Me.SmallImageList.Images.IndexOfKey(resName)
        If aktIndex = -1 Then
            Dim resources As System.Resources.ResourceManager = My.Resources.ResourceManager
            resImage = CType(resources.GetObject(resName), System.Drawing.Image)
            If HlavnyResourceManager IsNot Nothing And resImage Is Nothing Then resImage = CType(HlavnyResourceManager.GetObject(resName), System.Drawing.Image)
            If Not resImage Is Nothing Then
                Me.SmallImageList.Images.Add(resName, resImage)
                aktIndex = Me.SmallImageList.Images.IndexOfKey(resName)
            End If
        End If
        Return aktIndex
    End Function

    ''' <summary>
    ''' Asks for confirmation once: for example, with 3 items selected the count 3 goes into the
    ''' message. With no selection it only shows a warning and deletes nothing.
    ''' </summary>
    Public Sub DeletujItemsListView()
        Dim delete As Boolean = False
        If Me.SelectedItems.Count = 1 Then
            delete = Info.Yn(String.Format(My.Resources.Resources.Naozaj_vymazať_položku_0, Me.SelectedItems.Item(0).Text))
        ElseIf Me.SelectedItems.Count > 1 Then
            delete = Info.Yn(String.Format(My.Resources.Resources.Naozaj_vymazať_0_položiek, Me.SelectedItems.Count))
        Else
            Info.Vystraha(My.Resources.Resources.Označte_položku_na_výmaz)
        End If

        If delete Then
            If Me.SelectedItems.Count > 0 Then
                For Each lItem As System.Windows.Forms.ListViewItem In Me.SelectedItems
                    DeleteItem(lItem)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the object from the parent's detail collection before marking it deleted; nothing is
    ''' committed here. The list item is removed even when its tag is not a persistent object.
    ''' </summary>
    Public Sub DeleteItem(ByVal Item As ListViewItem)
        Dim aObject As Object = Item.Tag
        If Not aObject Is Nothing AndAlso TypeOf aObject Is XPObjectObneDor Then
            Dim aObj As XPObjectObneDor = CType(aObject, XPObjectObneDor)
            CType(ParentObject.GetMemberValue(DetailMember), XPBaseCollection).BaseRemove(aObj)
            aObj.Delete()
        End If
        Me.Items.Remove(Item)
    End Sub

    ''' <summary>
    ''' Opens a new unit of work of the same type as VyberDataSource's session. If the selected
    ''' class has a public static field GridForm holding a form type, that form is created with
    ''' IAplikaciaWin and parameters in selection mode; otherwise the generic frmVyberZGridu is
    ''' used. On OK the chosen object is added to the detail collection and to the list.
    ''' </summary>
    Private Sub OtvorVyber()
        Dim aBobjekt As XPObjectObneDor = Nothing 'Biznis objekt
        Dim aDobjekt As XPObjectObneDor 'Darcekovy objekt
        Dim aDobjektTyp As Type = VyberDataSource.iObjectClassInfo.ClassType
        Dim aUow As UnitOfWorkSun = CType(Activator.CreateInstance(VyberDataSource.iSession.GetType, New Object() {IAplikaciaWin.AplikaciaData}), UnitOfWorkSun)
        Dim aCriteria As DevExpress.Data.Filtering.CriteriaOperator = VyberDataSource.iCriteria
        aDobjekt = Nothing
        Dim aFrmVyberZGridu As bXtraForm
        Dim aFrmVyberZGriduTyp As Type = Nothing
        ' GetValue(Nothing) reads GridForm as a static field; without such a field the generic
        ' selection form is used.
        Dim aClassFieldInfo As Reflection.FieldInfo = aUow.Dictionary.GetClassInfo(aDobjektTyp).ClassType.GetField("GridForm")
        If aClassFieldInfo IsNot Nothing Then aFrmVyberZGriduTyp = CType(aClassFieldInfo.GetValue(Nothing), Type)
        Dim vytvorNovy As Boolean = False
        If aFrmVyberZGriduTyp IsNot Nothing Then
            Dim formArgs As Object() = Nothing
            Dim Parametre As New GridFormParametre()
            Parametre.RezimFormu = eFormRezim.Vyber
            Parametre.Criteria = aCriteria
            Parametre.VolajuciPrvok = Me
            formArgs = {IAplikaciaWin, Parametre}
            aFrmVyberZGridu = CType(Activator.CreateInstance(aFrmVyberZGriduTyp, formArgs), bXtraForm)
        Else
            vytvorNovy = True
            aFrmVyberZGridu = New frmVyberZGridu(aDobjektTyp, aUow, IAplikaciaWin, aCriteria, IPomocnyObject, 0)
        End If

        Select Case aFrmVyberZGridu.ShowDialog()
            Case Windows.Forms.DialogResult.OK
                If aFrmVyberZGridu.GridPanel.VybranyObject Is Nothing Then Exit Select
                ' The choice is fetched by Oid from VyberDataSource's own session, so the added
                ' object does not belong to the dialog's unit of work.
                aBobjekt = CType(VyberDataSource.iSession.GetObjectByKey(aDobjektTyp, CType(aFrmVyberZGridu.GridPanel.VybranyObject, XPObjectBase).Oid), XPObjectObneDor)
                aBobjekt.Reload()
                If aBobjekt Is Nothing Then Exit Select
                AddItemToListView(aBobjekt, Nothing)
            Case Windows.Forms.DialogResult.Cancel

        End Select
        aFrmVyberZGridu.Dispose()
    End Sub

    ''' <summary>
    ''' Adds the object to the detail collection through a late-bound Add, then builds its item. It
    ''' returns the Item argument, not the built item, so it returns Nothing when called with
    ''' Nothing.
    ''' </summary>
    Public Function AddItemToListView(ByVal EditObject As XPObjectObneDor, ByVal Item As ListViewItem) As ListViewItem
        Dim aDetailKolekcia As Object = ParentObject.GetMemberValue(DetailMember)
        aDetailKolekcia.Add(EditObject)
        AddRefItemtoLV(EditObject, Item)

        Return Item
    End Function


    ''' <summary>
    ''' Builds EditDetailParametre, picks the edit form type for the data source's class, falling
    ''' back to frmEditCiselnik, and shows it modally. It then adds the new object or refreshes the
    ''' edited item.
    ''' </summary>
    Public Sub NovyOprava(ByVal lEditMod As EditMod, ByVal lEditObject As XPObjectObneDor, ByVal Item As ListViewItem)
        Dim aDataSource As Object = DataSource
        Dim aEditFormTypelUow As UnitOfWorkSun = aDataSource.Session
        Dim aEditFormTypelTyp As Type = aDataSource.ObjectClassInfo.ClassType

        Dim lEditForm As _frmEditDetail
        Dim aEditFormTypel As Type
        Dim aEditFormp() As Object = Nothing
        Dim InfoVolanie As Boolean = False
        Dim EditDetailParametre = New EditDetailParametre()
        ' Oprava is only the default; the Novy case overwrites it.
        EditDetailParametre.EditMod = EditMod.Oprava
        EditDetailParametre.ParentObject = ParentObject
        EditDetailParametre.DetailMember = DetailMember
        EditDetailParametre.ParentControl = Me
        Dim bLateBinding As Boolean = False
        ' A server-mode source counts as late binding. In that case, or with no ParentObject, the
        ' edit form commits on its own and the result is read again from the session.
        If TypeOf DataSource Is XPServerCollectionSource Then
            bLateBinding = True
        End If

        Select Case lEditMod
            Case EditMod.Novy 'Volani noveho
                EditDetailParametre.EditObjectType = aEditFormTypelTyp
                EditDetailParametre.AplikaciaWin = IAplikaciaWin
                EditDetailParametre.Uow = aEditFormTypelUow
                EditDetailParametre.PanelGrid = Nothing
                EditDetailParametre.PomocnyObjekt = IPomocnyObject
                EditDetailParametre.EditMod = EditMod.Novy
            Case EditMod.Oprava, EditMod.Vymaz 'Volani editovania
                ' Editing with no object returns before any form is created.
                If lEditObject Is Nothing Then Exit Sub
                EditDetailParametre.EditObject = lEditObject
                EditDetailParametre.AplikaciaWin = IAplikaciaWin
                EditDetailParametre.PanelGrid = Nothing
                EditDetailParametre.PomocnyObjekt = IPomocnyObject
        End Select
        If EditDetailParametre.ParentObject Is Nothing Or bLateBinding Then
            EditDetailParametre.Commit = True
        Else
            EditDetailParametre.Commit = False
        End If

        aEditFormp = New Object() {EditDetailParametre}
        aEditFormTypel = SpolFun.GetEditForm(aEditFormTypelUow, aEditFormTypelTyp)

        If aEditFormTypel Is Nothing Then aEditFormTypel = GetType(frmEditCiselnik)

        lEditForm = CType(Activator.CreateInstance(aEditFormTypel, aEditFormp), _frmEditDetail)

        ' The handler is attached only for this one modal show, so BeforeEditFormShowDialog fires
        ' once for each opening.
        AddHandler lEditForm.Load, AddressOf DetailForm_Load
        lEditForm.ShowDialog()
        RemoveHandler lEditForm.Load, AddressOf DetailForm_Load

        ' Nothing is added or refreshed when the form has no object or its object was deleted.
        If IsNothing(lEditForm.EditObject) = False Then
            If lEditForm.EditObject.IsDeleted = False Then
                If EditDetailParametre.ParentObject Is Nothing Or bLateBinding Then
                    ' In the committing case, the object is fetched again by Oid and reloaded so
                    ' the list shows the stored values.
                    Dim aDobjektC As XPObjectObneDor = CType(aEditFormTypelUow.GetObjectByOid(lEditForm.EditObject), XPObjectObneDor)
                    If aDobjektC IsNot Nothing Then
                        aEditFormTypelUow.Reload(aDobjektC)
                    End If
                    If lEditMod = EditMod.Novy Then
                        AddItemToListView(aDobjektC, Nothing)
                    Else
                        AddRefItemtoLV(aDobjektC, Item)

                    End If
                Else
                    If lEditMod = EditMod.Novy Then
                        AddItemToListView(lEditForm.EditObject, Nothing)
                    Else
                        AddRefItemtoLV(lEditForm.EditObject, Item)
                    End If
                End If
            End If
        End If

        If MozemCommit = True Then aEditFormTypelUow.CommitChanges()
        lEditForm.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the fixed resource text for a new item, whatever EditObject is; derived classes may
    ''' override it.
    ''' </summary>
    Protected Overridable Function SetItemText(ByVal EditObject As XPObjectObneDor) As String
        SetItemText = My.Resources.Resources.Nová_položka
    End Function

    Private Sub DetailForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        RaiseEvent BeforeEditFormShowDialog(CType(sender, _frmEditDetail))

    End Sub

    Private Sub bListView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Delete Then
            ' Delete key deletes the selection, asking for confirmation first.
            DeletujItemsListView()
        End If
    End Sub

#Region " Create PopupMenu "

    ''' <summary>
    ''' p1 is the caption, p2 the image resource name, p3 the tag and p4 whether a group begins. A
    ''' tag containing "A" marks an entry that needs an item under the cursor.
    ''' </summary>
    Private Sub AddItemPopupMenu(ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As Boolean)
        Dim item As New BarButtonItem(oBBarManager1, p1)
        item.Tag = p3
        item.Glyph = DirectCast(My.Resources.ResourceManager.GetObject(p2), System.Drawing.Image)
        aMenu.ItemLinks.Add(item, p4)
    End Sub

    Private Sub CreatePopupMENU()
        ' Built only once: later calls reuse the menu, so EventCreatePopupMenu fires once, and
        ' later changes to NoPlusMinusButton have no effect.
        If aMenu Is Nothing Then
            aMenu = New PopupMenu(oBBarManager1)
            aMenu.Name = "myPopupMenu"
            If Not _NoPlusMinusButton Then
                ' The tags "A11" and "A1" contain "A", so open and delete are hidden without an
                ' item; "B2" keeps new always visible.
                AddItemPopupMenu(My.Resources.Resources.Oprav, "MenuBar_Open", "A11", False)
                AddItemPopupMenu(My.Resources.Resources.Výmaz_Delete, "MenuBar_Delete", "A1", False)
                AddItemPopupMenu(My.Resources.Resources.Nový, "MenuBar_New", "B2", True)
            End If
            RaiseEvent EventCreatePopupMenu(aMenu)
        End If
    End Sub

    ''' <summary>
    ''' Places the menu under the bottom-left corner of the pressed editor button, in screen
    ''' coordinates. No mouse data is passed, so aktualnyItem is cleared and the "A" entries are
    ''' hidden.
    ''' </summary>
    Public Sub ShowPopupMenu(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs, ByVal lBBarManager1 As bBarManager)
        Dim aTE As ButtonEdit = TryCast(sender, ButtonEdit)
        Dim ei As DevExpress.XtraEditors.ViewInfo.ButtonEditViewInfo = TryCast(aTE.GetViewInfo, DevExpress.XtraEditors.ViewInfo.ButtonEditViewInfo)
        Dim ebi As DevExpress.XtraEditors.Drawing.EditorButtonObjectInfoArgs = ei.ButtonInfoByButton(e.Button)
        Dim pt As Point = New Point(ebi.Bounds.Left, ebi.Bounds.Bottom)
        pt = aTE.PointToScreen(pt)

        ShowPopupMenuAlone(lBBarManager1, pt, Nothing)
    End Sub

    Public Property NoPlusMinusButton() As Boolean
        Get
            Return _NoPlusMinusButton
        End Get
        Set(ByVal Value As Boolean)
            _NoPlusMinusButton = Value
        End Set
    End Property

    ''' <summary>
    ''' The hit test runs only when mouse data is given; if the point hits no item, aktualnyItem
    ''' stays Nothing and PovolMenuItem stays False.
    ''' </summary>
    Private Sub ShowPopupMenuAlone(ByVal lBBarManager1 As bBarManager, ByVal pt As Point, ByVal e As MouseEventArgs)
        CreatePopupMENU()
        aktualnyItem = Nothing
        Dim lV As ListViewHitTestInfo = Nothing
        If e IsNot Nothing Then lV = Me.HitTest(e.X, e.Y)
        Dim PovolMenuItem As Boolean = False
        If lV IsNot Nothing Then
            aktualnyItem = lV.Item
            If lV.Item IsNot Nothing Then PovolMenuItem = True
        End If

        For Each aLink As BarItemLink In aMenu.ItemLinks
            ' ToString is called on each tag, so every menu item, including those added by
            ' EventCreatePopupMenu handlers, needs a non-null Tag.
            If aLink.Item.Tag.ToString.Contains("A") Then
                aLink.Visible = PovolMenuItem
            End If
        Next
        aMenu.ShowPopup(lBBarManager1, pt)
    End Sub

    Private Sub bListView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' e.Clicks above 1 means a double click; it raises Doubleclcik only when nothing is
        ' selected.
        If e.Button = Windows.Forms.MouseButtons.Left And e.Clicks > 1 Then
            If Me.SelectedItems.Count = 0 Then
                RaiseEvent Doubleclcik()
            End If
        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click opens the menu at the cursor and passes the mouse data, so the hit
            ' test can find the item under it.
            ShowPopupMenuAlone(Me.oBBarManager1, Me.PointToScreen(e.Location), e)
        End If
    End Sub

#End Region

End Class
