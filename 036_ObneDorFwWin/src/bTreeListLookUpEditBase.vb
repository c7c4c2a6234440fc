' Base tree-list lookup editor that adds keyboard shortcuts, tooltips, value remembering and
' object synchronisation. The constructor sets appearance and popup options and hooks the shared
' default tooltip controller, all skipped in design mode. Space opens the popup and Delete clears
' the value. Other keys go to up/down handling only while the popup is closed, which KeysPopup
' tracks between OnPopupShown and OnPopupClosed. When jeLinq is set, EditValue holds an Oid and
' EditValueObject the matching persistent object, and each side updates the other. Remembering and
' restoring values is delegated to bLookUpHodnotaPamatat. Cancelling the popup sets NoEscape on a
' _frmEditDetail host until focus leaves.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<System.Drawing.ToolboxBitmap(GetType(LookUpEdit))>
<ComponentModel.ToolboxItem(True)>
Partial Public Class bTreeListLookUpEditBase
    Inherits TreeListLookUpEdit
    Implements IHodnotaPamatat
    Implements IEnterKlaves

    ''' <summary>
    ''' Passed to bLookUpHodnotaPamatat.HodnotuNacitaj when a remembered value is loaded.
    ''' </summary>
    Property NoCriteriaAutoHodnota As Boolean
    Public Sub New()
        MyBase.New()
        If Not Systemove.IsDesignMode Then
            Me.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            Me.Properties.NullText = "-"
            CType(Me.Properties, RepositoryItemPopupBaseAutoSearchEdit).ImmediatePopup = True
            Me.EnterMoveNextControl = True
            Me.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True

            Me.Properties.AppearanceDisabled.ForeColor = Color.Black
            Me.Hodnoty = New ControlsHodnoty(Me)

            ' The default controller is shared by other controls. The handler added here is
            ' removed again in Page_Disposed so the shared controller does not keep this editor
            ' alive.
            defController = DevExpress.Utils.ToolTipController.DefaultController
            Dim lSuperTip As New DevExpress.Utils.SuperToolTip
            Me.ToolTipController = defController
            Me.SuperTip = lSuperTip

            AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
            Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl
            Me.Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
        End If
    End Sub

    Event EditValueObjectChanged(sender As bTreeListLookUpEditBase, value As XPObjectObneDor)
    Public Property VypniTriBodkyTlacitka As Boolean = False
    Dim defController As DevExpress.Utils.ToolTipController
    ''' <summary>
    ''' True only while the popup is open. It stops Space from reopening the popup and keeps arrow
    ''' keys for the popup.
    ''' </summary>
    Dim KeysPopup As Boolean = False
    ''' <summary>
    ''' Turns on the EditValue/EditValueObject synchronisation. When False, both sides are
    ''' independent.
    ''' </summary>
    Public jeLinq As Boolean = False
    Public oQueryHelper As QueryHelper
    Public PomocnyObjekt As Object
    Dim _boolean As Boolean
    ''' <summary>
    ''' Type passed to GetObjectByKey when an object is loaded from the Oid in EditValue.
    ''' </summary>
    Public EditValueObjectType As System.Type
    Public OnSpaceOpenPopup As Boolean = True
    Public OnDelSetNothing As Boolean = True

    Private _dajLenPrezeranie As Boolean

    Property DajLenPrezeranie As Boolean
        Get
            Return _dajLenPrezeranie
        End Get
        Set(ByVal Value As Boolean)
            _dajLenPrezeranie = Value
        End Set
    End Property

    Private _editValueObject As XPObjectObneDor
    <ComponentModel.Bindable(True)>
    Public Property EditValueObject() As XPObjectObneDor
        Get
            EditValueObject = _editValueObject
        End Get
        Set(ByVal Value As XPObjectObneDor)
            If Systemove.IsDesignMode Then Exit Property
            _editValueObject = Value
            ' Outside Linq mode only the field is stored. EditValue is not touched and no event is
            ' raised.
            If jeLinq Then
                ' Setting EditValue below re-enters ProcessEditValueChanged, but no reload
                ' follows. If the object's Oid is G, EditValue becomes G, the Oid comparison there
                ' finds no difference, and nothing reloads unless forced.
                If Me.DataBindings.Count > 0 Then DataBindings(0).WriteValue()
                If Value Is Nothing Then
                    Me.EditValue = Nothing
                Else
                    Me.EditValue = Value.Oid
                End If
                RaiseEvent EditValueObjectChanged(Me, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' OnCreateControl resets this to True, so a value set before the control is created does not
    ''' survive.
    ''' </summary>
    Private _NoUpAndDown As Boolean = True
    Public Property NoUpAndDown As Boolean
        Get
            Return _NoUpAndDown
        End Get
        Set(ByVal Value As Boolean)
            _NoUpAndDown = Value
        End Set
    End Property

    Private _enterStop As Boolean
    Public Property EnterStop() As Boolean Implements IEnterKlaves.EnterStop
        Get
            Return _enterStop
        End Get
        Set(ByVal value As Boolean)
            _enterStop = value
        End Set
    End Property

    Private _enterIndex As Integer
    Public Property EnterIndex() As Integer Implements IEnterKlaves.EnterIndex
        Get
            Return _enterIndex
        End Get
        Set(ByVal value As Integer)
            _enterIndex = value
        End Set
    End Property

    Private Sub bTextEdit_Keydown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Space
                If OnSpaceOpenPopup Then
                    e.Handled = True
                    ' The key is marked handled even when the popup is already open, so Space is
                    ' not passed on as input.
                    If Not KeysPopup Then Me.ShowPopup()
                End If
            Case Keys.Delete
                If OnDelSetNothing Then
                    Me.EditValue = Nothing
                End If
            Case Else
                ' Arrow keys are left to the popup while it is open.
                If Not KeysPopup Then SpolFun.ModifyUpDown(e, Me.NoUpAndDown)
        End Select
    End Sub

    Protected Overrides Sub OnPopupShown()
        KeysPopup = True
    End Sub

    Protected Overrides Sub OnPopupClosed(ByVal closeMode As DevExpress.XtraEditors.PopupCloseMode)
        KeysPopup = False
        MyBase.OnPopupClosed(closeMode)
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        _NoUpAndDown = True
    End Sub

    ''' <summary>
    ''' Runs for every control served by the default controller. It shows this editor's field name
    ''' through ToolTipHelper.
    ''' </summary>
    Private Sub lToolTipController_BeforeShow(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then Exit Sub

        ToolTipHelper.ZobrazNazovPola(Me)

    End Sub

    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Not IsNothing(defController) Then RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
    End Sub
    Private Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty

    Private _hodnotaAutomatickyPamatat As Boolean = False
    Public Property HodnotaAutomatickyPamatat As Boolean Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
        Get
            Return _hodnotaAutomatickyPamatat
        End Get
        Set(value As Boolean)
            _hodnotaAutomatickyPamatat = value
        End Set
    End Property

    Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
        bLookUpHodnotaPamatat.HodnotuNacitaj(Me, Me.NoCriteriaAutoHodnota)
    End Sub

    Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
        bLookUpHodnotaPamatat.HodnotaUloz(Me)
    End Sub


    ''' <summary>
    ''' On Cancel the popup's value is rejected. NoEscape is set on a _frmEditDetail host and
    ''' cleared again in the LostFocus handler.
    ''' </summary>
    Private Sub bLookUpEditBase_CloseUp(sender As Object, e As CloseUpEventArgs) Handles Me.CloseUp
        If e.CloseMode = PopupCloseMode.Cancel Then
            e.AcceptValue = False
            Dim frm As Form = Me.FindForm()
            If Not IsNothing(frm) AndAlso TypeOf frm Is _frmEditDetail Then
                DirectCast(frm, _frmEditDetail).NoEscape = True
            End If
        End If

    End Sub

    Private Sub bLookUpEditBase_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.LostFocus
        Dim frm As Form = Me.FindForm
        If Not IsNothing(frm) AndAlso TypeOf frm Is _frmEditDetail Then
            If TypeOf frm Is _frmEditDetail Then
                DirectCast(frm, _frmEditDetail).NoEscape = False
            End If
        End If
    End Sub

    Private Sub bLookUpEditBase_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EditValueChanged
        ProcessEditValueChanged(sender, False)
    End Sub

    ''' <summary>
    ''' force makes the object load again even when it already matches the current Oid.
    ''' </summary>
    Protected Sub ProcessEditValueChanged(ByVal sender As Object, ByVal force As Boolean)
        If Systemove.IsDesignMode Then Exit Sub
        If jeLinq Then
            If DataSpolFun.MaHodnotu(Me.EditValue) Then
                ' AndAlso binds tighter than OrElse. A load happens when the loaded object's Oid
                ' differs from EditValue, when no object is loaded, or when force is set.
                If EditValueObject IsNot Nothing AndAlso EditValueObject.Oid <> If(Me.EditValue, New Guid) OrElse EditValueObject Is Nothing OrElse force Then

                    ' These members are late-bound. The parent must expose parentform, and nothing
                    ' loads unless both the parent and parentform are set.
                    If sender.parent IsNot Nothing AndAlso sender.parent.parentform IsNot Nothing Then
                        Dim lookup As bTreeListLookUpEditBase = CType(sender, bTreeListLookUpEditBase)
                        ' An unbound editor loads through its own data source's unit of work. A
                        ' bound one prefers the session of the form's edited object and
                        ' deep-reloads the result there, falling back to the data source.
                        If lookup.DataBindings.Count = 0 Then
                            If TypeOf lookup.Properties.DataSource Is LinqServerModeSourceSun Then
                                EditValueObject = CType(CType(lookup.Properties.DataSource, LinqServerModeSourceSun).QueryHelper.Uow.GetObjectByKey(EditValueObjectType, Me.EditValue), XPObjectObneDor)
                            ElseIf TypeOf lookup.Properties.DataSource Is XpViewSun Then
                                EditValueObject = CType(CType(CType(lookup.Properties.DataSource, XpViewSun).Session, UnitOfWorkSun).GetObjectByKey(EditValueObjectType, Me.EditValue), XPObjectObneDor)
                            End If
                        Else
                            If Not sender.parent.parentform.editobject Is Nothing AndAlso TypeOf sender.parent.parentform.editobject Is XPObjectObneDor Then
                                EditValueObject = CType(CType(sender.parent.parentform.editobject.session, UnitOfWorkSun).GetObjectByKey(EditValueObjectType, Me.EditValue), XPObjectObneDor)
                                EditValueObject.DeepReload()
                            ElseIf TypeOf lookup.Properties.DataSource Is LinqServerModeSourceSun Then
                                EditValueObject = CType(CType(lookup.Properties.DataSource, LinqServerModeSourceSun).QueryHelper.Uow.GetObjectByKey(EditValueObjectType, Me.EditValue), XPObjectObneDor)
                            ElseIf TypeOf lookup.Properties.DataSource Is XpViewSun Then
                                EditValueObject = CType(CType(CType(lookup.Properties.DataSource, XpViewSun).Session, UnitOfWorkSun).GetObjectByKey(EditValueObjectType, Me.EditValue), XPObjectObneDor)
                            End If
                        End If
                    End If
                End If
            Else
                ' The object is cleared only when one is loaded, so an empty value does not
                ' re-enter the setter repeatedly.
                If EditValueObject IsNot Nothing Then EditValueObject = Nothing
            End If

        End If
    End Sub

End Class
