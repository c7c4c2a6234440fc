' A DevExpress lookup editor that, when jeLinq is set, keeps the persistent object EditValueObject
' in step with the Guid held in EditValue. A change to EditValue runs ProcessEditValueChanged,
' which loads the object by key from the unit of work behind the lookup's list source, or from the
' session of the enclosing edit form's object. Assigning EditValueObject writes its Oid back to
' EditValue and raises EditValueObjectChanged, whose handler marks deleted records yellow.
' Keyboard handling depends on KeysPopup, which is set in OnPopupShown and cleared in
' OnPopupClosed. Saving and restoring the value is delegated to bLookUpHodnotaPamatat.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<ToolboxBitmap(GetType(LookUpEdit))>
<System.ComponentModel.ToolboxItem(True)>
Public Class bLookUpEditBase
    Inherits LookUpEdit

    Implements IHodnotaPamatat, IEnterKlaves
    ''' <summary>
    ''' Passed to bLookUpHodnotaPamatat.HodnotuNacitaj when HodnotaNacitaj restores a stored value.
    ''' </summary>
    Public Property NoCriteriaAutoHodnota As Boolean
    ''' <summary>
    ''' Raised only from the EditValueObject setter, and only in linq mode.
    ''' </summary>
    Public Event EditValueObjectChanged(sender As bLookUpEditBase, value As XPObjectObneDor)

    Private WithEvents popupMenuTabs As bPopupMenu
    Private _boolean As Boolean
    ''' <summary>
    ''' Persistent type passed to GetObjectByKey whenever EditValue is resolved to an object; it
    ''' must match the type whose keys the lookup holds.
    ''' </summary>
    Public EditValueObjectType As Type
    Public Property VypniTriBodkyTlacitka As Boolean
    Private defController As ToolTipController
    ''' <summary>
    ''' True while the popup is open; the KeyDown handler uses it to leave keys to the popup list.
    ''' </summary>
    Private KeysPopup As Boolean
    ''' <summary>
    ''' Turns on the EditValue and EditValueObject synchronisation; when False, the EditValueObject
    ''' setter only stores the value and ProcessEditValueChanged does nothing.
    ''' </summary>
    Public jeLinq As Boolean
    Public oQueryHelper As QueryHelper
    Public PomocnyObjekt As Object
    Public OnSpaceOpenPopup As Boolean
    Public OnDelSetNothing As Boolean
    ''' <summary>
    ''' Captured in the constructor and restored when a non-deleted object replaces a deleted one.
    ''' </summary>
    Private OldBackColor As System.Drawing.Color
    ''' <summary>
    ''' Requires the control to sit on a bXtraForm; otherwise the cast or the member access throws.
    ''' </summary>
    Public ReadOnly Property EditAplikaciaWin As AplikaciaWin
        Get
            Return CType(FindForm(), bXtraForm).AplikaciaWin
        End Get
    End Property
    Public ReadOnly Property EditAplikaciaData As AplikaciaData
        Get
            Return CType(FindForm(), bXtraForm).AplikaciaData
        End Get
    End Property

    Private _dajLenPrezeranie As Boolean
    Public Property DajLenPrezeranie() As Boolean
        Get
            Return _dajLenPrezeranie
        End Get
        Set(ByVal value As Boolean)
            _dajLenPrezeranie = value
        End Set
    End Property

    Private _editValueObject As XPObjectObneDor

    ''' <summary>
    ''' All runtime setup is skipped in design mode, so the designer sees the plain LookUpEdit
    ''' defaults.
    ''' </summary>
    Public Sub New()

        popupMenuTabs = New bPopupMenu
        VypniTriBodkyTlacitka = False
        Me.KeysPopup = False
        Me.jeLinq = False
        Me.OnSpaceOpenPopup = True
        Me.OnDelSetNothing = True
        ' Set again in OnCreateControl, so the value True is in force once the control is created.
        Me._NoUpAndDown = True
        Me._hodnotaAutomatickyPamatat = False
        If Not Systemove.IsDesignMode Then
            Me.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            Me.Properties.NullText = "-"
            Me.EnterMoveNextControl = True
            Me.Properties.AllowNullInput = DefaultBoolean.True
            Me.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.Properties.AllowMouseWheel = False
            Me.OldBackColor = Me.Properties.Appearance.BackColor
            Me.Hodnoty = New ControlsHodnoty(Me)
            Me.defController = ToolTipController.DefaultController
            Dim toolTip1 As SuperToolTip = New SuperToolTip()
            Me.ToolTipController = defController
            Me.SuperTip = toolTip1
            ' Subscribed on the shared default controller; the Disposed handler removes it again.
            AddHandler Me.defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
            Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
            Me.Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
        End If
    End Sub

    ''' <summary>
    ''' Priradi hodnotu pre EditValueObject pre XPO a linq
    ''' </summary>
    <ComponentModel.Bindable(True)> Public Property EditValueObject As XPObjectObneDor
        Get
            Return Me._editValueObject
        End Get
        Set(value As XPObjectObneDor)
            ' In design mode the assignment is ignored entirely, so even the backing field keeps
            ' its old value.
            If Not Systemove.IsDesignMode Then
                Me._editValueObject = value
                If jeLinq Then
                    If Me.DataBindings.Count > 0 Then
                        ' Pushes the first data binding to its source before EditValue is
                        ' replaced.
                        Me.DataBindings(0).WriteValue()
                    End If
                    If value Is Nothing Then
                        Me.EditValue = Nothing
                    Else
                        ' Setting EditValue re-enters ProcessEditValueChanged, but the Oid now
                        ' matches the stored object, so no second lookup runs. For example, an
                        ' object with Oid G sets EditValue to G, and that handler finds G equal to
                        ' G and stops.
                        Me.EditValue = value.Oid
                    End If
                    RaiseEvent EditValueObjectChanged(Me, value)
                End If
            End If
        End Set
    End Property

    Private Sub bTextEdit_Keydown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Space and Delete are handled even while the popup is open; other keys are passed to
        ' SpolFun.ModifyUpDown only while it is closed.
        Select Case e.KeyCode
            Case Keys.Space
                If OnSpaceOpenPopup Then
                    e.Handled = True
                    ' Space is still swallowed while the popup is open, but it does not reopen it.
                    If Not KeysPopup Then
                        Me.ShowPopup()
                    End If
                End If
            Case Keys.Delete
                If OnDelSetNothing Then
                    ' Clearing EditValue leads through ProcessEditValueChanged to EditValueObject
                    ' becoming Nothing in linq mode.
                    Me.EditValue = Nothing
                End If
            Case Else
                If Not KeysPopup Then
                    SpolFun.ModifyUpDown(e, Me.NoUpAndDown)
                End If
        End Select
    End Sub
    Protected Overrides Sub OnPopupShown()
        KeysPopup = True
    End Sub
    Protected Overrides Sub OnPopupClosed(ByVal closeMode As PopupCloseMode)
        KeysPopup = False
        MyBase.OnPopupClosed(closeMode)
    End Sub
    Private _NoUpAndDown As Boolean
    Public Property NoUpAndDown As Boolean
        Get
            Return _NoUpAndDown
        End Get
        Set(ByVal value As Boolean)
            _NoUpAndDown = value
        End Set
    End Property

    Private _enterStop As Boolean
    Public Property EnterStop As Boolean Implements IEnterKlaves.EnterStop
        Get
            Return _enterStop
        End Get
        Set(ByVal value As Boolean)
            _enterStop = value
        End Set
    End Property

    Private _enterIndex As Integer
    Public Property EnterIndex As Integer Implements IEnterKlaves.EnterIndex
        Get
            Return _enterIndex
        End Get
        Set(ByVal value As Integer)
            _enterIndex = value
        End Set
    End Property

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Overrides any NoUpAndDown assigned before the control is created.
        Me._NoUpAndDown = True
    End Sub

    ''' <summary>
    ''' Because defController is the shared default controller, every instance's handler runs for
    ''' each active-object query it raises, and each one calls ToolTipHelper.ZobrazNazovPola with
    ''' its own control.
    ''' </summary>
    Private Sub lToolTipController_BeforeShow(ByVal sender As Object, ByVal e As ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then
            Exit Sub
        End If
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub
    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        If Not IsNothing(defController) Then
            RemoveHandler defController.GetActiveObjectInfo, New ToolTipControllerGetActiveObjectInfoEventHandler(AddressOf lToolTipController_BeforeShow)
        End If
    End Sub
    ''Rozhranie pamatania nastavenia
    Private Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty

    Private _hodnotaAutomatickyPamatat As Boolean
    Public Property HodnotaAutomatickyPamatat As Boolean Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
        Get
            Return _hodnotaAutomatickyPamatat
        End Get
        Set(ByVal value As Boolean)
            _hodnotaAutomatickyPamatat = value
        End Set
    End Property
    Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
        bLookUpHodnotaPamatat.HodnotuNacitaj(Me, NoCriteriaAutoHodnota)
    End Sub
    Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
        bLookUpHodnotaPamatat.HodnotaUloz(Me)
    End Sub

    Private Sub bLookUpEditBase_CloseUp(ByVal sender As Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles Me.CloseUp
        ' A cancelled popup discards the highlighted row and marks an enclosing _frmEditDetail
        ' with NoEscape; the LostFocus handler clears the flag again.
        If e.CloseMode = PopupCloseMode.Cancel Then
            e.AcceptValue = False
            Dim odetail As Form = Me.FindForm
            If (Not IsNothing(odetail)) AndAlso (TypeOf (odetail) Is _frmEditDetail) Then
                CType(odetail, _frmEditDetail).NoEscape = True
            End If
        End If
    End Sub
    Private Sub bLookUpEditBase_LostFocus(ByVal sender As Object, e As EventArgs) Handles Me.LostFocus
        Dim odetail As Form = Me.FindForm
        If (Not IsNothing(odetail)) AndAlso (TypeOf (odetail) Is _frmEditDetail) Then
            If (TypeOf (odetail) Is _frmEditDetail) Then
                CType(odetail, _frmEditDetail).NoEscape = False
            End If
        End If
    End Sub


    Private Sub bLookUpEditBase_EditValueChanged(ByVal sender As Object, e As EventArgs) Handles Me.EditValueChanged
        ProcessEditValueChanged(sender, False)
    End Sub

    ''' <summary>
    ''' Resolves EditValue to a persistent object and stores it in EditValueObject. With force
    ''' False, nothing is loaded when the current object already has the same Oid. An empty
    ''' EditValue, as judged by MaHodnotu, only clears the object.
    ''' </summary>
    Protected Sub ProcessEditValueChanged(ByVal sender As Object, force As Boolean)
        If Systemove.IsDesignMode Then
        ElseIf Me.jeLinq Then
            If Not ObneDor.Fw.Data.DataSpolFun.MaHodnotu(Me.EditValue) Then
                If Not Me.EditValueObject Is Nothing Then
                    Me.EditValueObject = Nothing
                End If
            Else
                Dim naozaj As Boolean
                If Not Me.EditValueObject Is Nothing Then
                    ' Example: EditValueObject.Oid = G and EditValue = G gives naozaj False, so
                    ' only force triggers a reload; EditValue = H gives True.
                    naozaj = Not (Me.EditValueObject.Oid = CType(Me.EditValue, Guid))
                Else
                    naozaj = True
                End If
                If naozaj Or force Then
                    ' parent and parentform are resolved late-bound at run time; without both,
                    ' EditValueObject is left unchanged.
                    If Not sender.parent Is Nothing AndAlso Not sender.parent.parentform Is Nothing Then
                        Dim kolekcnyLookup = CType(sender, bLookUpEditBase)


                        ' With no data binding, the object is taken from the unit of work of the
                        ' lookup's own list source. A source of any other type leaves
                        ' EditValueObject unchanged.
                        If kolekcnyLookup.DataBindings.Count = 0 Then

                            ' Pokiaľ nie je nastavené neviazane
                            If TypeOf kolekcnyLookup.Properties.DataSource Is LinqServerModeSourceSun Then
                                Me.EditValueObject = CType(CType(kolekcnyLookup.Properties.DataSource, LinqServerModeSourceSun).QueryHelper.Uow.GetObjectByKey(Me.EditValueObjectType, Me.EditValue), XPObjectObneDor)
                            ElseIf TypeOf kolekcnyLookup.Properties.DataSource Is XpViewSun Then
                                Me.EditValueObject = CType(CType(CType(kolekcnyLookup.Properties.DataSource, XpViewSun).Session, UnitOfWorkSun).GetObjectByKey(Me.EditValueObjectType, Me.EditValue), XPObjectObneDor)
                            End If
                        Else
                            ' When bound on a _frmEditDetail whose edit object is an
                            ' XPObjectObneDor, the record is loaded from that object's session
                            ' rather than from the list source.
                            If ((TypeOf sender.parent.parentform Is _frmEditDetail) AndAlso Not sender.parent.parentform.editobject Is Nothing) AndAlso TypeOf sender.parent.parentform.editobject Is XPObjectObneDor Then
                                'Ak je povolené rozpadnutie-reload rozparovaného objektu
                                Me.EditValueObject = CType(CType(sender.parent.parentform.editobject.session, UnitOfWorkSun).GetObjectByKey(Me.EditValueObjectType, Me.EditValue), XPObjectObneDor)
                                ' Skipped when GetObjectByKey found nothing; otherwise the loaded
                                ' object is reloaded without its collections.
                                Me.EditValueObject?.DeepReloadBezKolekcii()
                            Else
                                ' Bound, but the form has no XPObjectObneDor edit object, so the
                                ' list source's session is used as in the unbound case.
                                If TypeOf kolekcnyLookup.Properties.DataSource Is LinqServerModeSourceSun Then
                                    Me.EditValueObject = CType(CType(kolekcnyLookup.Properties.DataSource, LinqServerModeSourceSun).QueryHelper.Uow.GetObjectByKey(Me.EditValueObjectType, Me.EditValue), XPObjectObneDor)
                                ElseIf TypeOf kolekcnyLookup.Properties.DataSource Is XpViewSun Then
                                    Me.EditValueObject = CType(CType(CType(kolekcnyLookup.Properties.DataSource, XpViewSun).Session, UnitOfWorkSun).GetObjectByKey(Me.EditValueObjectType, Me.EditValue), XPObjectObneDor)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub bLookUpEditBase_EditValueObjectChanged(ByVal sender As bLookUpEditBase, ByVal value As XPObjectObneDor) Handles Me.EditValueObjectChanged
        ' A Nothing value yields Nothing here, which If treats as False, so clearing the object
        ' goes to the restore branch.
        If value?.IsDeleted Then
            Me.Properties.Appearance.BackColor = Color.Yellow
            Me.ToolTip = My.Resources.Vymazaný_záznam
        Else
            ' The colour is restored only while it is the yellow set above, so a different back
            ' colour set elsewhere is kept.
            If Me.Properties.Appearance.BackColor = Color.Yellow Then
                Me.Properties.Appearance.BackColor = OldBackColor
                Me.ToolTip = ""
            End If
        End If
    End Sub

    Private Sub bLookUpEditBase_CustomDisplayText(ByVal sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles Me.CustomDisplayText
    End Sub

    Private Sub bLookUpEditBase_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' The mouse wheel scrolls values only after a click, and the Closed handler switches it
        ' off again.
        Me.Properties.AllowMouseWheel = True
    End Sub

    Private Sub bLookUpEditBase_Closed(ByVal sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles Me.Closed
        Me.Properties.AllowMouseWheel = False
    End Sub

    Private Sub bXtraTabControl_MouseUp(ByVal sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp

    End Sub

    Private Sub ItemResetClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Has the same effect as Delete: EditValue becomes Nothing and, in linq mode, so does
        ' EditValueObject.
        Me.EditValue = Nothing
    End Sub

    Private Sub bLookUpEditXpc_CustomDisplayText(ByVal sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles Me.CustomDisplayText
        Dim des As XPObjectObneDor = Nothing
        If TypeOf e.Value Is XPObjectObneDor Then
            des = CType(e.Value, XPObjectObneDor)
        ElseIf TypeOf e.Value Is Guid Then
            ' A Guid value is shown using the currently resolved EditValueObject rather than by
            ' looking up that Guid again.
            des = EditValueObject
        End If
        ' Missing or invalidated objects keep DevExpress's default text.
        Dim invbalak As Boolean = (des Is Nothing) OrElse des.IsInvalidated
        If Not invbalak Then
            Try
                ' Deleted records show as "*name (vymazaný)", with the name read through
                ' DisplayMember. Any exception leaves the default text in place.
                If des?.IsDeleted Then
                    e.DisplayText = "*" & des.GetMemberValue(Me.Properties.DisplayMember)?.ToString & " (vymazaný)"
                Else
                    'zoznam de faktov ignorujeme
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Marks a value that is absent from a list data source with " (neplatný)", and hands the
    ''' object it loaded back through obj. It stops for a missing data source, an
    ''' XPServerCollectionSourceSun source, an empty value, or when obj is already given.
    ''' </summary>
    Private Sub ShowItemNotInDatasource(ByRef e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs, ByRef obj As XPObjectObneDor)
        If Me.Properties.DataSource Is Nothing Then Exit Sub   'neviem dorobit pokial nie obsahuje kolekciu
        If TypeOf Me.Properties.DataSource Is XPServerCollectionSourceSun Then Exit Sub ' na to mam rozne S :D
        If Not ObneDor.Fw.Data.DataSpolFun.MaHodnotu(e.Value) Then Exit Sub   'nastavili ho na null
        If Not obj Is Nothing OrElse e.Value Is Nothing Then Exit Sub 'ma objekt = je spravny
        If Not CType(Me.Properties.DataSource, IList).Contains(e.Value) Then
            obj = GetEditValueObject()
            e.DisplayText = obj.GetMemberValue(Me.Properties.DisplayMember).ToString & " (neplatný)"
        End If
    End Sub
    ''' <summary>
    ''' Follows the same source selection as ProcessEditValueChanged, but returns the object instead
    ''' of assigning it. It returns Nothing when EditValueObject already has the Oid of EditValue,
    ''' when the control has no parent with a parentform, or when the source type is not recognised.
    ''' </summary>
    Private Function GetEditValueObject() As XPObjectObneDor
        Dim oitem As Object
        If Not Me.EditValueObject Is Nothing AndAlso Me.EditValueObject.Oid = CType(Me.EditValue, Guid) Then
            Return Nothing
        Else
            oitem = Me
            If oitem.parent IsNot Nothing AndAlso oitem.parent.parentform IsNot Nothing Then
                Dim kolekcnyLookup = CType(oitem, bLookUpEditBase)
                If kolekcnyLookup.DataBindings.Count = 0 Then
                    If TypeOf CType(oitem, bLookUpEditBase).Properties.DataSource Is LinqServerModeSourceSun Then
                        Dim s = CType(CType(kolekcnyLookup.Properties.DataSource, LinqServerModeSourceSun).QueryHelper.Uow.GetObjectByKey(Me.EditValueObjectType, Me.EditValue), XPObjectObneDor)
                        Return s
                    ElseIf TypeOf CType(oitem, bLookUpEditBase).Properties.DataSource Is XpViewSun Then
                        Dim s = CType(CType(CType(kolekcnyLookup.Properties.DataSource, XpViewSun).Session, UnitOfWorkSun).GetObjectByKey(Me.EditValueObjectType, Me.EditValue), XPObjectObneDor)
                        Return s
                    End If
                Else
                    If (TypeOf oitem.parent.parentform Is _frmEditDetail AndAlso Not oitem.parent.parentform.editobject Is Nothing) AndAlso (TypeOf oitem.parent.parentform.editobject Is XPObjectObneDor) Then
                        Dim s = CType(CType(oitem.parent.parentform.editobject.session, UnitOfWorkSun).GetObjectByKey(Me.EditValueObjectType, Me.EditValue), XPObjectObneDor)
                        Return s
                    Else
                        If TypeOf CType(oitem, bLookUpEditBase).Properties.DataSource Is LinqServerModeSourceSun Then
                            Dim s = CType(CType(kolekcnyLookup.Properties.DataSource, LinqServerModeSourceSun).QueryHelper.Uow.GetObjectByKey(Me.EditValueObjectType, Me.EditValue), XPObjectObneDor)
                            Return s
                        ElseIf TypeOf CType(oitem, bLookUpEditBase).Properties.DataSource Is XpViewSun Then
                            Dim s = CType(CType(CType(kolekcnyLookup.Properties.DataSource, XpViewSun).Session, UnitOfWorkSun).GetObjectByKey(Me.EditValueObjectType, Me.EditValue), XPObjectObneDor)
                            Return s
                        End If
                    End If

                End If
            End If
        End If
        Return Nothing
    End Function
End Class
